' Drives the sale screen that SatisEkrani opens on a fresh receipt, by typing into the barcode box
' and raising Enter, by pressing buttons, or by raising grid events. It then reads the lines back
' through Satirlar as code=quantity/amount with comma decimals. The screen opens its dialogs
' modally, and PerformClick does not return until a dialog closes. So each dialog's answers are
' registered with Ortam.AcilincaYap before the click that opens it. Ortam.Kutular collects every
' message box, so an empty list means none appeared.
Imports SyvaTo

''' <summary>The sale screen's product jobs: scanning, quick tiles, line edits, lists and the price check.</summary>
Public Class SatisTest
    Inherits SatisEkrani

    <Fact>
    Public Sub IlkBarkodEkranaDokunmadanSatiraEklenir()
        ' txtbarkod is not named here: the first scan goes to whatever control has focus when the
        ' screen opens.
        Dim odak = frm.ActiveControl
        odak.Text = "8690000000012"
        Ortam.Tus(odak, Keys.Enter)
        Assert.Equal({"10001=1/32,50"}, Satirlar())
    End Sub

    <Fact>
    Public Sub OkutulanUrunlerTartiliEtiketVeToplamlar()
        Okut("8690000000012")
        Okut("10002")
        Okut("8690000000012")
        ' Weighed label: prefix 27, stock 10004, 01 kg and 250 g, then the check digit.
        Okut("2710004012505")
        ' 10001 twice gives 2 × 32,50 = 65,00. The weighed 1,25 kg of 10004 at the 45,90 per kg
        ' that the produce-scale test also implies gives 57,375, shown as 57,38.
        Assert.Equal({"10001=2/65,00", "10002=1/10,00", "10004=1,25/57,38"}, Satirlar())
        ' VAT group 2 is 1 %, group 1 is 0 %: 65 + 57.38 carry 1 %.
        Assert.Equal(132.38D, CDec(frm.txtGenelTop.EditValue), 2)
        ' Prices include VAT, so each line's tax is amount / 1,01 × 0,01: 0,644 + 0,568 = 1,212.
        ' Both sides are rounded to two places, giving 1,21.
        Assert.Equal(Math.Round(65D / 1.01D * 0.01D + 57.38D / 1.01D * 0.01D, 2), Math.Round(CDec(frm.txtKdvTop.EditValue), 2))
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub MiktarYildizKodTusTakimiVeYildizYildizSiler()
        ' The keypad writes "3*"; the Giriş button scans.
        frm.SimpleButton9.PerformClick()
        frm.SimpleButton12.PerformClick()
        ' Appending keeps the keypad's prefix, so the box holds the quantity, the star and the
        ' code when Giriş is pressed.
        frm.txtbarkod.Text &= "10002"
        frm.SimpleButton15.PerformClick()
        Okut("8690000000029")
        ' 3 × 10,00 = 30,00. The second barcode adds 10001 six at a time, 6 × 32,50 = 195,00, on a
        ' line below the first.
        Assert.Equal({"10002=3/30,00", "10001=6/195,00"}, Satirlar())
        ' A deleted line leaves its DataRow in dt: "**" must still find the right line.
        frm.TileView2.FocusedRowHandle = 0
        frm.btnsil.PerformClick()
        Okut("10003")
        ' With 10002's line gone the rows are 10001 and 10003, so the "**" prefix has to remove
        ' the 10001 line and leave only 10003.
        Okut("**8690000000029")
        Assert.Equal({"10003=1/210,00"}, Satirlar())
        Assert.Equal(210D, CDec(frm.txtGenelTop.EditValue))
    End Sub

    <Fact>
    Public Sub SatirlarArasindaGezinilirVeTumuSilinir()
        Okut("10001")
        Okut("10002")
        Okut("10003")
        ' Each scan focuses the new line, so the third one sits at handle 2 and the down button is
        ' off at the bottom.
        Assert.Equal(2, frm.TileView2.FocusedRowHandle)
        Assert.False(frm.btnasagi.Enabled)
        frm.btnyukari.PerformClick()
        frm.btnyukari.PerformClick()
        Assert.Equal(0, frm.TileView2.FocusedRowHandle)
        Assert.False(frm.btnyukari.Enabled)
        ' Clearing all lines asks first; with Onay set, Ortam's watcher answers that box with OK
        ' instead of closing it.
        Ortam.Onay = True
        frm.BarButtonItem1.PerformClick()
        Assert.Empty(Satirlar())
        Assert.Equal(0D, CDec(frm.txtGenelTop.EditValue))
        Assert.False(frm.btnsil.Enabled)
    End Sub

    <Fact>
    Public Sub BilinmeyenVeSatisiDurdurulmusUrunEklenmez()
        Okut("999")
        Okut("8690000000050")
        Assert.Empty(Satirlar())
        ' Each rejected code raises exactly one message box and adds no line.
        Assert.Equal(2, Ortam.Kutular.Count)
    End Sub

    <Fact>
    Public Sub HizliButonUrunEkler()
        ' The click adds the product of the focused quick tile; tile row 1 is expected to be 10001
        ' at 32,50.
        frm.TileView1.FocusedRowHandle = 1
        Ortam.Olay(frm.GridControl2, "OnClick", EventArgs.Empty)
        Assert.Equal({"10001=1/32,50"}, Satirlar())
    End Sub

    <Fact>
    Public Sub SatirMiktariDegisinceToplamDegisir()
        Okut("10002")
        ' Registered before the click because the change dialog is modal; 4 × 10,00 = 40,00.
        Ortam.AcilincaYap(Of FrmUrunDegistir)(Sub(d)
                                                    d.txtmiktar.Text = "4"
                                                    d.SimpleButton1.PerformClick()
                                                End Sub)
        frm.btndegistir.PerformClick()
        Assert.Equal({"10002=4/40,00"}, Satirlar())
        Assert.Equal(40D, CDec(frm.txtGenelTop.EditValue))
        ' The dialog's other button removes the line, leaving the receipt empty.
        Ortam.AcilincaYap(Of FrmUrunDegistir)(Sub(d) d.SimpleButton18.PerformClick())
        frm.btndegistir.PerformClick()
        Assert.Empty(Satirlar())
    End Sub

    <Fact>
    Public Sub UrunListesiAdinParcasiylaBulupEkler()
        ' The search keeps the one product whose name contains "süt", and the double click hands
        ' it back. F6 on the sale screen is what opens this list.
        Ortam.AcilincaYap(Of FrmStkList)(Sub(d)
                                               d.ButtonEdit1.Text = "süt"
                                               Ortam.Tus(d.ButtonEdit1, Keys.Enter)
                                               Assert.Equal(1, d.GridView1.DataRowCount)
                                               Ortam.Olay(d.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                           End Sub)
        Ortam.Tus(frm, Keys.F6)
        Assert.Equal({"10001=1/32,50"}, Satirlar())
    End Sub

    <Fact>
    Public Sub UrunListesiKolonDuzeniSaklanirVeAcilistaGeriGelir()
        Dim ilk As New FrmStkList(frm)
        ilk.Show()
        ilk.GridView1.Columns(0).Width = 321
        ' grid_yaz stores the column layout under the form's name. A new FrmStkList must load that
        ' layout when shown, so the width survives the close.
        Call New Program().grid_yaz(ilk.Name, ilk.GridView1)
        ilk.Close()
        Dim ikinci As New FrmStkList(frm)
        ikinci.Show()
        Assert.Equal(321, ikinci.GridView1.Columns(0).Width)
        ikinci.Close()
    End Sub

    <Fact>
    Public Sub FiyatGorFiyatVeKdvOraniGosterir()
        Dim bulunan As String = ""
        Ortam.AcilincaYap(Of FrmUrunFiyatGor)(Sub(d)
                                                    d.ActiveControl.Text = "8690000000043"
                                                    Ortam.Tus(d.ActiveControl, Keys.Enter)
                                                    bulunan = d.txtStkCins.Text & " " & CDec(d.txtFiyat.EditValue).ToString("0.00") & " %" & CDec(d.txtKdvOrani.EditValue).ToString("0")
                                                    d.Close()
                                                End Sub)
        ' SimpleButton18 opens the price check. Its focused box takes the barcode, and Enter fills
        ' the name, price and VAT rate.
        frm.SimpleButton18.PerformClick()
        Assert.Equal("ÇAY 1KG 210,00 %20", bulunan)
    End Sub

    <Fact>
    Public Sub ManavTartilanUrunuSatisaEkler()
        ' The category and product tiles are chosen, then 1,5 kg is entered: 1,5 × 45,90 = 68,85.
        Ortam.AcilincaYap(Of FrmManav)(Sub(d)
                                             d.TileView1.FocusedRowHandle = 0
                                             d.TileView2.FocusedRowHandle = 0
                                             Ortam.Olay(d.TileView2, "RaiseClick", EventArgs.Empty)
                                             d.txtMiktar.EditValue = 1.5D
                                             d.btnOkCancel.PerformClick()
                                         End Sub)
        frm.SimpleButton21.PerformClick()
        Assert.Equal({"10004=1,5/68,85"}, Satirlar())
    End Sub

    <Fact>
    Public Sub YeniMusteriAyniKopruyleIkinciSatisAcar()
        ' The new-customer button opens a second visible sale screen. Is compares the bridges by
        ' reference, so both screens must hold the same Kopru object.
        frm.SimpleButton19.PerformClick()
        Dim ekranlar = Application.OpenForms.OfType(Of FrmHizliSatis).Where(Function(f) f.Visible AndAlso f.bridge Is frm.bridge)
        Assert.Equal(2, ekranlar.Count)
    End Sub
End Class
