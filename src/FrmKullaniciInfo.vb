Imports ObredexHizliSatisLibrary.Program
Imports ObredexCommon.Obredex.Editors
Imports ObredexHizliSatisResources
Public Class FrmKullaniciInfo
    Dim isl As New ObredexHizliSatisLibrary.Program
    Dim Msg As New Messages(ObredexCommon.Islemler.ApplicationName)
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Touch mode comes from the shared program setting, so this form matches the rest of the
        ' application.
        Me.LookAndFeel.TouchUIMode = ObredexHizliSatisLibrary.Program.touchmode

        ' The fields show the signed-in user's details from shared program state, and the user
        ' code shown here later picks the row to update.
        txtdepartman.Text = ObredexHizliSatisLibrary.Program.KULDEPARTMAN
        txtkuladi.Text = ObredexHizliSatisLibrary.Program.KULADI
        txtkulkod.Text = ObredexHizliSatisLibrary.Program.KULKOD

        ' Without touch mode the form is 630 by 310, and with touch mode it shrinks to 630 by 191.
        If ObredexHizliSatisLibrary.Program.touchmode = DevExpress.Utils.DefaultBoolean.False Then
            Me.Size = New System.Drawing.Size(630, 310)
        Else
            Me.Size = New System.Drawing.Size(630, 191)
        End If

    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Any answer other than OK leaves the password unchanged.
            If Msg.Sor("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", False) <> DialogResult.OK Then Exit Sub

            ' Opening an already open SqlConnection throws, so the shared connection is closed
            ' first and then reopened.
            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()

            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = baglan
            ' The database name is joined into the command text, while both values go in as
            ' parameters; a user code that matches no row updates nothing and still reports
            ' success.
            cmd.CommandText = "update " & ObredexHizliSatisLibrary.Program.ObredexName & "..TKULDETAY
SET KULSIFRE=@KULSIFRE
WHERE KULKOD=@KULKOD"
            cmd.Parameters.AddWithValue("@KULSIFRE", txtsifre.Text.Trim)
            cmd.Parameters.AddWithValue("@KULKOD", txtkulkod.Text.Trim)
            cmd.ExecuteNonQuery()

            If baglan.State = ConnectionState.Open Then baglan.Close()
            txtsifre.Text = ""
            Msg.Mesaj("Kayıt Başarıyla Güncellendi ...", False)
        Catch ex As Exception
            ' The connection is closed on failure too, so the next use can open it again.
            If baglan.State = ConnectionState.Open Then baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtsifre_TextChanged(sender As Object, e As EventArgs) Handles txtsifre.TextChanged
        Try
            ' Input that is only spaces counts as empty, matching the trimmed value that gets
            ' saved, so the button is disabled for it.
            If txtsifre.Text.Trim = "" Then
                SimpleButton1.Enabled = False
            Else
                SimpleButton1.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ' The start runs this form with Application.Run, where the button's DialogResult closes nothing.
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Close()
    End Sub

    Private Sub FrmKullaniciInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
