Imports SyvaTo

''' <summary>
''' The sales list and returns, on two receipts of the day (tests/Data/Iade.sql): 9001 at 06:05 (SÜT 2 x 32,50 and EKMEK
''' 10,00; card 25, cash 50) and 9002 at 06:40 (ÇAY 210,00; card 120, cash 100 with 10 change).
''' </summary>
Public Class IadeTest
    Implements IDisposable
    ''' <summary>
    ''' Shared across instances, so Iade.sql is loaded at most once per run, though xUnit builds a
    ''' new instance for each test.
    ''' </summary>
    Private Shared yuklendi As Boolean

    Public Sub New()
        Ortam.Hazirla()
        If Not yuklendi Then
            Ortam.BetikCalistir(Program.baglan.ConnectionString, Path.Combine(Ortam.Kok(), "tests", "Data", "Iade.sql"))
            yuklendi = True
            ' The parameters are reloaded after the script, so they reflect the loaded data.
            Baslat.ParametreYukle()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the list and the return screen are closed; a dialog answered through AcilincaYap
        ' has already closed itself.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is FrmFisList OrElse TypeOf x Is FrmIadeFatura).ToList()
            f.Close()
        Next
    End Sub

    Private Shared Function Liste() As FrmFisList
        Dim frm = CType(Baslat.FormAc("FrmFisList", Nothing), FrmFisList)
        frm.Show()
        Ortam.Bekle()
        Return frm
    End Function

    ''' <summary>Double-clicks the list's row of the receipt refno.</summary>
    Private Shared Sub Ac(liste As FrmFisList, refno As Integer)
        ' First throws if refno is not among the list's rows, so a missing receipt fails the test
        ' here.
        liste.GridView1.FocusedRowHandle = Enumerable.Range(0, liste.GridView1.DataRowCount).First(Function(i) CInt(liste.GridView1.GetRowCellValue(i, "FATFISREFNO")) = refno)
        ' Raises the grid's double-click as a user would; the return screen opens from that
        ' handler.
        Ortam.Olay(liste.GridControl1, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>The return screen as the start opens it, with the receipt of today at saat fetched ("Belge Getir").</summary>
    Private Shared Function IadeEkrani(saat As String) As FrmIadeFatura
        Dim frm = CType(Baslat.FormAc("FrmIadeFatura", Nothing), FrmIadeFatura)
        frm.Show()
        frm.txtfistar.EditValue = Today
        ' The receipt is found by today's date and its time typed into txtevrakno1.
        frm.txtevrakno1.Text = saat
        frm.btnshow.PerformClick()
        Return frm
    End Function

    ''' <summary>Returns the selection list's line i with quantity miktar through FrmUrunDegistir.</summary>
    Private Shared Sub SecimdenIade(frm As FrmIadeFatura, i As Integer, miktar As String)
        frm.GridView2.FocusedRowHandle = i
        ' The answer is registered before the double-click, so the dialog is filled in and
        ' confirmed as soon as it opens.
        Ortam.AcilincaYap(Of FrmUrunDegistir)(Sub(d)
                                                    d.txtmiktar.Text = miktar
                                                    d.SimpleButton1.PerformClick()
                                                End Sub)
        Ortam.Olay(frm.GridControl2, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>The return lines as "code=quantity/amount".</summary>
    Private Shared Function Satirlar(frm As FrmIadeFatura) As String()
        ' "0.###" drops trailing zeros: quantity 1 and amount 32,5 give "10001=1/32,50", with the
        ' decimal comma of the test culture.
        Return Enumerable.Range(0, frm.GridView1.DataRowCount).Select(Function(i) frm.GridView1.GetRowCellValue(i, "FATHARSTKKOD").ToString & "=" &
            CDec(frm.GridView1.GetRowCellValue(i, "FATHARMIKTAR")).ToString("0.###") & "/" & CDec(frm.GridView1.GetRowCellValue(i, "FATHARTUTAR")).ToString("0.00")).ToArray()
    End Function

    Private Shared Function Oku(sql As String, ParamArray degerler() As Object) As DataTable
        ' The connection is not opened here; SqlDataAdapter.Fill opens a closed connection and
        ' closes it again.
        Dim cmd As New SqlClient.SqlCommand(sql, New SqlClient.SqlConnection(Program.baglan.ConnectionString))
        For i = 0 To degerler.Length - 1
            ' Values bind in order as @p0, @p1 and so on, matching the names in the SQL.
            cmd.Parameters.AddWithValue("@p" & i, degerler(i))
        Next
        Dim dt As New DataTable
        Call New SqlClient.SqlDataAdapter(cmd).Fill(dt)
        Return dt
    End Function

    <Fact>
    Public Sub FisListesiGununSatislariniNakitVeKartParcalariylaListeler()
        Dim frm = Liste()
        Dim dt = CType(frm.GridControl1.DataSource, DataTable)
        Dim satirlar = dt.Select("FATFISREFNO IN (9001, 9002)", "FATFISREFNO").Select(Function(r) $"{r("FATFISSAAT")} {r("FATFISTIPI2")} {r("FATFISGENTOPLAM"):0.00} nakit {r("NAKIT"):0.00} kart {r("BANKA"):0.00} üstü {r("PARAUSTU"):0.00}")
        ' 9002 lists cash as 90,00: 100 paid less 10 change, and 90 + 120 on card is the 210,00
        ' total. 9001 is 2 × 32,50 + 10,00 = 75,00, paid 50 + 25.
        Assert.Equal({"06:05 Fiş 75,00 nakit 50,00 kart 25,00 üstü 0,00", "06:40 Fiş 210,00 nakit 90,00 kart 120,00 üstü 10,00"}, satirlar)
    End Sub

    <Fact>
    Public Sub ListedeCiftTiklananSatisIadeEkranindaAcilir()
        Dim gorulen = ""
        Ortam.AcilincaYap(Of FrmIadeFatura)(Sub(d)
                                                  ' Read while the screen opens from the list, then
                                                  ' closed; the Assert below checks it on the detail
                                                  ' tab with both lines, both payments and the 75,00
                                                  ' total.
                                                  gorulen = $"{d.XtraTabControl1.SelectedTabPage.Name} geri {d.btngeri.Enabled} {d.txtevrakno1.Text} {d.txtbaslik.Text} {d.GridView2.DataRowCount} satır {d.GridView3.DataRowCount} ödeme {CDec(d.txtGenelTop.EditValue):0.00} {d.SimpleButton12.Enabled}"
                                                  d.Close()
                                              End Sub)
        Ac(Liste(), 9001)
        Assert.Equal("tabdetay geri True 06:05 PERAKENDE MÜŞTERİ 2 satır 2 ödeme 75,00 True", gorulen)
    End Sub

    <Fact>
    Public Sub SatisTarihVeSaatiyleBulunur()
        Dim frm = IadeEkrani("06:40")
        Assert.Equal("tabdetay", frm.XtraTabControl1.SelectedTabPage.Name)
        Assert.Equal({"ÇAY 1KG"}, Enumerable.Range(0, frm.GridView2.DataRowCount).Select(Function(i) frm.GridView2.GetRowCellValue(i, "FATHARSTKCINS").ToString))
        Assert.Equal(210D, CDec(frm.txtGenelTop.EditValue))
        ' The receipt at 06:40 is found as ref 9002, with its single line and 210,00 total.
        Assert.Equal("9002", frm.txtRefNo.Text)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub GeriIadeSatirlariniVeBelgeyiBirakir()
        Dim frm = IadeEkrani("06:40")
        SecimdenIade(frm, 0, "1")
        ' btngeri returns to the info tab and drops the return lines; the total goes to 0 and
        ' Kaydet is disabled.
        frm.btngeri.PerformClick()
        Assert.Equal("tabinfo", frm.XtraTabControl1.SelectedTabPage.Name)
        Assert.Empty(Satirlar(frm))
        Assert.Equal(0D, CDec(frm.txtGenelTop2.EditValue))
        Assert.False(frm.SimpleButton12.Enabled)
    End Sub

    <Fact>
    Public Sub IadeSatirlariBarkodlaVeSecimListesindenKurulur()
        Dim frm = IadeEkrani("06:05")
        ' The keypad and "Giriş": the sold quantity (2) is offered, 1 is returned.
        frm.txtbarkod.Text = "869000000001"
        frm.SimpleButton8.PerformClick()
        frm.SimpleButton15.PerformClick()
        ' The sold quantity 2 is offered; txtTutar holds the line's 65,00, so half of it gives the
        ' unit 32,50.
        Assert.Equal("SÜT 1L 2 32,50", $"{frm.txtStkCins.Text} {CDec(frm.txtMiktar.EditValue):0.###} {CDec(frm.txtTutar.EditValue) / 2:0.00}")
        frm.txtMiktar.EditValue = 1D
        frm.btnEkle.PerformClick()
        ' The selection list: EKMEK through FrmUrunDegistir's return mode.
        SecimdenIade(frm, 1, "1")
        Assert.Equal({"10001=1/32,50", "10002=1/10,00"}, Satirlar(frm))
        ' 32,50 + 10,00 = 42,50 over the two return lines.
        Assert.Equal(42.5D, CDec(frm.txtGenelTop2.EditValue))
        ' btnEkle is disabled again once the line has been added.
        Assert.False(frm.btnEkle.Enabled)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub YazilanMiktarSatilaniAsmaz()
        Dim frm = IadeEkrani("06:05")
        frm.txtbarkod.Text = "8690000000012"
        frm.SimpleButton15.PerformClick()
        ' 5 typed over the sold 2.
        frm.txtMiktar.SelectAll()
        ' SelectAll then SelectedText replaces the text as typing would; the 5 is cut to the 2
        ' sold, giving 2 × 32,50 = 65,00.
        frm.txtMiktar.SelectedText = "5"
        frm.btnEkle.PerformClick()
        Assert.Equal({"10001=2/65,00"}, Satirlar(frm))
    End Sub

    <Fact>
    Public Sub KaydetSatirinTutarindaIadeBelgesiYazar()
        Dim frm = IadeEkrani("06:05")
        ' The invoice counter is read before saving; the document number becomes "A" plus it in
        ' six digits, for example 42 as A000042.
        Dim fatno = CInt(Oku("SELECT TANFATNO FROM TANIM WHERE TANKULKOD='001'")(0)(0))
        SecimdenIade(frm, 0, "1")
        frm.txtneden.Text = "Bozuk"
        frm.txtGiderNo.Text = "GP-7"
        frm.SimpleButton12.PerformClick()
        ' The saved return's ref number appears in txtIadeRefNo.
        Dim refno = CInt(frm.txtIadeRefNo.Text)
        Dim fis = Oku("SELECT * FROM FATFIS WHERE FATFISREFNO=@p0", refno)(0)
        ' EVRAKNO3 keeps 9001, the sale being returned; the reason and the expense number typed
        ' above are stored too.
        Assert.Equal($"{Program.ParamIadeFatFisTip} 1 1 PERAKENDE 32,50 A{fatno:000000} GP-7 9001 Bozuk",
                     $"{fis("FATFISTIPI")} {fis("FATFISGCFLAG")} {fis("FATFISIADEFLAG")} {fis("FATFISCARKOD")} {fis("FATFISGENTOPLAM"):0.00} {fis("FATFISEVRAKNO1")} {fis("FATFISEVRAKNO2")} {fis("FATFISEVRAKNO3")} {fis("FATFISACIKLAMA1")}")
        Assert.Equal({$"{Program.ParamIadeFatFisTip} 1 10001 1 32,50"}, Oku("SELECT * FROM FATHAR WHERE FATHARREFNO=@p0", refno).AsEnumerable().Select(Function(r) $"{r("FATHARTIPI")} {r("FATHARIADE")} {r("FATHARSTKKOD")} {r("FATHARMIKTAR"):0.###} {r("FATHARTUTAR"):0.00}"))
        Assert.Equal({"1 32,50 PERAKENDE"}, Oku("SELECT * FROM FATFISTOPLAM WHERE FTREFNO=@p0", refno).AsEnumerable().Select(Function(r) $"{r("FTISLTIP")} {r("FTTUTAR"):0.00} {r("FTISLKOD")}"))
        ' One save advances both the invoice counter and the next ref number by one.
        Assert.Equal(fatno + 1, CInt(Oku("SELECT TANFATNO FROM TANIM WHERE TANKULKOD='001'")(0)(0)))
        Assert.Equal(refno + 1, Program.ParamFatFisRefNo)
        Assert.Empty(Satirlar(frm))
        ' After the save, the lines are cleared and printing (SimpleButton16) is enabled.
        Assert.True(frm.SimpleButton16.Enabled)
    End Sub

    <Fact>
    Public Sub YazdirIadeFaturasiniPdfYazicisinaGonderir()
        Dim frm = IadeEkrani("06:40")
        SecimdenIade(frm, 0, "1")
        frm.SimpleButton12.PerformClick()
        ' PDFs already present are recorded, so only new files are searched below.
        Dim onceki = Ortam.Pdfler()
        frm.SimpleButton16.PerformClick()
        Dim aranan = "Ref No: " & frm.txtIadeRefNo.Text
        Dim metin = ""
        Dim son = Now.AddSeconds(30)
        ' Polls every 500 ms for up to 30 s until a new PDF holds both the title and this return's
        ' ref number.
        While Now < son AndAlso Not (metin.Contains("İADE FATURASI") AndAlso metin.Contains(aranan))
            Ortam.Bekle(500)
            For Each pdf In Ortam.Pdfler().Except(onceki)
                Dim cikti = Ortam.PdfMetni(pdf)
                If cikti.Contains(aranan) Then metin = cikti
            Next
        End While
        Assert.Contains("İADE FATURASI", metin)
        Assert.Contains("ÇAY 1KG", metin)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub IadeFisTipiTanimsizsaSoylerVeKapanir()
        Dim frm = Liste()
        ' The return type is cleared after the list has opened and before the double-click, so the
        ' check runs as the return screen opens.
        Program.ParamIadeFatFisTip = 0
        Ac(frm, 9001)
        Ortam.Bekle(700)
        Assert.Contains(Ortam.Kutular, Function(k) k.StartsWith("İade Fiş Tipi Tanımlanmamış"))
        ' No return screen is left open after the message.
        Assert.Empty(Application.OpenForms.OfType(Of FrmIadeFatura))
    End Sub

    <Fact>
    Public Sub SatistaOlmayanUrunVeSifirMiktarEklenmez()
        Dim frm = IadeEkrani("06:05")
        frm.txtbarkod.Text = "8690000000043"
        Ortam.Tus(frm.txtbarkod, Keys.Enter)
        ' A barcode that was not in the sale leaves btnEkle disabled.
        Assert.False(frm.btnEkle.Enabled)
        ' EKMEK was sold by its stock code.
        frm.txtbarkod.Text = "10002"
        Ortam.Tus(frm.txtbarkod, Keys.Enter)
        frm.txtMiktar.EditValue = 0D
        frm.btnEkle.PerformClick()
        Assert.Empty(Satirlar(frm))
        ' The stock code 10002 is accepted, but the zero quantity is refused; two messages in all
        ' are shown and no line is added.
        Assert.Equal(2, Ortam.Kutular.Count)
    End Sub

    <Fact>
    Public Sub SatirsizIadeKaydedilmez()
        Dim frm = IadeEkrani("06:05")
        ' The next ref number is read before the click; with no lines, nothing may be saved under
        ' it.
        Dim refno = Program.ParamFatFisRefNo
        frm.SimpleButton12.PerformClick()
        Assert.Single(Ortam.Kutular)
        Assert.Equal("", frm.txtIadeRefNo.Text)
        Assert.Equal(0, Oku("SELECT * FROM FATFIS WHERE FATFISREFNO=@p0", refno).Rows.Count)
    End Sub

    <Fact>
    Public Sub IadeSatirlariArasindaGezinilirVeSilinenToplamdanDuser()
        Dim frm = IadeEkrani("06:05")
        SecimdenIade(frm, 0, "2")
        SecimdenIade(frm, 1, "1")
        frm.GridView1.FocusedRowHandle = 0
        ' On the first row, up is disabled; on the last, down.
        Assert.False(frm.btnyukari.Enabled)
        frm.btnasagi.PerformClick()
        Assert.Equal(1, frm.GridView1.FocusedRowHandle)
        Assert.False(frm.btnasagi.Enabled)
        frm.btnyukari.PerformClick()
        frm.btnsil.PerformClick()
        Assert.Equal({"10002=1/10,00"}, Satirlar(frm))
        ' Deleting SÜT's 65,00 leaves EKMEK's 10,00 as the total.
        Assert.Equal(10D, CDec(frm.txtGenelTop2.EditValue))
    End Sub
End Class
