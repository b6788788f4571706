Imports SyvaTo

''' <summary>The customer card as the start opens it by name: show, save, new, navigate, close, special codes.</summary>
Public Class CarKartTest
    Implements IDisposable
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh card form, opened by
    ''' name through Baslat.FormAc.
    ''' </summary>
    Private ReadOnly frm As FrmCarKart

    Public Sub New()
        Ortam.Hazirla()
        frm = CType(Baslat.FormAc("FrmCarKart", New Kopru(Nothing, Path.GetTempFileName())), FrmCarKart)
        frm.Show()
        Ortam.Bekle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' With Onay set, any prompt on close is accepted, so a test that left unsaved edits cannot
        ' keep its form open.
        Ortam.Onay = True
        ' ToList takes a copy first, because closing a form removes it from Application.OpenForms
        ' while the loop walks it.
        For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) TypeOf x Is FrmCarKart OrElse TypeOf x Is FrmHizliSatis).ToList()
            f.Close()
        Next
    End Sub

    Private Shared Function Oku(sql As String, kod As String) As String()
        Using con As New SqlClient.SqlConnection(Program.baglan.ConnectionString)
            Dim dt As New DataTable
            Dim cmd As New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@kod", kod)
            Call New SqlClient.SqlDataAdapter(cmd).Fill(dt)
            Return dt.AsEnumerable().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) Convert.ToString(v).Trim))).ToArray()
        End Using
    End Function

    ''' <summary>
    ''' The handler for the next FrmCarList is queued before the button that opens it is clicked. It
    ''' types kod and double-clicks the grid to pick the match.
    ''' </summary>
    Private Sub ListedenSec(kod As String)
        Ortam.AcilincaYap(Of FrmCarList)(Sub(d)
                                               d.txtara.Text = kod
                                               Ortam.Olay(d.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                           End Sub)
        frm.BarLargeButtonItem5.PerformClick()
    End Sub

    <Fact>
    Public Sub ListedenSecilenCariAdresleriyleGosterilir()
        ListedenSec("120 01 002")
        Assert.Equal("120 01 002", frm.CARKOD.Text)
        Assert.Equal("ÜSKÜDAR", frm.CARVERDAIRE.Text)
        Assert.Equal("12345678950", frm.KIMMERNISNO.Text)
        Assert.Equal(2, frm.GridView1.DataRowCount)
        Assert.Equal("ATAŞEHİR", frm.GridView1.GetRowCellValue(1, "ADRILCE").ToString.Trim)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub UnvanVeKrediLimitiKaydedilirSatisEkraniGosterir()
        frm.EskiCari("120 01 002")
        frm.CARUNVAN.Text = "DENİZ KIRTASİYE VE KİTAP"
        frm.CARKREDILIMIT.Text = "7500,50"
        frm.BarLargeButtonItem1.PerformClick()
        ' The limit comes back as 7500,5000 because it is stored with four decimals. CARCALFLAG is
        ' 1 after the save, and the save raises exactly one message.
        Assert.Equal({"DENİZ KIRTASİYE VE KİTAP|7500,5000|1"}, Oku("select CARUNVAN, CARKREDILIMIT, CARCALFLAG from CARKART WHERE CARKOD=@kod", "120 01 002"))
        Assert.Single(Ortam.Kutular)
        Dim satis As New FrmHizliSatis(New Kopru(Nothing, Path.GetTempFileName()))
        satis.yenifis()
        satis.Show()
        satis.CariGetir("120 01 002")
        Assert.Equal("DENİZ KIRTASİYE VE KİTAP", satis.txtcarunvan.Text)
        Assert.Equal(7500.5D, CDec(satis.txtKrediLimit.EditValue))
    End Sub

    <Fact>
    Public Sub YeniKartKaydedilirBosKodReddedilir()
        frm.EskiCari("120 01 001")
        frm.BarLargeButtonItem3.PerformClick()
        Assert.Equal("", frm.CARUNVAN.Text)
        Assert.Equal(0, frm.GridView1.DataRowCount)
        frm.CARUNVAN.Text = "YENİ KART"
        frm.BarLargeButtonItem1.PerformClick()
        ' With no CARKOD the save stops with exactly this message. The next line checks by title
        ' that nothing was written.
        Assert.Equal("Lütfen Cari Kodu Giriniz ...", Assert.Single(Ortam.Kutular))
        Assert.Empty(Oku("select CARKOD from CARKART WHERE CARUNVAN=@kod", "YENİ KART"))
        ' Cleared so that the second save is judged on its own messages.
        Ortam.Kutular.Clear()
        frm.CARKOD.Text = "K-0001"
        frm.KIMMERNISNO.Text = "10000000146"
        frm.BarLargeButtonItem1.PerformClick()
        Assert.Equal({"YENİ KART|1|0,0000|0,0000"}, Oku("select CARUNVAN, CARCALFLAG, CARKREDILIMIT, CARBAKIYE from CARKART WHERE CARKOD=@kod", "K-0001"))
        ' A new card also gets one identity row: module 2, item 1, holding the number that was
        ' typed.
        Assert.Equal({"2|1|10000000146"}, Oku("select KIMMODUL, KIMITEMNO, KIMMERNISNO from KIMLIKLER WHERE KIMKOD=@kod", "K-0001"))
    End Sub

    <Fact>
    Public Sub GezintiDugmeleriCarileriKodSirasindaDolasir()
        ' The empty kod is bound but has no use in this query. The codes in CARKOD order are the
        ' sequence the buttons must walk.
        Dim kodlar = Oku("select CARKOD from CARKART ORDER BY CARKOD", "")
        Dim gezilen As New List(Of String)
        frm.BtnIlk.PerformClick()
        ' The loop ends only when Next leaves the code unchanged, which must happen on the last
        ' card.
        Do
            gezilen.Add(frm.CARKOD.Text)
            frm.BtnSonraki.PerformClick()
        Loop Until frm.CARKOD.Text = gezilen.Last
        Assert.Equal(kodlar, gezilen.ToArray())
        frm.BtnSon.PerformClick()
        frm.BtnOnceki.PerformClick()
        Assert.Equal(kodlar(kodlar.Length - 2), frm.CARKOD.Text)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub KaydedilmemisDegisiklikteKapatmadanOnceSorar()
        frm.EskiCari("120 01 001")
        frm.CARUYARI.Text = "DİKKAT"
        frm.BtnKapat.PerformClick()
        ' The first close only warns and keeps the form open, because Onay is still false. The
        ' second click, with Onay true, closes it.
        Assert.StartsWith("Ekrandaki Bilgi Kayıt Edilmemiş.", Assert.Single(Ortam.Kutular))
        Assert.True(frm.Visible)
        Ortam.Onay = True
        frm.BtnKapat.PerformClick()
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub YuklenenKartDegismisSayilmazSorulmadanKapanir()
        frm.EskiCari("120 01 002")
        ' Moving to another card without editing leaves nothing to save, so closing must not
        ' prompt.
        frm.BtnSonraki.PerformClick()
        frm.BtnKapat.PerformClick()
        Assert.False(frm.Visible)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub OzelKodAlanininKodlarindanSecilirVeKaydedilir()
        frm.EskiCari("120 01 002")
        frm.TabbedControlGroup1.SelectedTabPage = frm.LayoutControlGroup6
        Dim dugme = frm.CAROZKOD2.Controls.OfType(Of Button).First()
        dugme.PerformClick()
        ' Each menu item's text is the code followed by three spaces and more text. Only the part
        ' before the spaces is compared.
        Assert.Equal({"BİLGİ FİŞİ", "TOPTAN"}, frm.OzKodMenu.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text.Split({"   "}, StringSplitOptions.None)(0)).ToArray())
        frm.OzKodMenu.Items(1).PerformClick()
        Assert.Equal("TOPTAN", frm.CAROZKOD2.Text)
        frm.BarLargeButtonItem1.PerformClick()
        Assert.Equal({"TOPTAN"}, Oku("select CAROZKOD2 from CARKART WHERE CARKOD=@kod", "120 01 002"))
    End Sub

    <Fact>
    Public Sub DegisenAdresSatirlariBirdenNumaralanarakYazilir()
        frm.EskiCari("120 01 002")
        frm.GridView1.SetRowCellValue(1, "ADRTEL1", "02165550202")
        frm.BarLargeButtonItem1.PerformClick()
        ' Both address rows are written back, numbered from 1, even though only the second
        ' changed. The identity number is kept.
        Assert.Equal({"1|1|ÜSKÜDAR|02165550101", "2|2|ATAŞEHİR|02165550202"}, Oku("select ADRITEMNO, ADRTIP, ADRILCE, ADRTEL1 from ADRESLER WHERE ADRMODUL=2 AND ADRKOD1=@kod ORDER BY ADRITEMNO", "120 01 002"))
        Assert.Equal({"12345678950"}, Oku("select KIMMERNISNO from KIMLIKLER WHERE KIMKOD=@kod", "120 01 002"))
    End Sub
End Class
