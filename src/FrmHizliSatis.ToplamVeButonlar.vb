' Manages the sale lines grid, the running totals and the action buttons of FrmHizliSatis.
' AltToplam walks every row of TileView2, splits each tax-inclusive FATHARTUTAR into net and tax
' parts, and writes three totals; the grand total then decides which of btnfis and btnfatura are
' enabled. Row-count and focus events keep the up, down, delete and change buttons in step with
' the grid. Most handlers open a dialog, often passing this form (Me), and afterwards recompute
' totals or call BarkodSec to return the caret to txtbarkod. Each method wraps its body in a Try
' whose Catch does nothing, so an error leaves the screen as it was.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports Bunifu
Imports DevExpress.XtraRichEdit
Imports ObredexHizliSatisLibrary
Imports ObredexCommon

Partial Public Class FrmHizliSatis
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recomputes the totals from all grid rows and must be called after any change to the lines.
    ''' FATHARTUTAR is taken as tax-inclusive at FATHARKDVYUZ percent: a price of 118 at 18 gives
    ''' Kdv 0.18, a net part of 118 / 1.18 = 100 and a tax part of 100 × 0.18 = 18.
    ''' </summary>
    Sub AltToplam()
        Try
            Dim MalTop, KdvTop As Decimal
            MalTop = 0D
            KdvTop = 0D
            Dim Kdv As Decimal
            For r = 0 To TileView2.DataRowCount - 1
                ' The cell text is converted implicitly to Decimal; a blank or non-numeric cell
                ' throws, and the three total editors then keep their previous values.
                Dim Fiyat As Decimal = TileView2.GetRowCellValue(r, "FATHARTUTAR").ToString().Trim
                Kdv = CDec(TileView2.GetRowCellValue(r, "FATHARKDVYUZ").ToString().Trim) / 100
                MalTop += Fiyat / (Kdv + 1)
                KdvTop += (Fiyat / (Kdv + 1)) * Kdv
                ' Stores net plus tax, which equals Fiyat again up to decimal rounding, so the 118
                ' at 18 example writes 118.
                TileView2.SetRowCellValue(r, "FATHARKDVTUTAR", ((Fiyat / (Kdv + 1)) * Kdv) + (Fiyat / (Kdv + 1)))
            Next
            txtMalTop.EditValue = MalTop
            txtKdvTop.EditValue = KdvTop
            ' Changing the grand total raises TxtGenelTop_TextChanged, which re-evaluates the fis
            ' and fatura buttons from this value.
            txtGenelTop.EditValue = MalTop + KdvTop
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With no rows all four buttons are off; with one row only delete and change are on, since
    ''' there is nowhere to move; two or more rows enable all four.
    ''' </summary>
    Private Sub TileView2_RowCountChanged(sender As Object, e As EventArgs) Handles TileView2.RowCountChanged
        Try
            If TileView2.DataRowCount = 0 Then
                btnyukari.Enabled = False
                btnasagi.Enabled = False
                btnsil.Enabled = False
                btndegistir.Enabled = False
            ElseIf TileView2.DataRowCount = 1 Then
                btnyukari.Enabled = False
                btnasagi.Enabled = False
                btnsil.Enabled = True
                btndegistir.Enabled = True
            Else
                btnyukari.Enabled = True
                btnasagi.Enabled = True
                btnsil.Enabled = True
                btndegistir.Enabled = True
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' A negative handle disables all four buttons, but the two checks after the If run in either
    ''' case and alone decide up and down: in a three-row grid, focusing handle 2 leaves up on and
    ''' down off.
    ''' </summary>
    Private Sub TileView2_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles TileView2.FocusedRowObjectChanged
        Try
            If e.RowHandle >= 0 Then
                btnyukari.Enabled = True
                btnasagi.Enabled = True
                btnsil.Enabled = True
                btndegistir.Enabled = True
            Else
                btnyukari.Enabled = False
                btnasagi.Enabled = False
                btnsil.Enabled = False
                btndegistir.Enabled = False
            End If
            If e.RowHandle = 0 Then btnyukari.Enabled = False Else btnyukari.Enabled = True
            If e.RowHandle = TileView2.DataRowCount - 1 Then btnasagi.Enabled = False Else btnasagi.Enabled = True
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' One handler serves three buttons, told apart by comparing the sender's Name property with
    ''' NameOf of each field, so each button's Name must match its field name.
    ''' </summary>
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnyukari.Click, btnasagi.Click, btnsil.Click
        Try
            ' Read before any change so that up and down step relative to the row focused at click
            ' time; moving changes focus only, not row order.
            Dim GinderId As Integer = TileView2.FocusedRowHandle
            Select Case TryCast(sender, SimpleButton).Name
                Case NameOf(btnsil)
                    TileView2.DeleteRow(TileView2.FocusedRowHandle)
                    AltToplam()
                Case NameOf(btnasagi)
                    TileView2.FocusedRowHandle = GinderId + 1
                Case NameOf(btnyukari)
                    TileView2.FocusedRowHandle = GinderId - 1
                Case Else
            End Select
            BarkodSec()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SimpleButton15_Click(sender As Object, e As EventArgs) Handles SimpleButton15.Click
        Try
            ' A blank or whitespace-only barcode is ignored and no lookup runs.
            If txtbarkod.Text.Trim <> "" Then UrunGetir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WindowsUIButtonPanel1_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        Try
            ' MousePosition is in screen coordinates, so the menu opens at the cursor.
            PopupMenu2.ShowPopup(MousePosition)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends the focused tile's HIZBTNBARKOD to what is already typed, adding a * separator only
    ''' if the text does not end with one: both 3 and 3* followed by code 123 become 3*123. Focus is
    ''' reset to no tile after the lookup.
    ''' </summary>
    Private Sub HizliClick(sender As Object, e As EventArgs)
        Try
            If TileView1.FocusedRowHandle >= 0 Then
                If txtbarkod.Text.Trim.EndsWith("*") Then
                    txtbarkod.Text = txtbarkod.Text.Trim & TileView1.GetFocusedRowCellValue("HIZBTNBARKOD").ToString.Trim
                Else
                    txtbarkod.Text = txtbarkod.Text.Trim & "*" & TileView1.GetFocusedRowCellValue("HIZBTNBARKOD").ToString.Trim
                End If
                UrunGetir()
                TileView1.FocusedRowHandle = -1
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Only an OK answer clears every row of dt; AltToplam then brings all three totals to
            ' zero.
            If Msg.Sor("Tüm Kalemleri Silmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                dt.Rows.Clear()
                AltToplam()
            Else

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the payment dialog in Fis mode with this form passed in, and returns focus to
    ''' txtbarkod after it closes.
    ''' </summary>
    Private Sub SimpleButton16_Click(sender As Object, e As EventArgs) Handles btnfis.Click
        Try
            Try
                Dim giris As New FrmTahsilatGiris(Me, FrmTahsilatGiris.SatisTipi.Fis)
                giris.ShowDialog()
                txtbarkod.Focus()
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton18_Click(sender As Object, e As EventArgs) Handles SimpleButton18.Click
        Try
            Dim fgor As New FrmUrunFiyatGor
            fgor.ShowDialog()
            BarkodSec()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Txtbarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbarkod.ButtonClick
        Try
            Dim frm As New FrmStkList(Me)
            frm.ShowDialog()
            BarkodSec()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Customer details count as complete only when the title and address are non-blank and the tax
    ''' number trims to 10 or 11 characters, so a 9-character number sends the user to
    ''' FrmMusteriBilgileri, whose Tamam decides whether the Fatura dialog opens. The e-invoice
    ''' check runs only on the complete path.
    ''' </summary>
    Private Sub SimpleButton21_Click(sender As Object, e As EventArgs) Handles btnfatura.Click
        Try
            Dim kontrol As Boolean = True
            If txtcarunvan.Text.Trim = "" Then kontrol = False
            If txtVergiHesNo.Text.Trim = "" Then
                kontrol = False
            Else
                If txtVergiHesNo.Text.Trim.Length = 10 Or txtVergiHesNo.Text.Trim.Length = 11 Then

                Else
                    kontrol = False
                End If
            End If
            If txtAdres.Text.Trim = "" Then kontrol = False


            If kontrol = False Then
                Dim Frm As New FrmMusteriBilgileri(Me)
                Frm.ShowDialog()
                kontrol = Frm.Tamam
            Else
                If Program.EFatura Then
                    ' When the value changes, chkEFatura_CheckedChanged swaps the image in
                    ' txtresim; a customer not found there with no e-mail is asked for details
                    ' again.
                    chkEFatura.Checked = Program.EFaturaKontrol.Kontrol(txtVergiHesNo.Text.Trim)
                    If chkEFatura.Checked = False And txtEPosta.Text.Trim = "" Then
                        Dim Frm As New FrmMusteriBilgileri(Me)
                        Frm.ShowDialog()
                        kontrol = Frm.Tamam
                    End If
                End If
            End If
            If kontrol = True Then
                Dim giris As New FrmTahsilatGiris(Me, FrmTahsilatGiris.SatisTipi.Fatura)
                giris.ShowDialog()
            End If
            txtbarkod.Focus()


        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the offered sale types from the grand total: above 6900 only btnfatura; above 0 up
    ''' to 6900 both; 0 or below neither. For example 7000 gives fis off and fatura on, while 500
    ''' enables both.
    ''' </summary>
    Private Sub TxtGenelTop_TextChanged(sender As Object, e As EventArgs) Handles txtGenelTop.TextChanged
        Try
            If CDec(txtGenelTop.EditValue) > 6900 Then
                btnfis.Enabled = False
                btnfatura.Enabled = True
            ElseIf CDec(txtGenelTop.EditValue) <= 0 Then
                btnfis.Enabled = False
                btnfatura.Enabled = False

                ' The zero-or-below case still allows btnfatura when the grid has rows and
                ' txtOzKod2 reads exactly BİLGİ FİŞİ.
                If TileView2.DataRowCount > 0 And txtOzKod2.Text = "BİLGİ FİŞİ" Then
                    btnfis.Enabled = False
                    btnfatura.Enabled = True
                End If

            Else
                btnfis.Enabled = True
                btnfatura.Enabled = True

            End If
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Opens FrmUrunDegistir on the focused DataRow itself and then recomputes the totals so that
    ''' edits made to that row are reflected; with no focused row a message is shown instead.
    ''' </summary>
    Private Sub Btndegistir_Click(sender As Object, e As EventArgs) Handles btndegistir.Click
        Try


            If TileView2.FocusedRowHandle >= 0 Then
                Dim frm As New FrmUrunDegistir(TileView2.GetDataRow(TileView2.FocusedRowHandle), Nothing)
                frm.ShowDialog()
                AltToplam()
            Else
                Msg.Mesaj("Lütfen Kalem Seçimi Yapınız ...", True)
            End If
            BarkodSec()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub SimpleButton16_Click_1(sender As Object, e As EventArgs)
        Try
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Opens a separate, non-modal sale screen built from the same bridge object, so several sales
    ''' can be open at once; yenifis is called before Show, and BarkodSec after it.
    ''' </summary>
    Private Sub SimpleButton19_Click(sender As Object, e As EventArgs) Handles SimpleButton19.Click
        Try
            Dim frm As New FrmHizliSatis(bridge)

            frm.yenifis()
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            frm.Focus()
            frm.BarkodSec()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each cash-movement button creates FrmKasaHar in its own mode (Tahsilat here, Odeme and
    ''' Virman below) and calls yenikasahareket before showing it modally.
    ''' </summary>
    Private Sub SimpleButton17_Click(sender As Object, e As EventArgs) Handles SimpleButton17.Click
        Try
            Dim frm As New FrmKasaHar(FrmKasaHar.KasaIslTip.Tahsilat)
            frm.yenikasahareket()
            frm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Month and day names follow the current culture's formatting.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            txttarih.Text = Now.ToString("dd MMMM yyyy")
            txtsaat.Text = Now.ToString("dddd HH:mm:ss")

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Double-clicking the grid behaves exactly like the change button.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            Btndegistir_Click(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton20_Click(sender As Object, e As EventArgs) Handles SimpleButton20.Click
        Try
            Dim Islem As New FrmKasaHar(FrmKasaHar.KasaIslTip.Odeme)
            Islem.yenikasahareket()
            Islem.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton16_Click_2(sender As Object, e As EventArgs) Handles SimpleButton16.Click
        Try
            Dim Islem As New FrmKasaHar(FrmKasaHar.KasaIslTip.Virman)
            Islem.yenikasahareket()
            Islem.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When Bekle is set, the close goes ahead only on an OK answer to the unsaved-data prompt;
    ''' otherwise it is cancelled. When Bekle is false, the form closes without asking.
    ''' </summary>
    Private Sub FrmHizliSatis_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine &
                "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    Try
                        If FisId <> "" Then
                        End If
                    Catch ex As Exception

                    End Try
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
    ''' Opens the account card loaded by EskiCari with the current txtcarkod.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Dim frm As New FrmCarKart
            frm.EskiCari(txtcarkod.Text.Trim)
            frm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The image changes only if either Program.EFatura or Program.EArsiv is on; otherwise txtresim
    ''' keeps whatever it shows.
    ''' </summary>
    Private Sub chkEFatura_CheckedChanged(sender As Object, e As EventArgs) Handles chkEFatura.CheckedChanged
        Try
            If Program.EFatura Or Program.EArsiv Then
                If chkEFatura.Checked Then
                    txtresim.Image = My.Resources.Resources.efatura120
                Else
                    txtresim.Image = My.Resources.Resources.e_arsiv9632
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtVerDaire_TextChanged(sender As Object, e As EventArgs) Handles txtVerDaire.TextChanged
        Try
            If Program.EFatura Or Program.EArsiv Then

            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Opens the account list with this form passed in, then returns the caret to the barcode box.
    ''' </summary>
    Private Sub SimpleButton23_Click(sender As Object, e As EventArgs) Handles SimpleButton23.Click
        Try
            Dim frm As New FrmCarList(Me)
            frm.ShowDialog()
            BarkodSec()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton22_Click(sender As Object, e As EventArgs) Handles SimpleButton22.Click
        Try
            Dim frm As New FrmMusteriBilgileri(Me)
            frm.ShowDialog()
            BarkodSec()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Right-clicking the grid opens a file picker instead of a menu. After confirmation dt is
    ''' emptied and refilled by ReadXml from the chosen file; if ReadXml throws, dt has already been
    ''' cleared.
    ''' </summary>
    Private Sub TileView2_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles TileView2.PopupMenuShowing
        Try
            Dim OpenFileDialog1 As New OpenFileDialog
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then
                If Msg.Sor("Dosyayı Yüklemek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    dt.Rows.Clear()
                    dt.ReadXml(OpenFileDialog1.FileName.ToString)
                    AltToplam()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends the sender button's own caption, so any SimpleButton wired to this handler types its
    ''' Text into txtbarkod.
    ''' </summary>
    Private Sub SimpleButton12_Click(sender As Object, e As EventArgs) Handles SimpleButton12.Click
        Try


            txtbarkod.Text = txtbarkod.Text.Trim + TryCast(sender, SimpleButton).Text.Trim
            BarkodSec()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Focuses txtbarkod and moves the caret to the index equal to the previous selection length:
    ''' with all 6 characters selected it lands after the sixth, and with nothing selected it lands
    ''' at the start.
    ''' </summary>
    Public Sub BarkodSec()
        Try
            txtbarkod.Focus()
            txtbarkod.Select(txtbarkod.SelectionLength, 0)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PictureEdit3_Click(sender As Object, e As EventArgs)
        Try
            BarkodSec()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The menu item runs the same Fis payment flow as btnfis.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            SimpleButton16_Click(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same stock-list flow as the button inside txtbarkod.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            Dim frm As New FrmStkList(Me)
            frm.ShowDialog()
            BarkodSec()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmManav modally with this form passed in; the menu item below does the same.
    ''' </summary>
    Private Sub SimpleButton21_Click_1(sender As Object, e As EventArgs) Handles SimpleButton21.Click
        Try
            Dim Form As New FrmManav(Me)
            Form.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Try
            Dim Form As New FrmManav(Me)
            Form.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub
End Class
