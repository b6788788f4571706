Imports ObredexHizliSatisLibrary
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient

Public Class FrmKasaHarList
    ''' <summary>
    ''' Satış kütüphanesi tanımlama
    ''' </summary>
    Dim isl As New ObredexHizliSatisLibrary.Program
    ''' <summary>
    ''' Restores the saved grid layout through isl.grid_oku under this form's name before the first
    ''' liste call, so the columns are arranged before data arrives.
    ''' </summary>
    Public Sub New()
        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra ilk eklemeyi yapın.
        txttarih.EditValue = Now
        isl.grid_oku(Me.Name, GridView1)
        liste()
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' An empty date falls back to now, so the CDate call in liste never receives Nothing.
            If IsNothing(txttarih.EditValue) = True Then txttarih.EditValue = Now
            liste()
        Catch ex As Exception

        End Try
    End Sub
    Sub liste()
        Try
            ' Program.baglan is shared, so an already open connection is closed first so that Open
            ' does not fail.
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Program.baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Program.baglan
            ' The flag splits the amount: KASHARGCFLAG 1 with KASHARTUTAR 100 gives KASHARBORC 100
            ' and KASHARALACAK 0, flag 2 gives the reverse, and any other flag gives 0 for both.
            cmd.CommandText = "select *,CASE WHEN KASHARGCFLAG=1 THEN KASHARTUTAR ELSE 0 END KASHARBORC,
CASE WHEN KASHARGCFLAG=2 THEN KASHARTUTAR ELSE 0 END KASHARALACAK,
cast(case WHEN KASHARTRNREFNO>0 then 1 else 0 end as bit) AKTARIM from KASAHAR WITH(NOLOCK) 
WHERE cast(KASHARTAR AS DATE)=@tarih
AND KASHARKASKOD=@kaskod"
            ' Passing only the date part matches the cast of KASHARTAR to DATE, so every time on
            ' that day matches.
            cmd.Parameters.Add("@tarih", SqlDbType.Date).Value = CDate(txttarih.EditValue).Date
            cmd.Parameters.AddWithValue("@kaskod", Program.ParamKasKartKod)
            Dim daticerik As New SqlDataAdapter(cmd)
            Dim dticerik As DataTable = New DataTable
            daticerik.Fill(dticerik)
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            GridControl1.DataSource = dticerik
        Catch ex As Exception
            ' On any failure the grid is emptied rather than left showing the previous day's rows.
            GridControl1.DataSource = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub GridView1_ColumnPositionChanged(sender As Object, e As EventArgs) Handles GridView1.ColumnPositionChanged
        Try
            ' Each column move saves the layout under the form name, and errors are ignored.
            isl.grid_yaz(Me.Name, sender)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_ColumnWidthChanged(sender As Object, e As ColumnEventArgs) Handles GridView1.ColumnWidthChanged
        Try
            isl.grid_yaz(Me.Name, sender)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' The row's KASHARISLTIP value picks the operation type, and KASHARREFNO loads the
            ' record before the modal opens. Conversion errors are swallowed, so nothing opens.
            Dim frm As New FrmKasaHar(CType(CInt(GridView1.GetFocusedRowCellValue("KASHARISLTIP").ToString.Trim), FrmKasaHar.KasaIslTip))
            frm.EskiKasaFis(CInt(GridView1.GetFocusedRowCellValue("KASHARREFNO").ToString.Trim))
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
