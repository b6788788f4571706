Imports SyvaTo

''' <summary>
''' Labels and changed prices: FrmEtiketYazdir and FrmStkFiyatDegis opened as the start opens them, their labels
''' printed on the CUPS printer "PDF" (cups-pdf writes them to ~/PDF) and read back with pdftotext. The company
''' database (SirketName) is a catalog made here from Sirket.sql; CABA_POS_2021 from CabaPos2021.sql.
''' </summary>
Public Class EtiketTest
    Implements IDisposable
    ''' <summary>
    ''' Shared, so the company catalog is made once for the whole class, and every later instance
    ''' reuses its name.
    ''' </summary>
    Private Shared sirket As String
    ''' <summary>
    ''' The SirketName in force before the test. Dispose puts it back.
    ''' </summary>
    Private ReadOnly ayarSirket As String

    Public Sub New()
        Ortam.Hazirla()
        ayarSirket = Program.SirketName
        If sirket Is Nothing Then
            ' A name built from the time of day keeps this catalog apart from ones made by earlier
            ' runs.
            sirket = "SRK" & Now.ToString("HHmmssfff")
            Ortam.KatalogYap(sirket, "src/Database/Sirket.sql")
            ' CABA_POS_2021 has a fixed name, so it is made only when the server does not have it
            ' yet.
            If CInt(Oku("select count(*) from sys.databases where name='CABA_POS_2021'")(0)(0)) = 0 Then
                Ortam.KatalogYap("CABA_POS_2021", "src/Database/CabaPos2021.sql")
            End If
        End If
        Program.SirketName = sirket
        ' Both compared databases start with the POS prices; TRNKART starts empty.
        Calistir("DELETE FROM " & sirket & "..STKFIYAT; DELETE FROM " & sirket & "..TRNKART; DELETE FROM CABA_POS_2021..STKFIYAT")
        ' Unqualified STKFIYAT is the database behind Program.baglan. The CABA_POS_2021 copy on
        ' the next line keeps only code, number and amount.
        Calistir("INSERT INTO " & sirket & "..STKFIYAT (STKFIYSTKKOD, STKFIYDEPKOD, STKFIYNO, STKFIYITEMNO, STKFIYTUTAR) SELECT STKFIYSTKKOD, STKFIYDEPKOD, STKFIYNO, STKFIYITEMNO, STKFIYTUTAR FROM STKFIYAT")
        Calistir("INSERT INTO CABA_POS_2021..STKFIYAT (STKFIYSTKKOD, STKFIYNO, STKFIYTUTAR) SELECT STKFIYSTKKOD, STKFIYNO, STKFIYTUTAR FROM STKFIYAT")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the list first, because closing removes forms from Application.OpenForms.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is FrmEtiketYazdir OrElse TypeOf x Is FrmStkFiyatDegis).ToList()
            f.Close()
        Next
        Program.SirketName = ayarSirket
        ' Puts back the sample prices a test changed.
        Calistir("UPDATE STKFIYAT SET STKFIYTUTAR=10 WHERE STKFIYSTKKOD='10002' AND STKFIYNO=1; DELETE FROM STKFIYAT WHERE STKFIYNO=3")
    End Sub

    Private Sub Calistir(sql As String)
        Using con As New SqlClient.SqlConnection(Program.baglan.ConnectionString)
            con.Open()
            Call New SqlClient.SqlCommand(sql, con).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The adapter opens and closes its own connection from the string, so no connection is left
    ''' open.
    ''' </summary>
    Private Function Oku(sql As String) As DataRowCollection
        Dim dt As New DataTable
        Call New SqlClient.SqlDataAdapter(sql, Program.baglan.ConnectionString).Fill(dt)
        Return dt.Rows
    End Function

    ''' <summary>
    ''' Opens T by its type name through Baslat.FormAc with Nothing as the second argument, as the
    ''' start does. It shows the form and calls Ortam.Bekle before returning it.
    ''' </summary>
    Private Function Ac(Of T As Form)() As T
        Dim frm = CType(Baslat.FormAc(GetType(T).Name, Nothing), T)
        frm.Show()
        Ortam.Bekle()
        Return frm
    End Function

    ''' <summary>Chooses the preselected printer in FrmYaziciSecim when it opens, runs tikla, and returns the
    ''' printer chosen and the texts of the label PDFs that appear (known by their footer; other tests may print
    ''' receipts meanwhile), waiting for adet of them.</summary>
    Private Function Yazdir(tikla As Action, adet As Integer, ByRef yazici As String) As String()
        ' PDFs present before the click are noted, so only files that appear afterwards are read.
        Dim once = Ortam.Pdfler()
        Dim secilen As String = Nothing
        Ortam.AcilincaYap(Of FrmYaziciSecim)(Sub(d)
                                                   ' secilen stays Nothing if no printer is preselected
                                                   ' or the dialog never opens, and the caller receives
                                                   ' that Nothing.
                                                   secilen = d.txtyazici.SelectedItem?.ToString
                                                   d.btntamam.PerformClick()
                                               End Sub)
        tikla()
        yazici = secilen
        ' With adet 0 the wait is at most 4 seconds. Math.Max still makes the loop wait for one
        ' label, so an empty result only returns after the time is up. For any other count the
        ' limit is 40 seconds.
        Dim son = Now.AddSeconds(If(adet = 0, 4, 40))
        Dim etiketler As String()
        Do
            Ortam.Bekle(300)
            etiketler = YeniEtiketler(once)
        Loop While etiketler.Length < Math.Max(adet, 1) AndAlso Now < son
        Return etiketler
    End Function

    Private Function YeniEtiketler(once As String()) As String()
        ' New files are sorted oldest first by write time. Only texts with the price footer are
        ' kept, which drops receipts printed meanwhile.
        Return Ortam.Pdfler().Except(once).OrderBy(Function(f) File.GetLastWriteTime(f)).Select(AddressOf Ortam.PdfMetni).Where(Function(m) m.Contains("Fiyatlara KDV Dahildir.")).ToArray()
    End Function

    Private Function Izgara(ctl As Control) As DataGridView
        ' Searches ctl and then its children, depth first, for the first DataGridView. It returns
        ' Nothing when there is none.
        Return If(TryCast(ctl, DataGridView), ctl.Controls.Cast(Of Control).Select(AddressOf Izgara).FirstOrDefault(Function(d) d IsNot Nothing))
    End Function

    ''' <summary>Runs sql on the POS database, opens FrmStkFiyatDegis and chooses the price type.</summary>
    Private Function Listele(sql As String, tip As Integer) As FrmStkFiyatDegis
        Calistir(sql)
        Dim frm = Ac(Of FrmStkFiyatDegis)()
        ' The list is read after the SQL change, with this price type choosing which prices are
        ' compared.
        frm.txtAnaFiyTip.EditValue = tip
        Return frm
    End Function

    ''' <summary>One label was printed, holding each of the texts.</summary>
    Private Sub TekEtiket(etiketler As String(), ParamArray metinler As String())
        Assert.Single(etiketler)
        For Each m In metinler
            Assert.Contains(m, etiketler(0))
        Next
    End Sub

    Private Sub Bul(frm As FrmEtiketYazdir, ara As String)
        frm.txtAra.Text = ara
        ' The lookup runs on Enter, so the text has to be in place first.
        Ortam.Tus(frm.txtAra, Keys.Enter)
    End Sub

    <Fact>
    Public Sub RafVeKoliEtiketiPdfYazicisinaBasilir()
        Dim frm = Ac(Of FrmEtiketYazdir)()
        ' Price type 1 decides the price the found item shows: 10002 is 10,00 at type 1.
        frm.txtAnaFiyTip.EditValue = 1
        Bul(frm, "10002")
        Assert.Equal(10D, CDec(frm.txtFiyat.EditValue))
        frm.SimpleButton3.PerformClick()
        Bul(frm, "süt")
        Assert.Equal("8690000000012", frm.txtBarKod.Text)
        frm.btnKoliEkle.PerformClick()
        Assert.Equal(1, frm.GridView1.DataRowCount)
        Assert.Equal(1, frm.GridView2.DataRowCount)
        Dim yazici As String = Nothing
        ' Shelf labels come from SimpleButton1 and carton labels from btnKoliYazdir. Each call
        ' waits for exactly one new label PDF.
        Dim raf = Yazdir(Sub() frm.SimpleButton1.PerformClick(), 1, yazici)
        Assert.Equal("PDF", yazici)
        TekEtiket(raf, "EKMEK", "10,00", "10002")
        Dim koli = Yazdir(Sub() frm.btnKoliYazdir.PerformClick(), 1, yazici)
        TekEtiket(koli, "SÜT 1L", "32,50", "8690000000012", "Koli Adedi:1")
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub BirdenCokEslesenUrunListedenSecilir()
        Dim frm = Ac(Of FrmEtiketYazdir)()
        ' The code "100" matches more than one item, so the search opens FrmStkList. The handler
        ' searches ÇAY there and double-clicks to pick it.
        Ortam.AcilincaYap(Of FrmStkList)(Sub(d)
                                               d.ButtonEdit1.Text = "ÇAY"
                                               Ortam.Tus(d.ButtonEdit1, Keys.Enter)
                                               Ortam.Olay(d.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                           End Sub)
        Bul(frm, "100")
        Assert.Equal("10003", frm.txtStkKod.Text)
    End Sub

    <Fact>
    Public Sub BosListeBasilmaz()
        Dim frm = Ac(Of FrmEtiketYazdir)()
        Dim yazici As String = Nothing
        ' With nothing added, the printer dialog still opens and "PDF" is chosen, but no label
        ' appears within the 4-second wait.
        Assert.Empty(Yazdir(Sub() frm.SimpleButton1.PerformClick(), 0, yazici))
        Assert.Equal("PDF", yazici)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub YaziciSecilmezseBasilmaz()
        Dim frm = Ac(Of FrmEtiketYazdir)()
        frm.txtAnaFiyTip.EditValue = 1
        Bul(frm, "10002")
        frm.SimpleButton3.PerformClick()
        ' Cancelling the printer choice must stop the print. The 4-second wait that follows shows
        ' that no label file appeared.
        Ortam.AcilincaYap(Of FrmYaziciSecim)(Sub(d) d.btniptal.PerformClick())
        Dim once = Ortam.Pdfler()
        frm.SimpleButton1.PerformClick()
        Ortam.Bekle(4000)
        Assert.Empty(YeniEtiketler(once))
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub SatirSilmeButonuOdakliSatiriSiler()
        Dim frm = Ac(Of FrmEtiketYazdir)()
        frm.txtAnaFiyTip.EditValue = 1
        For Each kod In {"10002", "10003"}
            Bul(frm, kod)
            frm.SimpleButton3.PerformClick()
        Next
        Dim dgv = Izgara(frm.GridControl1)
        ' The delete column is found by its type, not by a fixed index.
        Dim sil = dgv.Columns.OfType(Of DataGridViewButtonColumn).First().Index
        ' The cell event is raised directly for row 0, which removes 10002 and leaves 10003.
        Ortam.Olay(dgv, "OnCellContentClick", New DataGridViewCellEventArgs(sil, 0))
        Assert.Equal(1, frm.GridView1.DataRowCount)
        Assert.Equal("10003", frm.GridView1.GetRowCellValue(0, "STKKOD"))
    End Sub

    <Fact>
    Public Sub BarkodunFiyatTipiAnaTipeUstunBarkodsuzUrunKoliyeEklenemez()
        Dim frm = Ac(Of FrmEtiketYazdir)()
        frm.txtAnaFiyTip.EditValue = 2
        ' 10001's barcode names price type 1 (32.50), not the default type 2 (30.00).
        Bul(frm, "10001")
        Assert.Equal(1, CInt(frm.txtFiyatTip.EditValue))
        Assert.Equal(32.5D, CDec(frm.txtFiyat.EditValue))
        frm.txtFiyatTip.EditValue = 2
        Assert.Equal(30D, CDec(frm.txtFiyat.EditValue))
        ' DOMATES has no barcode: the default type, with no type 2 price, and no carton label.
        Bul(frm, "domates")
        Assert.Equal("", frm.txtBarKod.Text)
        Assert.False(frm.btnKoliEkle.Enabled)
        Assert.Single(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub DegisenFiyatListelenirAktarimaYazilirRafEtiketiBasilir()
        Dim frm = Listele("UPDATE STKFIYAT SET STKFIYTUTAR=12.5 WHERE STKFIYSTKKOD='10002' AND STKFIYNO=1", 1)
        Assert.Equal(1, frm.GridView1.DataRowCount)
        Assert.Equal("10002", frm.GridView1.GetRowCellValue(0, "STKKOD").ToString.Trim)
        Assert.Equal(12.5D, CDec(frm.GridView1.GetRowCellValue(0, "STKFIYTUTAR")))
        Assert.Equal(10D, CDec(frm.GridView1.GetRowCellValue(0, "ESKIFIYAT")))
        frm.GridView1.SelectRow(0)
        ' Set before the transfer click so any confirmation it asks for is accepted.
        Ortam.Onay = True
        frm.BarLargeButtonItem1.PerformClick()
        ' One transfer row is expected in the company catalog: TRNKOD 10002, TRKKONU 2, TRNMODUL
        ' 1.
        Assert.Equal({"10002/2/1"}, Oku("select * from " & sirket & "..TRNKART").Cast(Of DataRow).Select(Function(r) r("TRNKOD").ToString & "/" & r("TRKKONU").ToString & "/" & r("TRNMODUL").ToString).ToArray())
        frm.GridView1.SelectRow(0)
        Dim yazici As String = Nothing
        Dim raf = Yazdir(Sub() frm.BarLargeButtonItem2.PerformClick(), 1, yazici)
        TekEtiket(raf, "EKMEK", "12,50", "10002")
    End Sub

    <Fact>
    Public Sub AktarimaYazilamazsaHataSoylenir()
        Dim frm = Listele("UPDATE STKFIYAT SET STKFIYTUTAR=12.5 WHERE STKFIYSTKKOD='10002' AND STKFIYNO=1", 1)
        frm.GridView1.SelectRow(0)
        ' The company database cannot be reached under this name.
        Program.SirketName = "YOK" & sirket
        Ortam.Onay = True
        frm.BarLargeButtonItem1.PerformClick()
        Assert.Equal(2, Ortam.Kutular.Count)
        Assert.DoesNotContain("Başarıyla", Ortam.Kutular(1))
        Assert.Equal(ConnectionState.Closed, Program.baglan.State)
    End Sub

    <Fact>
    Public Sub FiyatTipiSecilmedenListelenmez()
        Dim frm = Listele("UPDATE STKFIYAT SET STKFIYTUTAR=12.5 WHERE STKFIYSTKKOD='10002' AND STKFIYNO=1", 1)
        ' Clearing the type is refused with one message, and the grid keeps the one row listed
        ' before.
        frm.txtAnaFiyTip.EditValue = Nothing
        ' Refused with a message; the list stays as it was.
        Assert.Single(Ortam.Kutular)
        Assert.Equal(1, frm.GridView1.DataRowCount)
    End Sub

    <Fact>
    Public Sub Tip2Caba2021IleKarsilastirilirSecimsizAktarilmaz()
        ' Type 2 is compared with CABA_POS_2021. Lowering 10001's type 2 price there to 28 lists
        ' it with 28 as the old price, against its 30.
        Dim frm = Listele("UPDATE CABA_POS_2021..STKFIYAT SET STKFIYTUTAR=28 WHERE STKFIYSTKKOD='10001' AND STKFIYNO=2", 2)
        Assert.Equal(1, frm.GridView1.DataRowCount)
        Assert.Equal(28D, CDec(frm.GridView1.GetRowCellValue(0, "ESKIFIYAT")))
        ' No row is selected, so the transfer writes nothing to TRNKART and shows a single
        ' message.
        frm.BarLargeButtonItem1.PerformClick()
        Assert.Equal(0, CInt(Oku("select count(*) from " & sirket & "..TRNKART")(0)(0)))
        Assert.Single(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub Tip3BarkodBasinaListelenirKoliEtiketiBirimFiyatli()
        ' 10001 has two barcodes, so the new type 3 price lists as two rows.
        Dim frm = Listele("INSERT INTO STKFIYAT (STKFIYSTKKOD, STKFIYDEPKOD, STKFIYNO, STKFIYITEMNO, STKFIYTUTAR) VALUES ('10001', 'MERKEZ', 3, 1, 180)", 3)
        ' Not in CABA_POS_2021: listed once per barcode, with no old price.
        Assert.Equal(2, frm.GridView1.DataRowCount)
        Assert.True(IsDBNull(frm.GridView1.GetRowCellValue(0, "ESKIFIYAT")))
        ' Picks the barcode with factor 6. Its carton label shows 180,00 and a unit price of 30,00
        ' TRY, since 180 / 6 = 30.
        Dim alti = Enumerable.Range(0, 2).First(Function(i) CDec(frm.GridView1.GetRowCellValue(i, "STKBARKATSAYI")) = 6)
        frm.GridView1.SelectRow(alti)
        Dim yazici As String = Nothing
        Dim koli = Yazdir(Sub() frm.BarLargeButtonItem4.PerformClick(), 1, yazici)
        TekEtiket(koli, "180,00", "30,00 TRY", "Koli Adedi:6")
    End Sub
End Class
