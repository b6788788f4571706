' Lists sales in a chosen date range and compares each item's sale price with its most recent
' earlier purchase price. The first bar button checks the two date editors, runs one SQL query on
' the form's connection, fills a DataTable and binds it to the grid. The second bar button opens
' an export dialog on the same grid view. The constructor hooks GridView1 to the SaveRestore
' helper under the form's name.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Public Class RprMaliyetKarsilastirma

    ''' <summary>
    ''' Shared by the whole form and built from Command.Connection's connection string. It is opened
    ''' just before the query and closed right after it.
    ''' </summary>
    Public Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Public Msg As New Messages(ApplicationName)
    Dim Layout As New SaveRestore(LayoutPath, KulKod)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Both dates default to today. Because times are stripped when the parameters are set, the
        ' first run covers today's sales only.
        txtIlkTarih.EditValue = Now
        txtSonTarih.EditValue = Now
        ' Add any initialization after the InitializeComponent() call.
        Layout.EventObject(GridView1, Me.Name)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If txtIlkTarih.EditValue Is Nothing Or txtSonTarih.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Tarih Girişi Yapınız ...", True)
                Exit Sub
            End If

            ' Closing first lets Open succeed even if an earlier run threw before its own Close
            ' and left the connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim KmtCmd As New SqlCommand
            KmtCmd.Connection = Baglan
            ' FARK is last purchase price minus sale price, e.g. 10.00 bought and 8.50 sold gives
            ' 1.50. Rows with equal prices (FARK 0) are kept. Items with no purchase on or before
            ' the sale date get 0 and are dropped. SONALISTAR is the date of that same purchase.
            KmtCmd.CommandText = "DECLARE @ILKTAR AS DATETIME, @SONTAR AS DATETIME 
SET @ILKTAR = @PILKTAR 
SET @SONTAR = @PSONTAR 
SELECT *, 
(SELECT TOP 1 STKCINSI FROM STKKART WITH(NOLOCK) WHERE STKKOD = FATHARSTKKOD) AS FATHARSTKCINS, 
SONALISFIY - SATISFIY AS FARK 
FROM ( 
    SELECT FATHARTAR AS TARIH, FATHARSTKKOD, SUM(FATHARMIKTAR) AS FATHARMIKTAR, 
    ISNULL((SELECT TOP 1 FATHARTAR FROM FATHAR ALIS 
            WHERE ALIS.FATHARTAR <= STKLIST.FATHARTAR 
            AND ALIS.FATHARSTKKOD = STKLIST.FATHARSTKKOD 
            AND ALIS.FATHARGCFLAG = 1 
            AND ALIS.FATHARIADE = 0 
            AND ALIS.FATHARIPTALFLAG = 0 
            ORDER BY ALIS.FATHARTAR DESC), 0) AS SONALISTAR, 
    ISNULL((SELECT TOP 1 FATHARFIYAT FROM FATHAR ALIS WITH(NOLOCK) 
            WHERE ALIS.FATHARTAR <= STKLIST.FATHARTAR 
            AND ALIS.FATHARSTKKOD = STKLIST.FATHARSTKKOD 
            AND ALIS.FATHARGCFLAG = 1 
            AND ALIS.FATHARIADE = 0 
            AND ALIS.FATHARIPTALFLAG = 0 
            ORDER BY ALIS.FATHARTAR DESC), 0) AS SONALISFIY, 
    ISNULL((SELECT TOP 1 FATHARFIYAT FROM FATHAR SATIS WITH(NOLOCK) 
            WHERE SATIS.FATHARTAR = STKLIST.FATHARTAR 
            AND SATIS.FATHARSTKKOD = STKLIST.FATHARSTKKOD 
            AND SATIS.FATHARGCFLAG = 2 
            AND SATIS.FATHARIADE = 0 
            AND SATIS.FATHARIPTALFLAG = 0), 0) AS SATISFIY 
    FROM FATHAR STKLIST WITH(NOLOCK) 
    WHERE FATHARIPTALFLAG = 0 
    AND FATHARGCFLAG = 2 
    AND FATHARTAR BETWEEN @ILKTAR AND @SONTAR 
    GROUP BY FATHARSTKKOD, FATHARTAR 
) SS 
WHERE SS.SONALISFIY <> 0 
AND SONALISFIY >= SATISFIY 
ORDER BY TARIH DESC"
            ' Only the date part is sent, so BETWEEN runs from midnight of the first day to
            ' midnight of the last day.
            KmtCmd.Parameters.Add("@PILKTAR", SqlDbType.DateTime).Value = CDate(txtIlkTarih.EditValue).Date
            KmtCmd.Parameters.Add("@PSONTAR", SqlDbType.DateTime).Value = CDate(txtSonTarih.EditValue).Date

            ' Fill works on the connection already opened above and leaves it open, so it is
            ' closed explicitly afterwards.
            Dim DataAdp As New SqlDataAdapter(KmtCmd)
            Dim DataTbl As New DataTable
            DataAdp.Fill(DataTbl)

            ' Each run replaces the grid's data with a new table whose columns come from the
            ' query's SELECT list.
            GridControl1.DataSource = DataTbl

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' On any failure the error goes to Msg.Hata, and the grid keeps whatever data it
            ' showed before.
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' The export dialog gets the live grid view and the form name, so it works on the rows
            ' currently on screen.
            Dim Frm As New ObredexForms.FrmExport(GridView1, Me.Name)
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub RprMaliyetKarsilastirma_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
