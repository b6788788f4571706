' Shows STKHAR stock movement rows for a chosen date range in a grid, and exports that grid on
' demand. The constructor sets both dates to now and links the grid layout to SaveRestore under
' the form's Name. The report button checks the dates, opens the shared connection, fills a new
' DataTable from a parameterised query and binds it to the grid. The export button passes the same
' grid view to FrmExport, and errors from either button go to Msg.Hata.
Imports System.ServiceModel.Security.Tokens
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports System.Drawing.Imaging
Imports ObredexCommon.Islemler

Public Class RprSatisDisiStok

    ''' <summary>
    ''' One connection serves every report run; it is opened only in BtnRaporla_ItemClick and closed
    ''' again in its Finally block.
    ''' </summary>
    Public Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)

    Public Msg As New Messages(ApplicationName)
    Dim Layout As New SaveRestore(LayoutPath, KulKod)

    Public Sub New()
        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra başlangıç noktasını ekleyin.
        txtIlkTarih.EditValue = Now()
        txtSonTarih.EditValue = Now()
        Layout.EventObject(GridView1, Name)
    End Sub

    Private Sub BtnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnDisaVer.ItemClick
        Try
            Dim Rapor As New ObredexForms.FrmExport(GridView1, Name)
            Rapor.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BtnRaporla_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRaporla.ItemClick
        Try
            If txtIlkTarih.EditValue Is Nothing Or txtSonTarih.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Tarih Girişi Yapınız ...", True)
                Exit Sub
            End If
            ' Closes a connection left open, so Open does not fail on an already open connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Sql As New SqlClient.SqlCommand
                Sql.Connection = Baglan
                ' The subquery takes one STKFTKOD whose STKFTNO matches the row's STKHARTIPI, or
                ' Null if none matches; rows come newest first.
                Sql.CommandText = "select (SELECT TOP 1 STKFTKOD FROM STKFISTIP WHERE STKFTNO=STKHARTIPI)STKFTKOD,STKHARTAR," & vbCrLf _
                     & "STKHARSTKKOD,STKHARSTKCINS,STKHARMIKTAR,STKHARFIYAT,STKHARTUTAR from STKHAR WHERE STKHARKAYNAK=1 AND STKHARGCFLAG=2 AND STKHAROZELFIS=0 AND STKHARDEPO=0 " & vbCrLf _
                     & "and STKHARTAR >= @ILKTAR AND STKHARTAR < @SONTAR" & vbCrLf _
                     & "ORDER BY STKHARTAR DESC"
                ' Both bounds drop their time part; the upper bound is the start of the day after the
                ' end date, so the whole end date is included.
                Sql.Parameters.Add("@ILKTAR", SqlDbType.DateTime).Value = CDate(txtIlkTarih.EditValue).Date
                Sql.Parameters.Add("@SONTAR", SqlDbType.DateTime).Value = CDate(txtSonTarih.EditValue).Date.AddDays(1)

                Using adp As New SqlClient.SqlDataAdapter(Sql)
                    Dim dt As New DataTable()
                    adp.Fill(dt)
                    ' Each run binds a fresh table that replaces earlier results, so no matching
                    ' rows leaves the grid empty.
                    GridControl1.DataSource = dt
                End Using
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
End Class
