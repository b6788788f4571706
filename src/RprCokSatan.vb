' Builds a best-selling products report: the sale quantities of each product and unit are summed
' over an optional date range and shown in a grid, largest first. The grid's layout is handed to
' SaveRestore on load, and the export button passes the same grid to an export dialog. The shared
' connection is opened and closed within each report run.
Imports ObredexCommon
Imports ObredexForms
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Public Class RprCokSatan
    Public Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Private Sub RprCokSatan_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' SaveRestore is given the layout folder and user code, and EventObject gets the grid
            ' plus the form name as its key.
            Dim varsayilan As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            varsayilan.EventObject(GridView1, Me.Name)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BtnRaporla_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRaporla.ItemClick
        Try
            ' Open throws on a connection that is already open, so any earlier open state is
            ' cleared first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim command As New SqlCommand
            command.Connection = Baglan
            ' Only sale lines (GCFLAG 2) count: purchases in FATHAR are not sold quantities.
            ' An empty date parameter makes its CASE return FATHARTAR itself, so that side of
            ' BETWEEN matches every row. Quantities are summed per product and unit.
            ' The CINS subquery fails if a STKKOD appears twice in STKKART.
            command.CommandText = "DECLARE  @ILK VARCHAR(10),@SON VARCHAR(10)" & vbNewLine &
                                    "SET @ILK=@PILK" & vbNewLine &
                                    "SET @SON=@PSON" & vbNewLine &
                                    "select FATHARSTKKOD,(SELECT STKCINSI FROM STKKART with(nolock) WHERE STKKOD=FATHARSTKKOD)CINS," & vbNewLine &
                                    "SUM(FATHARMIKTAR) MIKTAR,FATHARSTKBRM BIRIM from FATHAR with(nolock)" & vbNewLine &
                                    "where FATHARGCFLAG=2 AND FATHARTAR BETWEEN CASE WHEN @ILK='' THEN FATHARTAR ELSE @ILK END AND CASE WHEN @SON='' THEN FATHARTAR ELSE @SON END" & vbNewLine &
                                    " GROUP BY FATHARSTKKOD,FATHARSTKBRM ORDER BY MIKTAR DESC"
            ' A picked date becomes eight digits in year, month, day order, which fits
            ' VARCHAR(10); an empty editor sends "" and leaves that bound open.
            command.Parameters.AddWithValue("@PILK", If(IsNothing(txtIlkTarih.EditValue), "", CDate(txtIlkTarih.EditValue).ToString("yyyyMMdd")))
            command.Parameters.AddWithValue("@PSON", If(IsNothing(txtSonTarih.EditValue), "", CDate(txtSonTarih.EditValue).ToString("yyyyMMdd")))
            Dim dt As New DataTable
            Dim da As New SqlDataAdapter(command)
            da.Fill(dt)
            GridControl1.DataSource = dt
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Runs on success and on error, so the connection is never left open after a report.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub BtnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnDisaVer.ItemClick
        Try
            ' The dialog gets the grid view and form name and runs modally.
            Dim Export As New FrmExport(GridView1, Me.Name)
            Export.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
