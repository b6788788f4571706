' A dialog for editing the customer details of the quick-sale form passed to its constructor. On
' load it copies that form's code, title, tax office, tax number, e-invoice flag, address, note
' and e-mail into its own editors. OK checks them, decides the e-invoice flag again, writes them
' back and sets Tamam before closing; Cancel closes without writing anything.
Imports DevExpress.XtraEditors
Imports ObredexHizliSatisLibrary
Imports ObredexCommon

Public Class FrmMusteriBilgileri
    ''' <summary>
    ''' The sales form that both supplies and receives the values; the constructor sets it, and Load
    ''' reads from it.
    ''' </summary>
    Dim fHizli As FrmHizliSatis

    Public Sub New(ff As FrmHizliSatis)
        InitializeComponent()
        fHizli = ff
    End Sub

    ''' <summary>
    ''' Stays False unless OK passes every check, so after the dialog closes the caller can tell
    ''' whether values were written back.
    ''' </summary>
    Public Tamam As Boolean

    Private Sub FrmMusteriBilgileri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A failure while copying is swallowed, so the dialog can still open with some fields left
        ' empty.
        Try
            txtCarKod.Text = fHizli.txtcarkod.Text.Trim
            txtCarUnvan.Text = fHizli.txtcarunvan.Text.Trim
            txtVerDaire.Text = fHizli.txtVerDaire.Text.Trim
            txtVerHesNo.Text = fHizli.txtVergiHesNo.Text.Trim
            CheckEdit1.Checked = fHizli.chkEFatura.Checked
            txtAdres.Text = fHizli.txtAdres.Text.Trim

            ' Açıklama is copied in, so OK keeps the sales screen's value unless it is edited.
            txtAciklama.Text = fHizli.txtAciklama.Text.Trim
            txtEPosta.Text = fHizli.txtEPosta.Text.Trim
        Catch ex As Exception

        End Try
    End Sub

    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim f As New ObredexHizliSatisLibrary.Program
            ' Checks run in order and stop at the first failure with a message, leaving the sales
            ' form untouched.
            If txtCarUnvan.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Müşteri Ünvanı Giriniz ...", True)
                Exit Sub
            End If
            If txtVerDaire.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Vergi Dairesi Giriniz ...", True)
                Exit Sub
            End If
            If txtVerHesNo.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Vergi/Tc Kimlik No Giriniz ...", True)
                Exit Sub
            End If
            ' Only the length of the trimmed text is tested.
            If txtVerHesNo.Text.Trim.Length <> 10 And txtVerHesNo.Text.Trim.Length <> 11 Then
                ' For example, 9 or 12 characters are rejected here, while 10 or 11 pass.
                Msg.Mesaj("Vergi/Tc Kimlik No 10 veya 11 Hane Olmalı ...", True)
                Exit Sub
            End If
            If txtAdres.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Adres Bilgisi Giriniz ...", True)
                Exit Sub
            End If

            ' In e-invoice mode the check box takes the result of Kontrol on the tax number,
            ' replacing the copied value; otherwise it is forced off. A changed value also updates
            ' the picture through CheckedChanged.
            If ObredexHizliSatisLibrary.Program.EFatura Then
                Dim ff As New ObredexHizliSatisLibrary.Program.EFaturaKontrol
                CheckEdit1.Checked = ObredexHizliSatisLibrary.Program.EFaturaKontrol.Kontrol(txtVerHesNo.Text.Trim)
            Else
                CheckEdit1.Checked = False
            End If
            ' E-mail is required only in e-archive mode for a customer that is not an e-invoice
            ' user.
            If ObredexHizliSatisLibrary.Program.EArsiv And Not CheckEdit1.Checked And txtEPosta.Text.Trim = "" Then
                Msg.Mesaj("Lütfen E-Posta Adresi Giriniz ...", True)
                Exit Sub
            End If

            ' Values are written back only after all checks have passed.
            fHizli.txtcarkod.Text = txtCarKod.Text.Trim
            fHizli.txtcarunvan.Text = txtCarUnvan.Text.Trim
            fHizli.txtAdres.Text = txtAdres.Text.Trim
            fHizli.txtAciklama.Text = txtAciklama.Text.Trim
            fHizli.txtVerDaire.Text = txtVerDaire.Text.Trim
            fHizli.txtVergiHesNo.Text = txtVerHesNo.Text.Trim
            fHizli.chkEFatura.Checked = CheckEdit1.Checked
            fHizli.txtEPosta.Text = txtEPosta.Text.Trim
            Tamam = True
            Me.Close()

        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Cancel closes without writing back, so Tamam remains False.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        Try

            ' In either e-mode, a checked box shows the e-invoice image and an unchecked box is
            ' hidden behind the e-archive image; with neither mode, the generic user image is
            ' shown and the box is hidden.
            If ObredexHizliSatisLibrary.Program.EFatura Or ObredexHizliSatisLibrary.Program.EArsiv Then
                If CheckEdit1.Checked Then
                    CheckEdit1.Visible = True
                    PictureEdit2.Image = My.Resources.Resources.efatura120
                Else
                    CheckEdit1.Visible = False
                    PictureEdit2.Image = My.Resources.Resources.e_arsiv9632
                End If

            Else
                CheckEdit1.Visible = False
                PictureEdit2.Image = My.Resources.Resources.kullanici24
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
