' Runs a Windows form for entering, editing and saving one cash-box movement: a collection, a
' payment or a transfer between two cash boxes. The constructor fixes the movement type, and that
' type decides whether the counterparty field is looked up as a customer (carigetir) or as a
' second cash box (kasagetir). The lookups and the save all use the shared connection
' Program.baglan, closing it if open, reopening it and closing it again afterwards. Save validates
' the screen and then deletes and reinserts the row in one transaction. The Bekle flag tracks
' unsaved edits and guards starting a new record and closing the form.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports ObredexHizliSatisLibrary
Public Class FrmKasaHar
    ''' <summary>
    ''' Used only for rakamcevir, which formats the amount before it goes into the INSERT text.
    ''' </summary>
    Dim isl As New Program
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Decides the counterparty lookup, the save validation and the values written to KASHARGCFLAG
    ''' and KASHARISLTIP. EskiKasaFis can also overwrite it when a stored record is loaded.
    ''' </summary>
    Dim KasaTip As KasaIslTip
    ''' <summary>
    ''' Unsaved-changes flag. TextChanged handlers set it on nearly every edit, and it is cleared
    ''' only after a reset, a successful save or a load.
    ''' </summary>
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' The numeric values are written as-is to KASHARISLTIP. EskiKasaFis casts them back from that
    ''' column, so the numbers must stay stable.
    ''' </summary>
    Public Enum KasaIslTip
        <Description("Tahsilat İşlemi")> Tahsilat = 1
        <Description("Ödeme İşlemi")> Odeme = 2
        <Description("Para Transferi İşlemi")> Virman = 3
    End Enum
    ''' <summary>
    ''' Builds the title from the type, for example Odeme gives "Kasa Ödeme İşlemi". For a transfer
    ''' it also relabels the counterparty captions from customer to counter cash box, because that
    ''' field then holds a second cash-box code.
    ''' </summary>
    Public Sub New(ByVal FKasaTip As KasaIslTip)
        InitializeComponent()
        KasaTip = FKasaTip
        Me.Text = "Kasa "
        Select Case KasaTip
            Case KasaIslTip.Tahsilat
                Me.Text = Me.Text & "Tahsilat İşlemi"
            Case KasaIslTip.Odeme
                Me.Text = Me.Text & "Ödeme İşlemi"
            Case KasaIslTip.Virman
                Me.Text = Me.Text & "Transfer İşlemi"
                lblcarkod.Text = "Karşı Kasa Kodu"
                lblcarunvan.Text = "Karşı Kasa Adı"
        End Select
    End Sub
    ''' <summary>
    ''' Resets the screen to a blank new movement: the default cash box from
    ''' Program.ParamKasKartKod, the branch from Program.ParamDepkod, a zero amount and id 0.
    ''' </summary>
    Public Sub yenikasahareket()
        Try
            txttarih.EditValue = Now()
            kasagetir(Program.ParamKasKartKod, False)
            txtkarsikod.Text = ""
            txtkarunvan.Text = ""
            txtaciklama.Text = ""
            txtevarkno1.Text = ""
            txttutar.EditValue = 0D
            txtid.EditValue = 0
            txtsube.Text = Program.ParamDepkod
            ' The resets above fire the TextChanged handlers, which set Bekle to True, so the flag
            ' has to be cleared after them or a fresh form would count as edited.
            Bekle = False
            txtkarsikod.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resolves a partial cash-box code or name. It fills the boxes directly only when exactly one
    ''' active cash box (KASCALFLAG=1) matches; otherwise it opens FrmKasaList with the text as the
    ''' search. karsiflag picks the target: the counterparty fields when True, the main cash-box
    ''' fields when False. An empty code does nothing.
    ''' </summary>
    Public Sub kasagetir(ByVal kaskod As String, ByVal karsiflag As Boolean)
        Try
            If kaskod = "" Then
                Exit Sub
            End If
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Program.baglan.Open()
            Dim deg As Int32
            Dim komut As New SqlCommand
            komut.Connection = Program.baglan
            ' The term is matched anywhere in "code name", so "01" matches both "0100 Merkez" and
            ' "0101 Şube". That gives a count of 2 and sends the user to the list instead of
            ' guessing.
            komut.CommandText = "SELECT count(*) FROM KASAKART WITH(NOLOCK) WHERE KASCALFLAG=1 And KASKOD + ' ' + KASADI LIKE '%'+@ara+'%'"
            ' A user-typed * becomes the SQL % wildcard, so "01*Şube" matches codes starting 01
            ' whose name contains Şube.
            komut.Parameters.AddWithValue("@ara", Replace(kaskod, "*", "%"))
            deg = komut.ExecuteScalar
            If deg = 1 Then
                komut.CommandText = "SELECT top 1 * FROM KASAKART WITH(NOLOCK) WHERE KASCALFLAG=1 And KASKOD + ' ' + KASADI LIKE '%'+@ara+'%'"
                Dim oku As SqlDataReader
                oku = komut.ExecuteReader
                If oku.Read Then
                    If karsiflag Then
                        txtkarsikod.Text = oku("KASKOD").ToString.Trim
                        txtkarunvan.Text = oku("KASADI").ToString.Trim
                    Else
                        txtkaskod.Text = oku("KASKOD").ToString.Trim
                        txtkasadi.Text = oku("KASADI").ToString.Trim
                    End If
                    oku.Close()
                    If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                Else
                    oku.Close()
                    If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                    Dim frm As New FrmKasaList(Me, karsiflag)
                    frm.txtara.Text = kaskod
                    frm.ShowDialog()
                End If
            Else
                If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                Dim frm As New FrmKasaList(Me, karsiflag)
                frm.txtara.Text = kaskod
                frm.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enter on an empty cash-box code clears the name; any other text goes through the
    ''' partial-match lookup.
    ''' </summary>
    Private Sub Txtkaskod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtkaskod.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtkaskod.Text.Trim = "" Then
                    txtkasadi.Text = ""
                Else
                    kasagetir(txtkaskod.Text.Trim, False)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' On Enter, a transfer resolves the counterparty as another cash box, while collections and
    ''' payments resolve it as a customer by exact code.
    ''' </summary>
    Private Sub txtkarsikod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtkarsikod.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtkarsikod.Text.Trim = "" Then
                    txtkarunvan.Text = ""
                Else
                    If KasaTip = KasaIslTip.Virman Then
                        kasagetir(txtkarsikod.Text.Trim, True)
                    Else
                        carigetir(txtkarsikod.Text.Trim)
                    End If

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Asks for confirmation only when there are unsaved edits; any answer other than OK
            ' leaves the current screen as it is.
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Yeni Kayıt Açmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            yenikasahareket()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing is cancelled only when there are unsaved edits and the user does not confirm with
    ''' OK.
    ''' </summary>
    Private Sub FrmKasaHar_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", False) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler marks the screen dirty for most editable fields. The counterparty code has its
    ''' own handler that also sets Bekle.
    ''' </summary>
    Private Sub Txttarih_TextChanged(sender As Object, e As EventArgs) Handles txttarih.TextChanged, txtkarunvan.TextChanged, txtevarkno1.TextChanged, txtaciklama.TextChanged, txttutar.TextChanged, txtkaskod.TextChanged, txtkasadi.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the cash-box list for the main fields, pre-searched with the current code, whatever
    ''' the movement type.
    ''' </summary>
    Private Sub Txtkaskod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtkaskod.ButtonClick
        Try
            Dim frm As New FrmKasaList(Me, False)
            frm.txtara.Text = txtkaskod.Text.Trim
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Txtkarsikod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtkarsikod.ButtonClick
        Try
            If KasaTip = KasaIslTip.Virman Then
                Dim frm As New FrmKasaList(Me, True)
                frm.txtara.Text = txtkarsikod.Text.Trim
                frm.ShowDialog()
            Else
                ' The customer list opens here without a search text, unlike the fallback in
                ' carigetir.
                Dim frm As New FrmCarList(Me)
                frm.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the movement. It checks that the date is today, a counterparty is given, the amount is
    ''' positive and a transfer does not target its own cash box. After the user confirms, it checks
    ''' that the customer exists for non-transfers and refuses to edit a row that has already been
    ''' transferred onward. It then replaces the row inside a transaction.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            If IsNothing(txttarih.EditValue) Then
                txttarih.EditValue = Now()
            Else
                ' Dates are compared as yyyyMMdd strings, so only the calendar day counts and the
                ' time of day is ignored.
                If CDate(txttarih.EditValue).ToString("yyyyMMdd") <> Now.ToString("yyyyMMdd") Then
                    Msg.Mesaj("Bugün Harici İşlem Yapılamaz ...", True)
                    Exit Sub
                End If
            End If
            If txtkarsikod.Text.Trim = "" Then
                If KasaTip = KasaIslTip.Virman Then
                    Msg.Mesaj("Lütfen Karşı Kasa Hesabını Giriniz ...", True)
                    txtkarsikod.Focus()
                    Exit Sub
                Else
                    Msg.Mesaj("Lütfen Cari Seçimi Yapınız ...", True)
                    txtkarsikod.Focus()
                    Exit Sub
                End If
            ElseIf Not CDec(txttutar.EditValue) > 0 Then
                Msg.Mesaj("Lütfen Tutar Girişi Yapınız ...", True)
                txttutar.Focus()
                Exit Sub
            End If
            If KasaTip = KasaIslTip.Virman Then
                If txtkaskod.Text.Trim = txtkarsikod.Text.Trim Then
                    Msg.Mesaj("Transfer İşlemlerinde Karşı Kasa İle Kasa Kodu Aynı Olamaz ...", True)
                    Exit Sub
                End If
            End If
            If Msg.Sor("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Program.baglan.Open()
            Dim komut As New SqlClient.SqlCommand()
            Dim oku As SqlDataReader
            komut.Connection = Program.baglan
            ' A transfer counterparty is a cash-box code, so the customer table is checked only
            ' for collections and payments.
            If KasaTip <> KasaIslTip.Virman Then
                komut.CommandText = "select top 1 CARKOD from CARKART WITH(NOLOCK) WHERE CARKOD=@carkod"
                komut.Parameters.AddWithValue("@carkod", txtkarsikod.Text.Trim)
                oku = komut.ExecuteReader
                If oku.Read Then
                    oku.Close()
                Else
                    oku.Close()
                    If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                    Msg.Mesaj("Belirtilen Cari Kart Tabloda Kayıtlı Değil ...", True)
                    Exit Sub
                End If
            End If

            Dim refno As Int32 = 0
            ' An id of empty or 0 means a new record. Any other id is an edit, and the stored row
            ' must have KASHARTRNREFNO equal to 0 to be changed.
            If txtid.Text.Trim = "" Or txtid.Text.Trim = "0" Then
                refno = 0
            Else
                refno = txtid.Text.Trim
                komut.CommandText = "SELECT top 1 KASHARTRNREFNO FROM KASAHAR WHERE KASHARTRNREFNO<>0 AND KASHARREFNO=@refno"
                komut.Parameters.AddWithValue("@refno", txtid.Text.Trim)
                oku = komut.ExecuteReader
                If oku.Read Then
                    oku.Close()
                    Msg.Mesaj("Transfer Edilmiş Kayıt Üzerinde Değişiklik Yapılamaz ...", True)
                    If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                    Exit Sub
                Else
                    oku.Close()

                End If
            End If
            Dim _islgckod As Integer
            ' The direction flag is 1 for collections and 2 for both payments and transfers.
            If KasaTip = KasaIslTip.Tahsilat Then
                _islgckod = 1
            Else
                _islgckod = 2
            End If
            Dim ts As SqlTransaction
            ts = Program.baglan.BeginTransaction
            komut.Transaction = ts
            Try
                ' An edit deletes the old row and inserts a new one. The saved movement therefore
                ' gets a new identity value, which is written back to txtid.
                If refno <> 0 Then
                    komut.CommandText = "DELETE FROM KASAHAR WHERE KASHARREFNO='" & refno & "'"
                    komut.ExecuteNonQuery()
                End If
                ' Clears the @carkod and @refno parameters left from the earlier lookups so that
                ' only the insert's parameters remain on the shared command.
                komut.Parameters.Clear()
                komut.CommandText = "INSERT INTO KASAHAR(KASHARTAR,KASHARGCFLAG,KASHARKAYNAK,KASHARISLTIP,KASHAREVRAKNO,
KASHARKASKOD, KASHARKASADI,KASHARKARKOD,KASHARKARADI,KASHARTUTAR, KASHARFATREFNO,KASHARACIKLAMA,
KASHAREKLEMETAR,KASHAREKLEYEN,KASHARSUBE)
VALUES('" & CDate(txttarih.EditValue).ToString("yyyyMMdd") & "','" & _islgckod & "',38,'" & CInt(KasaTip) & "',
@evrakno,@kaskod,@kasadi,
@karkod,@karadi,'" & isl.rakamcevir(txttutar.EditValue.ToString) & "',0,
@aciklama,'" & Now.ToString("yyyyMMdd HH:mm:ss") & "','" & Program.KULKOD & "',
@sube)
select scope_identity()"
                komut.Parameters.AddWithValue("@evrakno", txtevarkno1.Text.Trim)
                komut.Parameters.AddWithValue("@kaskod", txtkaskod.Text.Trim)
                komut.Parameters.AddWithValue("@kasadi", txtkasadi.Text.Trim)
                komut.Parameters.AddWithValue("@karkod", txtkarsikod.Text.Trim)
                komut.Parameters.AddWithValue("@karadi", txtkarunvan.Text.Trim)
                komut.Parameters.AddWithValue("@aciklama", txtaciklama.Text.Trim)
                komut.Parameters.AddWithValue("@sube", txtsube.Text.Trim)
                ' scope_identity() after the INSERT returns the new KASHARREFNO, which becomes the
                ' screen's id for later edits.
                refno = CInt(komut.ExecuteScalar)
                txtid.Text = refno.ToString.Trim
                ts.Commit()
                If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                Bekle = False
                Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)
            Catch ex As Exception
                ' If rollback itself fails, that error is swallowed so the original exception is
                ' the one shown.
                Try
                    ts.Rollback()
                Catch ex2 As Exception

                End Try
                If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The button is enabled only while a saved record (id other than 0) is on screen.
    ''' </summary>
    Private Sub Txtid_TextChanged(sender As Object, e As EventArgs) Handles txtid.TextChanged
        Try
            If CInt(txtid.EditValue) = 0 Then
                SimpleButton2.Enabled = False
            Else
                SimpleButton2.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Looks up a customer by exact code. On a match it fills the code and title. Otherwise it
    ''' clears the title and opens FrmCarList pre-searched with the typed text. Focus moves to the
    ''' title field in both cases.
    ''' </summary>
    Public Sub carigetir(carkod As String)
        Try
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Program.baglan.Open()
            Dim komut As New SqlClient.SqlCommand()
            Dim oku As SqlDataReader
            komut.Connection = Program.baglan
            komut.CommandText = "select TOP 1 CARKOD,CARUNVAN from CARKART WITH(NOLOCK) WHERE CARKOD=@carkod"
            komut.Parameters.AddWithValue("@carkod", carkod)
            oku = komut.ExecuteReader
            If oku.Read Then
                txtkarsikod.Text = oku("CARKOD").ToString.Trim
                txtkarunvan.Text = oku("CARUNVAN").ToString.Trim
                oku.Close()
                If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                txtkarunvan.Focus()
            Else
                oku.Close()
                If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                txtkarunvan.Text = ""
                Dim frm As New FrmCarList(Me)
                frm.txtara.Text = txtkarsikod.Text
                frm.ShowDialog()
                txtkarunvan.Focus()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Besides setting the dirty flag, emptying the counterparty code also clears its stale title.
    ''' </summary>
    Private Sub Txtkarsikod_TextChanged(sender As Object, e As EventArgs) Handles txtkarsikod.TextChanged
        Try
            Bekle = True
            If txtkarsikod.Text.Trim = "" Then
                txtkarunvan.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads a stored movement by reference number into the form, including its type, and then
    ''' clears the dirty flag because the assignments trigger the TextChanged handlers. If no row
    ''' matches, the screen is left unchanged.
    ''' </summary>
    Public Sub EskiKasaFis(refno As Integer)
        Try
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Program.baglan.Open()
            Dim komut As New SqlClient.SqlCommand()
            Dim oku As SqlDataReader
            komut.Connection = Program.baglan
            komut.CommandText = "select * froM KASAHAR WITH(NOLOCK)  WHERE KASHARREFNO='" & refno & "'"
            oku = komut.ExecuteReader
            If oku.Read Then
                txtid.Text = refno.ToString.Trim
                txtaciklama.Text = oku("KASHARACIKLAMA").ToString.Trim
                txttarih.EditValue = CDate(oku("KASHARTAR").ToString)
                txttutar.EditValue = CDec(oku("KASHARTUTAR").ToString.Trim)
                txtevarkno1.Text = oku("KASHAREVRAKNO").ToString.Trim
                txtkasadi.Text = oku("KASHARKASADI").ToString.Trim
                txtkaskod.Text = oku("KASHARKASKOD").ToString.Trim
                txtkarsikod.Text = oku("KASHARKARKOD").ToString.Trim
                txtkarunvan.Text = oku("KASHARKARADI").ToString.Trim
                txtsube.Text = oku("KASHARSUBE").ToString.Trim
                ' The stored number is converted back to the enum, so a later save uses the loaded
                ' record's type rather than the one passed to the constructor.
                KasaTip = CInt(oku("KASHARISLTIP").ToString)
                oku.Close()
                If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                Bekle = False
            Else
                oku.Close()
                If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            End If
        Catch ex As Exception
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Msg.Hata(ex)
        End Try

    End Sub
End Class
