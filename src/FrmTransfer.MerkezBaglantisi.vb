' On load, stamps the date editor with the current time and points AnaBaglan at the main server,
' rebuilding the library's connection string with the main credentials, server and catalog.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class FrmTransfer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FrmTransfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.txtTarih.EditValue = Now
            ' Starting from the existing string keeps its other settings, while the four
            ' assignments below replace only the target.
            Dim baglanti = New SqlConnectionStringBuilder(ObredexHizliSatisLibrary.Program.baglan.ConnectionString)
            baglanti.Password = ObredexHizliSatisLibrary.Program.AnaSqlPassword.ToString()
            baglanti.UserID = ObredexHizliSatisLibrary.Program.AnaSqlUser.ToString()
            baglanti.DataSource = ObredexHizliSatisLibrary.Program.AnaServerName.ToString()
            baglanti.InitialCatalog = ObredexHizliSatisLibrary.Program.SirketName.ToString()
            Me.AnaBaglan.ConnectionString = baglanti.ConnectionString
        Catch ex As Exception
            ' On any failure AnaBaglan gets an empty string instead of a partial one.
            Me.AnaBaglan.ConnectionString = String.Empty
            Msg.Mesaj(ex.Message, True)

        End Try
    End Sub
End Class
