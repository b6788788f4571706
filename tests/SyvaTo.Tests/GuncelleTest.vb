Imports SyvaTo

''' <summary>
''' The POS update from the central database: FrmGuncelle started by name, its connection dialog FrmConnection, and
''' the copy into a POS catalog of the test's own, from a central (company) catalog and a master catalog.
''' </summary>
Public Class GuncelleTest
    Implements IDisposable
    Private ReadOnly ek As String = Now.ToString("HHmmssfff")
    Private ReadOnly pos As String
    Private ReadOnly merkez As String

    Public Sub New()
        Ortam.Hazirla()
        pos = Ortam.KatalogYap("GUNPOS" & ek, "src/Database/Pos.sql", "tests/Data/Ornek.sql")
        merkez = Ortam.KatalogYap("MERKEZ" & ek, "src/Database/Sirket.sql", "tests/Data/Merkez.sql")
        Ortam.KatalogYap("MERKEZMST" & ek, "src/Database/Master.sql", "tests/Data/MerkezMaster.sql")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) TypeOf x Is FrmGuncelle OrElse TypeOf x Is FrmHizliSatis).ToList()
            f.Close()
        Next
        SyvaTo.Baslat.Hazirla(Ortam.Ayar)
    End Sub

    ''' <summary>Types server, user and password for both servers and leaves each password field, as the user does.</summary>
    Private Shared Sub Giris(d As FrmConnection, sifre As String)
        Dim sb As New SqlClient.SqlConnectionStringBuilder(Ortam.Ayar("BAGLANTI"))
        d.txtserver.Text = sb.DataSource
        d.txtsqlname.Text = sb.UserID
        d.txtsqlsifre.Text = sifre
        Ortam.Olay(d.txtsqlsifre, "OnLeave", EventArgs.Empty)
        d.txtanaserver.Text = sb.DataSource
        d.txtanasqlname.Text = sb.UserID
        d.txtanasqlsifre.Text = sifre
        Ortam.Olay(d.txtanasqlsifre, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>Chooses this test's POS, central and master catalogs and presses OK.</summary>
    Private Sub Sec(d As FrmConnection)
        Giris(d, "syvato")
        d.txtdatabase.SelectedItem = "GUNPOS" & ek
        d.txtanadatabase.SelectedItem = "MERKEZ" & ek
        d.txtanamaster.SelectedItem = "MERKEZMST" & ek
        d.btnok.PerformClick()
    End Sub

    ''' <summary>Starts FrmGuncelle by name as the command line does; baglanti answers its connection dialog.</summary>
    Private Function Ac(baglanti As Action(Of FrmConnection)) As FrmGuncelle
        Ortam.AcilincaYap(Of FrmConnection)(baglanti)
        Dim frm = CType(SyvaTo.Baslat.FormAc("FrmGuncelle", Nothing), FrmGuncelle)
        If Not frm.IsDisposed Then frm.Show()
        Ortam.Bekle()
        Return frm
    End Function

    ''' <summary>Ticks the sections, presses Güncelle and waits for the worker (and its closing message) to end.</summary>
    Private Shared Sub Guncelle(frm As FrmGuncelle, ParamArray bolumler As DevExpress.XtraEditors.CheckEdit())
        For Each k In bolumler
            k.Checked = True
        Next
        frm.btnguncelle.PerformClick()
        Dim son = Now.AddSeconds(60)
        While frm.BackgroundWorker1.IsBusy AndAlso Now < son
            Ortam.Bekle(100)
        End While
    End Sub

    ''' <summary>Runs sql on a catalog; each row of the answer as its values joined by "/".</summary>
    Private Shared Function Sorgu(baglanti As String, sql As String) As String()
        Dim dt As New DataTable
        Using con As New SqlClient.SqlConnection(baglanti)
            Call New SqlClient.SqlDataAdapter(sql, con).Fill(dt)
        End Using
        Return dt.AsEnumerable().Select(Function(r) String.Join("/", r.ItemArray.Select(Function(v) v.ToString.Trim))).ToArray()
    End Function

    <Fact>
    Public Sub GiristeIkiSunucununVeritabanlariListelenirTamamUcSecimleAcilir()
        Dim liste As String() = Nothing, anaListe As String() = Nothing, masterListe As String() = Nothing
        Dim tamam As New List(Of Boolean)
        Dim frm = Ac(Sub(d)
               Giris(d, "syvato")
               liste = d.txtdatabase.Properties.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray()
               anaListe = d.txtanadatabase.Properties.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray()
               masterListe = d.txtanamaster.Properties.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray()
               d.txtdatabase.SelectedItem = "GUNPOS" & ek
               d.txtanadatabase.SelectedItem = "MERKEZ" & ek
               tamam.Add(d.btnok.Enabled)
               d.txtanamaster.SelectedItem = "MERKEZMST" & ek
               tamam.Add(d.btnok.Enabled)
               d.SimpleButton2.PerformClick()
           End Sub)
        Assert.Contains("GUNPOS" & ek, liste)
        Assert.Contains("MERKEZ" & ek, anaListe)
        Assert.Equal(anaListe, masterListe)
        Assert.Equal({False, True}, tamam)
        ' Cancelled, the dialog hands back no master name and FrmGuncelle closes itself.
        Assert.True(frm.IsDisposed)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub StokVeCariKartlariKopyalanirMerkezdeEklenenUrunSatilir()
        Dim frm = Ac(AddressOf Sec)
        Guncelle(frm, frm.chkStkKart, frm.chkCarKart)
        Assert.Contains("Başarıyla Tamamlandı", Assert.Single(Ortam.Kutular))
        Assert.True(frm.IsDisposed)
        ' Stopped cards (flag 0) are not copied; identities without a number are skipped.
        Assert.Equal({"10001/34,0000", "10002/10,0000", "10007/189,9000"}, Sorgu(pos, "select STKKOD, STKFIYTUTAR from STKKART JOIN STKFIYAT ON STKFIYSTKKOD=STKKOD WHERE STKFIYNO=1 ORDER BY STKKOD"))
        Assert.Equal({"120 01 001", "120 01 002/İSTANBUL/12345678901", "PERAKENDE"}, Sorgu(pos, "select CARKOD + ISNULL('/' + ADRIL, '') + ISNULL('/' + KIMMERNISNO, '') from CARKART LEFT JOIN ADRESLER ON ADRKOD1=CARKOD LEFT JOIN KIMLIKLER ON KIMKOD=CARKOD ORDER BY CARKOD"))

        Dim ayar As New Dictionary(Of String, String)(Ortam.Ayar, StringComparer.OrdinalIgnoreCase)
        ayar("BAGLANTI") = pos
        ayar("OBREDEXNAME") = "GUNPOS" & ek
        SyvaTo.Baslat.Hazirla(ayar)
        SyvaTo.Baslat.ParametreYukle()
        Dim satis As New FrmHizliSatis(New Kopru(Nothing, Path.GetTempFileName()))
        satis.yenifis()
        satis.Show()
        Ortam.Bekle()
        satis.txtbarkod.Text = "8690000000067"
        Ortam.Tus(satis.txtbarkod, Keys.Enter)
        Assert.Equal("10007", satis.TileView2.GetRowCellValue(0, "FATHARSTKKOD").ToString)
        Assert.Equal(189.9D, CDec(satis.txtGenelTop.EditValue))
    End Sub

    <Fact>
    Public Sub YanlisSifredeSunucununMesajiGosterilir()
        Dim liste As Integer = -1
        Ac(Sub(d)
               Giris(d, "yanlis")
               liste = d.txtdatabase.Properties.Items.Count + d.txtanadatabase.Properties.Items.Count
               d.SimpleButton2.PerformClick()
           End Sub)
        Assert.Equal(0, liste)
        Assert.Equal(2, Ortam.Kutular.Count)
        Assert.All(Ortam.Kutular, Sub(k) Assert.Contains("Login failed for user 'sa'.", k))
    End Sub

    <Fact>
    Public Sub HediyeCekleriMerkezinKendisindenKullanicilarMasterdanGelir()
        Dim frm = Ac(AddressOf Sec)
        Guncelle(frm, frm.ChkHediye, frm.chkKulKart, frm.chkIslemTipleri)
        Assert.Equal({"HC0001/HC0010/31.12.2027 00:00:00/50,0000"}, Sorgu(pos, "select HEDBASKOD, HEDBITKOD, HEDGECTAR, HEDTUTAR from HEDIYE"))
        Assert.Equal({"001", "002"}, Sorgu(pos, "select KULKOD from TKULDETAY ORDER BY KULKOD"))
        Assert.Equal({"1", "2", "4", "6", "7"}, Sorgu(pos, "select ISLEMNO from ISLEMTIP ORDER BY ISLEMNO"))
    End Sub

    <Fact>
    Public Sub MerkezdeBosOlanBolumYereldeDeBosalir()
        Dim frm = Ac(AddressOf Sec)
        Guncelle(frm, frm.chkKasaKart)
        Assert.Contains("Başarıyla Tamamlandı", Assert.Single(Ortam.Kutular))
        Assert.Empty(Sorgu(pos, "select KASKOD from KASAKART"))
    End Sub

    <Fact>
    Public Sub YazarkenHataOlursaHicbirBolumDegismez()
        ' A voucher without a date fails in the write phase, after the stock cards were already rewritten.
        Sorgu(merkez, "UPDATE HEDIYE SET HEDGECTAR=NULL")
        Dim frm = Ac(AddressOf Sec)
        Guncelle(frm, frm.chkStkKart, frm.ChkHediye)
        Assert.Single(Ortam.Kutular)
        Assert.Equal({"10001", "10002", "10003", "10004", "10005", "10006"}, Sorgu(pos, "select STKKOD from STKKART ORDER BY STKKOD"))
        Assert.True(frm.btnguncelle.Enabled)
        Assert.True(frm.GroupControl1.Enabled)
    End Sub
End Class
