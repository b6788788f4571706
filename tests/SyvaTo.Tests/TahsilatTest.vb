' Takes the three-line sale that SatisAc builds (32,50 + 10,00 + 210,00 = 252,50) through the
' payment dialog FrmTahsilatGiris and checks what each ending leaves behind. That dialog is modal,
' so each test registers its answers with Ortam.AcilincaYap before pressing the receipt or invoice
' button. Dialogs opened from inside it get their own handlers, nested within the first. Results
' are read from the register's roll file and from the FATFIS, FATHAR and FATFISTOPLAM rows keyed
' by ref. New PDFs in the default printer's folder and the message boxes Ortam counted are checked
' as well.
Imports SyvaTo

''' <summary>The end of a sale: payments, the fiscal register, the receipt, the invoice and the gift voucher.</summary>
Public Class TahsilatTest
    Implements IDisposable
    ''' <summary>
    ''' Not ReadOnly: SatisAc replaces it when a test closes the screen and opens a new one.
    ''' </summary>
    Private frm As FrmHizliSatis
    Private ReadOnly ref As Integer

    Public Sub New()
        Ortam.Hazirla()
        SatisAc()
        ' Read after the screen opens, this is the reference number the next saved sale takes.
        ' Saving moves Program.ParamFatFisRefNo on to ref + 1, so a test that saves twice looks
        ' for its second sale under ref + 1.
        ref = Program.ParamFatFisRefNo
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A sale left unpaid would ask before its screen closes: a new receipt first.
        For Each f In Application.OpenForms.OfType(Of FrmHizliSatis).ToList()
            f.yenifis()
            f.Close()
        Next
    End Sub

    ''' <summary>A sale screen as the start makes it, with three lines: 32,50 + 10,00 + 210,00.</summary>
    Private Sub SatisAc()
        ' The receipt is started with yenifis before Show, and the scans go through txtbarkod and
        ' Enter just as a cashier's would.
        frm = New FrmHizliSatis(Baslat.KopruYap())
        frm.yenifis()
        frm.Show()
        Ortam.Bekle()
        ' Codes, not barcodes: each adds one unit, 10001 at 32,50, 10002 at 10,00 and 10003 at
        ' 210,00.
        For Each kod In {"10001", "10002", "10003"}
            frm.txtbarkod.Text = kod
            Ortam.Tus(frm.txtbarkod, Keys.Enter)
        Next
    End Sub

    Private Function Odemeler() As String()
        ' Each payment row becomes type=amount. The card code is appended only for type 4, the
        ' voucher type, as in "4=50,00/1001". Sorting by type fixes the order of the expected
        ' arrays.
        Return Ortam.Sorgu("select FTISLTIP, FTTUTAR, FTKARTKOD from FATFISTOPLAM where FTREFNO=" & ref & " order by FTISLTIP").AsEnumerable.Select(Function(r) r(0).ToString & "=" & CDec(r(1)).ToString("0.00") & If(r(0) = 4, "/" & r(2).ToString.Trim, "")).ToArray()
    End Function

    ''' <summary>The register's paper roll (none before its first receipt).</summary>
    Private Shared Function Rulo() As String()
        ' Until the register's first receipt the file does not exist and an empty array is
        ' returned, so line counts compare from zero.
        Dim dosya = Path.Combine(Baslat.OkcKlasoru, "okc-rulo.txt")
        Return If(File.Exists(dosya), File.ReadAllLines(dosya), {})
    End Function

    ''' <summary>The lines of the register's last receipt.</summary>
    Private Shared Function SonFis() As String()
        Dim r = Rulo()
        ' Starts at the last "MALİ FİŞ" header; if there is none, LastIndexOf gives -1 and
        ' Skip(-1) returns the whole roll.
        Return r.Skip(Array.LastIndexOf(r, "MALİ FİŞ")).ToArray()
    End Function

    ''' <summary>Files cups-pdf has written for the default "PDF" printer.</summary>
    Private Shared Function PdfSayisi() As Integer
        Return Ortam.Pdfler().Length
    End Function

    Private Shared Sub PdfBekle(onceki As Integer)
        Dim son = Now.AddSeconds(20)
        ' Polls every 250 ms for up to 20 s against the count taken before the sale, since the new
        ' file may appear only after the click has returned.
        While PdfSayisi() <= onceki And Now < son
            Ortam.Bekle(250)
        End While
        Assert.True(PdfSayisi() > onceki, "no new PDF from the default printer")
    End Sub

    ''' <summary>Checks the voucher number on the voucher tab for the sale's customer.</summary>
    Private Shared Sub CekGir(t As FrmTahsilatGiris, no As String)
        ' The voucher tab must be selected before SimpleButton21. Enter in the number box runs the
        ' lookup whose outcome the tests read from pnlCekButtons and lblCekMesaj.
        t.XtraTabControl1.SelectedTabPage = t.TabCek
        t.SimpleButton21.PerformClick()
        t.txtCekNo.Text = no
        Ortam.Tus(t.txtCekNo, Keys.Enter)
    End Sub

    <Fact>
    Public Sub OkcIleNakitVeKartSatisiFisiKasadaKapatirVeKaydeder()
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    ' 100 in cash first; SimpleButton15 adds the amount
                                                    ' in the box as a payment line.
                                                    t.txttutar.Text = "100"
                                                    t.SimpleButton15.PerformClick()
                                                    ' Switching to the bank tab prefills the remainder:
                                                    ' 252,50 − 100,00 = 152,50.
                                                    t.XtraTabControl1.SelectedTabPage = t.TabBanka
                                                    Assert.Equal("152,50", t.txttutar.Text)
                                                    t.SimpleButton15.PerformClick()
                                                    t.btnok.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        Dim fis = SonFis()
        Assert.Contains("EKMEK", fis)
        ' Roll lines put the label first and the amount last, hence StartsWith and EndsWith rather
        ' than exact text.
        Assert.Contains(fis, Function(s) s.StartsWith("NAKİT") And s.EndsWith("100,00"))
        Assert.Contains(fis, Function(s) s.StartsWith("KREDİ KARTI (EFT)") And s.EndsWith("152,50"))
        Dim kayit = Ortam.Sorgu("select FATFISEVRAKNO1, FATFISTIPI, FATFISGENTOPLAM from FATFIS where FATFISREFNO=" & ref).Rows(0)
        ' The receipt number printed on the roll must be the one stored as FATFISEVRAKNO1.
        Assert.Equal(fis.Last(Function(s) s.StartsWith("FİŞ NO: ")), "FİŞ NO: " & kayit(0).ToString.Trim)
        Assert.Equal(Program.ParamFisTip, CInt(kayit(1)))
        Assert.Equal(252.5D, CDec(kayit(2)))
        Assert.Equal({"10001", "10002", "10003"}, Ortam.Sorgu("select FATHARSTKKOD from FATHAR where FATHARREFNO=" & ref & " order by FATHARSIRANO").AsEnumerable.Select(Function(r) r(0).ToString.Trim).ToArray())
        ' Cash is stored as type 2 and the card as type 6.
        Assert.Equal({"2=100,00", "6=152,50"}, Odemeler())
        Assert.Equal(ref + 1, Program.ParamFatFisRefNo)
        Assert.Equal(0, frm.TileView2.DataRowCount)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub BanknotlarToplanirF2NakitAlirParaUstuVerilir()
        Dim paraUstu = ""
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    ' The two banknote buttons add up to 300,00 in the
                                                    ' amount box, and F2 then takes it all as cash.
                                                    t.SimpleButton12.PerformClick()
                                                    t.SimpleButton16.PerformClick()
                                                    Assert.Equal("300,00", t.txttutar.Text)
                                                    Ortam.Tus(t, Keys.F2)
                                                    paraUstu = t.LayoutControlItem23.Text & " " & CDec(t.txtParaUstu.EditValue).ToString("0.00")
                                                    t.btnok.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        ' 300,00 − 252,50 = 47,50 change. The full 300,00 tendered is stored, not the sale total.
        Assert.Equal("Para Üstü 47,50", paraUstu)
        Assert.Equal({"2=300,00"}, Odemeler())
        Assert.Contains(SonFis(), Function(s) s.StartsWith("PARA ÜSTÜ") And s.EndsWith("47,50"))
    End Sub

    <Fact>
    Public Sub AcikHesapSatisiOkcFisiVeHesapFisiVerir()
        frm.txtcarkod.Text = "120 01 001"
        frm.txtcarunvan.Text = "ÖRNEK GIDA LTD. ŞTİ."
        Dim pdf = PdfSayisi()
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    ' With a customer code on the screen, the dialog
                                                    ' opens on the open-account tab.
                                                    Assert.Same(t.tabacikhesap, t.XtraTabControl1.SelectedTabPage)
                                                    t.SimpleButton15.PerformClick()
                                                    t.btnok.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        ' Open account prints on the register as "DİĞER 7", is stored as type 1 and leaves
        ' FATFISKAPFLAG at 0.
        Assert.Contains(SonFis(), Function(s) s.StartsWith("DİĞER 7") And s.EndsWith("252,50"))
        Assert.Equal({"1=252,50"}, Odemeler())
        Assert.Equal(0, CInt(Ortam.Sorgu("select FATFISKAPFLAG from FATFIS where FATFISREFNO=" & ref).Rows(0)(0)))
        ' A PDF also reaches the default printer beside the register receipt.
        PdfBekle(pdf)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub AcikHesapTanimdaKapaliysaSekmesiGosterilmez()
        ' TANACIKHESCALFLAG 0, as the start reads it.
        Program.ParamAcikHesCalFlag = False
        frm.txtcarkod.Text = "120 01 001"
        frm.txtcarunvan.Text = "ÖRNEK GIDA LTD. ŞTİ."
        Dim gorunur = True
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    ' Only read; the cancel leaves the sale unsaved.
                                                    gorunur = t.tabacikhesap.PageVisible
                                                    t.btncancel.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        Assert.False(gorunur)
    End Sub

    <Fact>
    Public Sub OkcOlmadanAcikHesapSatisiKapanmamisKaydedilirNetBirimFiyatla()
        ' A second 10002 makes EKMEK two units and the total 262,50.
        frm.txtbarkod.Text = "10002"
        Ortam.Tus(frm.txtbarkod, Keys.Enter)
        frm.txtcarkod.Text = "120 01 001"
        frm.txtcarunvan.Text = "ÖRNEK GIDA LTD. ŞTİ."
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    t.SimpleButton15.PerformClick()
                                                    ' With the register unchecked, the sale is saved
                                                    ' without a fiscal receipt.
                                                    t.chkOKC.Checked = False
                                                    t.btnok.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        Assert.Equal({"1=262,50"}, Odemeler())
        Assert.Equal(0, CInt(Ortam.Sorgu("select FATFISKAPFLAG from FATFIS where FATFISREFNO=" & ref).Rows(0)(0)))
        ' EKMEK twice: the net price is the unit's, the net amount the line's.
        Dim ekmek = Ortam.Sorgu("select FATHARMIKTAR, FATHARNETFIYAT, FATHARNETTUTAR from FATHAR where FATHARSTKKOD='10002' and FATHARREFNO=" & ref).Rows(0)
        Assert.Equal("2/10,00/20,00", CDec(ekmek(0)).ToString("0") & "/" & CDec(ekmek(1)).ToString("0.00") & "/" & CDec(ekmek(2)).ToString("0.00"))
    End Sub

    <Fact>
    Public Sub PosTipiListedenSecilir()
        Dim satir = ""
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    ' Registered inside the payment handler because the
                                                    ' list is opened by a click made there, and it is
                                                    ' modal too. The double click takes the focused
                                                    ' first row.
                                                    Ortam.AcilincaYap(Of FrmOdemTipList)(Sub(l)
                                                                                              l.Gridview1.FocusedRowHandle = 0
                                                                                              Ortam.Olay(l.GridSplitContainer1Grid, "OnDoubleClick", EventArgs.Empty)
                                                                                          End Sub)
                                                    t.XtraTabControl1.SelectedTabPage = t.TabBanka
                                                    ' The bank fields are emptied so the values read
                                                    ' afterwards can only come from the list.
                                                    t.txtBanKod.Text = ""
                                                    t.txtBanAciklama.Text = ""
                                                    ' The list opens from the button embedded in the
                                                    ' txtBanKod editor.
                                                    t.txtBanKod.Controls.OfType(Of Button).First().PerformClick()
                                                    t.SimpleButton15.PerformClick()
                                                    ' Row 0 of the payment grid is the line just added;
                                                    ' the cancel discards it.
                                                    satir = t.GridView1.GetRowCellValue(0, "FTKARTKOD") & "/" & t.GridView1.GetRowCellValue(0, "FTKARTACIK")
                                                    t.btncancel.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        Assert.Equal("KK/KREDİ KARTI", satir)
    End Sub

    <Fact>
    Public Sub OkcOlmadanFisVarsayilanYaziciyaBasilir()
        Dim pdf = PdfSayisi()
        Dim satir = Rulo().Length
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    t.chkOKC.Checked = False
                                                    t.btnok.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        ' Without the register, the document number is "Z-BLG-" followed by the reference number,
        ' and the roll gets no new lines.
        Assert.Equal("Z-BLG-" & ref, Ortam.Sorgu("select FATFISEVRAKNO1 from FATFIS where FATFISREFNO=" & ref).Rows(0)(0).ToString.Trim)
        Assert.Equal({"2=252,50"}, Odemeler())
        Assert.Equal(satir, Rulo().Length)
        PdfBekle(pdf)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub FaturaNumarasiSorulurSayacArtarVeBasilir()
        ' The customer's details are asked first; the invoice goes on once they are given.
        Ortam.AcilincaYap(Of FrmMusteriBilgileri)(Sub(m)
                                                       m.txtCarUnvan.Text = "ÖRNEK GIDA LTD. ŞTİ."
                                                       m.txtVerDaire.Text = "KADIKÖY"
                                                       m.txtVerHesNo.Text = "1234567890"
                                                       m.txtAdres.Text = "CAFERAĞA MAH. MODA CAD. NO:1"
                                                       m.SimpleButton1.PerformClick()
                                                   End Sub)
        ' The counter for user 001 is read before the sale. The number dialog is expected to
        ' propose it as "A" plus six digits, e.g. 42 gives "A000042".
        Dim sayac = CInt(Ortam.Sorgu("select TANFATNO from TANIM where TANKULKOD='001'").Rows(0)(0))
        Dim pdf = PdfSayisi()
        Dim sorulan = ""
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    t.SimpleButton15.PerformClick()
                                                    ' Registered before btnok, the click after which the
                                                    ' number dialog is expected.
                                                    Ortam.AcilincaYap(Of FrmFaturaNoGiris)(Sub(d)
                                                                                                sorulan = d.txtevrakno.Text
                                                                                                d.btntamam.PerformClick()
                                                                                            End Sub)
                                                    t.btnok.PerformClick()
                                                End Sub)
        frm.btnfatura.PerformClick()
        Assert.Equal("A" & (sayac).ToString("000000"), sorulan)
        Dim kayit = Ortam.Sorgu("select FATFISEVRAKNO1, FATFISTIPI, FATFISVERHESNO from FATFIS where FATFISREFNO=" & ref).Rows(0)
        Assert.Equal(sorulan, kayit(0).ToString.Trim)
        Assert.Equal(Program.ParamFatFisTip, CInt(kayit(1)))
        Assert.Equal("1234567890", kayit(2).ToString.Trim)
        ' Accepting the number moves both the stored counter and Program.ParamEvrNo on by one.
        Assert.Equal(sayac + 1, CInt(Ortam.Sorgu("select TANFATNO from TANIM where TANKULKOD='001'").Rows(0)(0)))
        Assert.Equal(sayac + 1, Program.ParamEvrNo)
        PdfBekle(pdf)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub HediyeCekiSatisinBirKisminiOder()
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    ' Voucher 1001 is worth 50,00, and SimpleButton22
                                                    ' adds it as a payment.
                                                    CekGir(t, "1001")
                                                    Assert.Equal("50,00", t.txttutar.Text)
                                                    t.SimpleButton22.PerformClick()
                                                    t.XtraTabControl1.SelectedTabPage = t.TabKasa
                                                    ' The cash tab then offers 252,50 − 50,00 = 202,50.
                                                    Assert.Equal("202,50", t.txttutar.Text)
                                                    t.SimpleButton15.PerformClick()
                                                    t.btnok.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        Assert.Equal({"2=202,50", "4=50,00/1001"}, Odemeler())
        ' A sale paid partly by voucher is saved with Program.ParamHediyeFisTip as its type.
        Assert.Equal(Program.ParamHediyeFisTip, CInt(Ortam.Sorgu("select FATFISTIPI from FATFIS where FATFISREFNO=" & ref).Rows(0)(0)))
        Assert.Equal(0, frm.TileView2.DataRowCount)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub KalanTutarSatisBitirmeyiDurdurur()
        Dim acik = False
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    CekGir(t, "1003")
                                                    ' Voucher 1003 alone leaves part of the sale unpaid.
                                                    ' So btnok shows a message box and keeps the dialog
                                                    ' open, and acik records that before the cancel.
                                                    t.SimpleButton22.PerformClick()
                                                    t.btnok.PerformClick()
                                                    acik = t.Visible
                                                    t.btncancel.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        Assert.True(acik)
        Assert.Contains(Ortam.Kutular, Function(k) k.Contains("Tutarın Tamamı Tahsil Edilmemiş"))
        ' Nothing is saved, and all three lines stay on the screen.
        Assert.Equal(0, Ortam.Sorgu("select * from FATFIS where FATFISREFNO=" & ref).Rows.Count)
        Assert.Equal(3, frm.TileView2.DataRowCount)
    End Sub

    <Fact>
    Public Sub SuresiGecmisKullanilmisVeBilinmeyenCekAlinmaz()
        Using con As New SqlClient.SqlConnection(Program.baglan.ConnectionString)
            con.Open()
            ' Type 4 with card code 1099 is how a voucher payment is stored, so this row makes
            ' 1099 count as used.
            Dim cmd As New SqlClient.SqlCommand("INSERT INTO FATFISTOPLAM(FTREFNO,FTISLTIP,FTTUTAR,FTISLKOD,FTKARTACIK,FTKARTKOD) VALUES(0,4,50,'CEK','','1099')", con)
            cmd.ExecuteNonQuery()
        End Using
        Dim mesajlar As New List(Of String)
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    For Each no In {"2005", "1099", "5000", "1050", "1050"}
                                                        CekGir(t, no)
                                                        ' A visible pnlCekButtons means the voucher was
                                                        ' accepted; otherwise the rejection text is
                                                        ' recorded. Only the accepted voucher ends up in the
                                                        ' grid, which the final row count of 1 confirms.
                                                        mesajlar.Add(If(t.pnlCekButtons.Visible, "Ekle", t.lblCekMesaj.Text))
                                                        t.SimpleButton22.PerformClick()
                                                    Next
                                                    mesajlar.Add(t.GridView1.DataRowCount.ToString)
                                                    t.btncancel.PerformClick()
                                                End Sub)
        frm.btnfis.PerformClick()
        ' 1099 was taken by an earlier sale, the second 1050 by this payment.
        Assert.Equal({"* Çekin Süresi Dolmuş .", "* Çek Daha Önce Kullanılmış .", "* Çek Bulunamadı .", "Ekle", "* Çek Daha Önce Kullanılmış .", "1"}, mesajlar)
    End Sub

    <Fact>
    Public Sub KrediLimitiAsilincaOdemeAlinmaz()
        ' A 250 balance against a 300 limit with a 252,50 sale. btnfis must stop with a message
        ' before the payment dialog opens, so no handler is registered.
        frm.txtKrediLimit.EditValue = 300D
        frm.txtbakiye.EditValue = 250D
        frm.btnfis.PerformClick()
        Assert.Contains(Ortam.Kutular, Function(k) k.Contains("Kredi Limiti Aşıldı"))
        Assert.Empty(Application.OpenForms.OfType(Of FrmTahsilatGiris))
        Assert.Equal(0, Ortam.Sorgu("select * from FATFIS where FATFISREFNO=" & ref).Rows.Count)
    End Sub

    <Fact>
    Public Sub FaturaNumarasiIptalEdilinceKaydedilmez()
        ' The customer's details are given on the main screen, so no customer-details handler is
        ' registered here.
        frm.txtcarunvan.Text = "ÖRNEK GIDA LTD. ŞTİ."
        frm.txtVergiHesNo.Text = "1234567890"
        frm.txtAdres.Text = "CAFERAĞA MAH. MODA CAD. NO:1"
        Dim sayac = CInt(Ortam.Sorgu("select TANFATNO from TANIM where TANKULKOD='001'").Rows(0)(0))
        Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                    ' With the number cancelled, btnok does not finish
                                                    ' the sale, so the payment dialog is cancelled too.
                                                    Ortam.AcilincaYap(Of FrmFaturaNoGiris)(Sub(d) d.btniptal.PerformClick())
                                                    t.btnok.PerformClick()
                                                    t.btncancel.PerformClick()
                                                End Sub)
        frm.btnfatura.PerformClick()
        Assert.Equal(0, Ortam.Sorgu("select * from FATFIS where FATFISREFNO=" & ref).Rows.Count)
        ' Neither the invoice counter nor the reference number moves when nothing is saved.
        Assert.Equal(sayac, CInt(Ortam.Sorgu("select TANFATNO from TANIM where TANKULKOD='001'").Rows(0)(0)))
        Assert.Equal(ref, Program.ParamFatFisRefNo)
    End Sub

    <Fact>
    Public Sub KasaFisNumarasiSonrakiAcilistaDevamEder()
        ' Accepts the dialog as it opens, which pays the whole sale in cash.
        Dim nakitSat = Sub()
                           Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t) t.btnok.PerformClick())
                           frm.btnfis.PerformClick()
                       End Sub
        nakitSat()
        Dim ilk = CInt(Ortam.Sorgu("select FATFISEVRAKNO1 from FATFIS where FATFISREFNO=" & ref).Rows(0)(0))
        frm.Close()
        ' A later start: a new bridge and register read from the same files.
        SatisAc()
        nakitSat()
        ' The sale after the reopen takes both the next reference number and the next receipt
        ' number.
        Assert.Equal(ilk + 1, CInt(Ortam.Sorgu("select FATFISEVRAKNO1 from FATFIS where FATFISREFNO=" & (ref + 1)).Rows(0)(0)))
        Assert.Equal("FİŞ NO: " & (ilk + 1), SonFis().Last(Function(s) s.StartsWith("FİŞ NO: ")))
    End Sub

    <Fact>
    Public Sub SonrakiFislerDeSatisBitirilir()
        ' The new receipt clears the tax number box: the sales after the first are finished all the same, on the register and without it.
        For Each okc In {True, True, False}
            Ortam.AcilincaYap(Of FrmTahsilatGiris)(Sub(t)
                                                        ' The handler runs during this pass's btnfis click,
                                                        ' so it sees this pass's okc.
                                                        t.chkOKC.Checked = okc
                                                        t.btnok.PerformClick()
                                                        ' If a sale does not finish, the dialog stays open;
                                                        ' cancelling it keeps the loop from blocking.
                                                        If t.Visible Then t.btncancel.PerformClick()
                                                    End Sub)
            frm.btnfis.PerformClick()
            ' Each later sale is one EKMEK at 10,00. The line scanned after the last pass is left
            ' unpaid for Dispose to clear.
            frm.txtbarkod.Text = "10002"
            Ortam.Tus(frm.txtbarkod, Keys.Enter)
        Next
        ' Rows from ref upward: 252,50, then 10,00 for each later pass.
        Assert.Equal({252.5D, 10D, 10D}, Ortam.Sorgu("select FATFISGENTOPLAM from FATFIS where FATFISREFNO>=" & ref & " order by FATFISREFNO").AsEnumerable.Select(Function(r) CDec(r(0))).ToArray())
        ' The third sale, made without the register, gets the Z-BLG- number of ref + 2.
        Assert.Equal("Z-BLG-" & (ref + 2), Ortam.Sorgu("select FATFISEVRAKNO1 from FATFIS where FATFISREFNO=" & (ref + 2)).Rows(0)(0).ToString.Trim)
        Assert.Empty(Ortam.Kutular)
    End Sub
End Class
