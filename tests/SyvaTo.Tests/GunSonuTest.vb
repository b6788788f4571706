Imports SyvaTo

''' <summary>End of day, the fiscal register's own screen, my password and the shift screen, on the start's register stand-in.</summary>
Public Class GunSonuTest
    Implements IDisposable
    ''' <summary>
    ''' The bridge built once per test; each form opened through Ac gets it, and the day-end test
    ''' prints its receipt through its Printer directly.
    ''' </summary>
    Private ReadOnly kopru As Kopru

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so Ortam.Hazirla runs before every test and
    ''' before the bridge is made.
    ''' </summary>
    Public Sub New()
        Ortam.Hazirla()
        kopru = Baslat.KopruYap()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the matches first, because closing a form changes Application.OpenForms
        ' during the loop.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is FrmGunSonu OrElse TypeOf x Is FrmOkcBilgileri OrElse TypeOf x Is FrmKullaniciInfo OrElse TypeOf x Is FrmVardiya).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>The register's last Z report on its roll.</summary>
    Private Shared Function SonZ() As String()
        ' The roll file is read fresh on each call, so it sees whatever the last print added.
        Dim r = File.ReadAllLines(Path.Combine(Baslat.OkcKlasoru, "okc-rulo.txt"))
        ' FindLastIndex gives -1 when no Z report is on the roll; Skip(-1) skips nothing, so the
        ' whole roll comes back.
        Return r.Skip(Array.FindLastIndex(r, Function(s) s.StartsWith("Z RAPORU"))).ToArray()
    End Function

    ''' <summary>A control the designer left Private (FrmOkcBilgileri's).</summary>
    Private Shared Function Denetim(Of T)(frm As Form, ad As String) As T
        ' A WithEvents control is a property in Visual Basic, so it is looked up with GetProperty;
        ' a wrong name gives Nothing there, and GetValue then throws.
        Return CType(frm.GetType.GetProperty(ad, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(frm), T)
    End Function

    Private Function Ac(Of T As Form)() As T
        Dim frm = CType(Baslat.FormAc(GetType(T).Name, kopru), T)
        frm.Show()
        Ortam.Bekle()
        Return frm
    End Function

    ''' <summary>"RAPOR AL" with "Z RAPORU" on the register's own screen; the day's total on the roll's last Z report.</summary>
    Private Function ZAl() As String
        Dim okc = Ac(Of FrmOkcBilgileri)()
        okc.XtraTabControl1.SelectedTabPage = okc.XtraTabPage2
        Denetim(Of RadioButton)(okc, "rbtnZReport").Checked = True
        Denetim(Of Button)(okc, "btnPrintZReport").PerformClick()
        Assert.StartsWith("Z RAPORU", Denetim(Of RichTextBox)(okc, "txtResult").Lines(1))
        okc.Close()
        Return ZToplam()
    End Function

    Private Shared Function ZToplam() As String
        ' Substring(6) drops the six letters of "TOPLAM"; "TOPLAM    100,00" gives "100,00" after
        ' Trim.
        Return SonZ().First(Function(s) s.StartsWith("TOPLAM")).Substring(6).Trim
    End Function

    <Fact>
    Public Sub GunSonuDevirKaydedilirZRaporuGununToplamiylaBasilir()
        ' A Z report first closes whatever the day already held, so the next one totals only this
        ' test's 100,00 receipt.
        ZAl()
        ' The day's receipt on the register: 100,00 in cash.
        For Each cevap In {kopru.Printer.PrintDocumentHeader(), kopru.Printer.PrintDepartment(1, 1D, 100D, "EKMEK", 0), kopru.Printer.PrintPayment(0, 0, 100D), kopru.Printer.CloseReceipt(False)}
            ' Each printer call must answer error code 0, or the day-end figures below would not
            ' match.
            Assert.Equal(0, New ObredexHizliSatisLibrary.CPResponse(cevap).ErrorCode)
        Next
        Dim frm = Ac(Of FrmGunSonu)()
        frm.txtTahsilat.EditValue = "100,00"
        frm.txtDevreden.EditValue = "25,00"
        frm.txtTeslim.EditValue = "75,00"
        ' Before Ortam.Onay is set, the click must leave the DEVIR row count unchanged and the
        ' form open.
        Dim once = Ortam.Sorgu("select * from DEVIR").Rows.Count
        frm.SimpleButton1.PerformClick()
        Assert.Equal(once, Ortam.Sorgu("select * from DEVIR").Rows.Count)
        Assert.True(frm.Visible)
        Ortam.Onay = True
        frm.SimpleButton1.PerformClick()
        Dim devir = Ortam.Sorgu("select * from DEVIR order by DEVIRTAR desc").Rows(0)
        ' The handed-over 75,00 plus the 25,00 carried over equal the 100,00 collected.
        Assert.Equal("MARKET 100,00 25,00 75,00", $"{devir("DEVIRKASAKOD")} {devir("DEVIRTAHSILAT"):0.00} {devir("DEVIRDEVREDEN"):0.00} {devir("DEVIRTESLIM"):0.00}")
        Assert.False(frm.Visible)
        ' ZToplam only reads the roll: the form's own click printed the 100,00 Z. A further ZAl
        ' then prints a Z with nothing left, 0,00.
        Assert.Equal("100,00", ZToplam())
        Assert.Equal("0,00", ZAl())
    End Sub

    <Fact>
    Public Sub OkcPluYazilirVeGeriOkunur()
        Dim frm = Ac(Of FrmOkcBilgileri)()
        frm.SimpleButton2.PerformClick()
        Denetim(Of TextBox)(frm, "txtPluAddress").Text = "11-12"
        frm.SimpleButton1.PerformClick()
        Dim plu = CType(frm.GridControl1.DataSource, DataTable).AsEnumerable().Select(Function(r) $"{r("PLUID")} {r("PLUNAME")} {r("DEPID")} {r("PRICE"):0.00} {r("BARCODE")}")
        ' Only PLU 12 comes back from the "11-12" range typed above.
        Assert.Equal({"12 deneme2 2 199,00 123456789"}, plu)
    End Sub

    <Fact>
    Public Sub OkcGunSonuRaporuZRaporuylaBasilir()
        ZAl()
        ' Counts lines that equal the title exactly, so the count before and after the print can
        ' be compared.
        Dim gunSonu = Function() File.ReadAllLines(Path.Combine(Baslat.OkcKlasoru, "okc-rulo.txt")).Count(Function(s) s = "GÜN SONU RAPORU")
        Dim once = gunSonu()
        Dim frm = Ac(Of FrmOkcBilgileri)()
        frm.XtraTabControl1.SelectedTabPage = frm.XtraTabPage2
        Denetim(Of RadioButton)(frm, "rbtnEndDay").Checked = True
        Denetim(Of Button)(frm, "btnPrintZReport").PerformClick()
        Assert.StartsWith("Z RAPORU", Denetim(Of RichTextBox)(frm, "txtResult").Lines(1))
        ' The end-of-day choice prints a Z report and adds exactly one "GÜN SONU RAPORU" line to
        ' the roll.
        Assert.Equal(once + 1, gunSonu())
    End Sub

    <Fact>
    Public Sub SifremDegisir()
        Dim frm = Ac(Of FrmKullaniciInfo)()
        ' OK stays disabled until a password is typed.
        Assert.False(frm.SimpleButton1.Enabled)
        frm.txtsifre.Text = "yeni123"
        frm.SimpleButton1.PerformClick()
        ' Without a confirmation, the click writes nothing.
        Assert.NotEqual("yeni123", Ortam.Sorgu("SELECT KULSIFRE FROM TKULDETAY WHERE KULKOD='001'").Rows(0)(0).ToString)
        Ortam.Onay = True
        frm.SimpleButton1.PerformClick()
        Assert.Equal("yeni123", Ortam.Sorgu("SELECT KULSIFRE FROM TKULDETAY WHERE KULKOD='001'").Rows(0)(0).ToString)
        Assert.Equal("Kayıt Başarıyla Güncellendi ...", Ortam.Kutular.Last())
    End Sub

    <Fact>
    Public Sub SifremIptalKapanirVeYazmaz()
        Dim frm = Ac(Of FrmKullaniciInfo)()
        Dim once = Ortam.Sorgu("SELECT KULSIFRE FROM TKULDETAY WHERE KULKOD='001'").Rows(0)(0).ToString
        frm.txtsifre.Text = "iptal123"
        ' SimpleButton2 cancels; Bekle lets the form finish closing before IsDisposed is checked.
        frm.SimpleButton2.PerformClick()
        Ortam.Bekle()
        Assert.True(frm.IsDisposed)
        Assert.Equal(once, Ortam.Sorgu("SELECT KULSIFRE FROM TKULDETAY WHERE KULKOD='001'").Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub VardiyaAcilirBaglantisizAktarHatayiSoyler()
        Dim frm = Ac(Of FrmVardiya)()
        frm.chkOkc.Checked = True
        frm.SimpleButton1.PerformClick()
        ' The transfer fails without a connection; the longer wait gives its message time to
        ' appear.
        Ortam.Bekle(400)
        Assert.True(frm.Visible)
        ' Assert.Single fails unless exactly one message was shown.
        Assert.Contains("ConnectionString", Assert.Single(Ortam.Kutular))
    End Sub
End Class
