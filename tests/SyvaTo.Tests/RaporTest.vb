Imports SyvaTo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>The reports: best sellers, selling below cost, non-sale stock outflow; their export and saved layout.</summary>
Public Class RaporTest
    Implements IDisposable

    Public Sub New()
        Ortam.Hazirla()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every open form is closed, not only reports, and ToList copies the collection before
        ' closing.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>Opens the report as the start does when given its name.</summary>
    Private Shared Function Ac(Of T As Form)() As T
        ' Bekle lets the report finish loading before its toolbar is searched.
        Dim frm = CType(Baslat.FormAc(GetType(T).Name, New Kopru(Nothing, Path.GetTempFileName())), T)
        frm.Show()
        Ortam.Bekle()
        Return frm
    End Function

    ''' <summary>Opens the report, picks the period (the sample data's by default) in the toolbar's two date editors and runs it.</summary>
    Private Shared Function Raporla(Of T As Form)(calistir As Action(Of T), Optional ilk As Date? = #1/6/2025#, Optional son As Date? = #1/10/2025#) As T
        Dim frm = Ac(Of T)()
        ' Searches the whole control tree for the dock control, takes its single ToolStrip and,
        ' from each control host, its single DateEdit: index 0 is the start and index 1 the end.
        ' Single throws if either count differs.
        Dim editorler = frm.Controls.Find("StandaloneBarDockControl1", True)(0).Controls.OfType(Of ToolStrip)().Single().Items.OfType(Of ToolStripControlHost)().Select(Function(h) h.Control.Controls.OfType(Of DevExpress.XtraEditors.DateEdit)().Single()).ToArray()
        ' A Nothing date leaves the editor empty. An empty start makes best sellers count from the
        ' beginning, and an empty end makes the cost report warn without querying.
        editorler(0).EditValue = ilk
        editorler(1).EditValue = son
        calistir(frm)
        Return frm
    End Function

    ''' <summary>Clicks the report's "Dışa Ver" and lets the dialog it shows write a CSV file; returns the file's lines.</summary>
    Private Shared Function DisaVer(buton As BarItem) As String()
        Dim dosya = Path.GetTempFileName()
        ' Registered before the click because the export dialog may be modal; Yaz writes the file
        ' before the dialog closes, so it is complete once the click returns.
        Ortam.AcilincaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                          d.Yaz(dosya, ObredexForms.FrmExport.Bicim.Csv)
                                                          d.Close()
                                                      End Sub)
        buton.PerformClick()
        Return File.ReadAllLines(dosya)
    End Function

    Private Shared Function Satirlar(view As GridView, ParamArray alanlar As String()) As String()
        ' Display text gives the values as formatted on screen, for example "12,00" or
        ' "10.01.2025", joined with "|".
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(i) String.Join("|", alanlar.Select(Function(a) view.GetRowCellDisplayText(i, a)))).ToArray()
    End Function

    <Fact>
    Public Sub CokSatanDonemdeSatilanMiktaraGoreSiralar()
        Dim frm = Raporla(Of RprCokSatan)(Sub(f) f.BtnRaporla.PerformClick())
        ' Rows are ordered by quantity sold, descending: 12, 7, 3.
        Assert.Equal({"10002|EKMEK|12,00", "10001|SÜT 1L|7,00", "10003|ÇAY 1KG|3,00"}, Satirlar(frm.GridView1, "FATHARSTKKOD", "CINS", "MIKTAR"))
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub MaliyetKarsilastirmaSonAlisinAltindaSatilaniListeler()
        Dim frm = Raporla(Of RprMaliyetKarsilastirma)(Sub(f) f.BarButtonItem1.PerformClick())
        ' Only item 10003 sold below its last purchase: 220,00 − 210,00 gives the difference of
        ' 10,00.
        Assert.Equal({"10.01.2025|10003|8.01.2025|220,00|210,00|10,00"}, Satirlar(frm.GridView1, "TARIH", "FATHARSTKKOD", "SONALISTAR", "SONALISFIY", "SATISFIY", "FARK"))
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub SatisDisiStokF5IleCikislariListeler()
        ' F5 is raised through the form's OnKeyDown instead of clicking the run button.
        Dim frm = Raporla(Of RprSatisDisiStok)(Sub(f) Ortam.Tus(f, Keys.F5))
        Assert.Equal({"FİRE|10004|ELMA|2,50"}, Satirlar(frm.GridView1, "STKFTKOD", "STKHARSTKKOD", "STKHARSTKCINS", "STKHARMIKTAR"))
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub SatisDisiStokAltMiktarListelenenleriToplar()
        For Each miktar In {"1.75", "1", "2.5"}
            ' The three rows on 3 Feb 2025 carry quantities 1.75, 1 and 2.5; the dotted literals
            ' go straight into the SQL as numbers.
            Ortam.Sorgu("INSERT INTO STKHAR (STKHARTAR, STKHARREFNO, STKHARTIPI, STKHARGCFLAG, STKHARKAYNAK, STKHARSTKKOD, STKHARSTKCINS, STKHARSTKBRM, STKHARMIKTAR, STKHARFIYAT, STKHARTUTAR, STKHAROZELFIS, STKHARDEPO) VALUES ('20250203', 90103, 12, 2, 1, '10004', 'ELMA', 'KG', " & miktar & ", 30, 0, 0, 0)")
        Next
        Dim frm = Raporla(Of RprSatisDisiStok)(Sub(f) f.BtnRaporla.PerformClick(), #2/3/2025#, #2/3/2025#)
        ' The footer labels sit beside the on-screen table, and 1.75 + 1 + 2.5 gives "Miktar:
        ' 5,25".
        Dim alt = EkranTablosu(frm.GridControl1).Parent.Controls.OfType(Of Label)().Select(Function(l) l.Text).Where(Function(t) t.Contains("Miktar: "))
        Assert.Contains("Miktar: 5,25", alt.Single())
    End Sub

    <Fact>
    Public Sub CokSatanBosIlkTarihBastanSayar()
        Dim frm = Raporla(Of RprCokSatan)(Sub(f) f.BtnRaporla.PerformClick(), Nothing, #1/8/2025#)
        ' Counting from the beginning up to 8 Jan gives 12, 3 and 1, against 12, 7 and 3 for the
        ' full period.
        Assert.Equal({"10002|12,00", "10001|3,00", "10003|1,00"}, Satirlar(frm.GridView1, "FATHARSTKKOD", "MIKTAR"))
    End Sub

    <Fact>
    Public Sub MaliyetKarsilastirmaTarihsizUyarirVeSorgulamaz()
        Dim frm = Raporla(Of RprMaliyetKarsilastirma)(Sub(f) f.BarButtonItem1.PerformClick(), #1/6/2025#, Nothing)
        Assert.Single(Ortam.Kutular)
        Assert.Null(frm.GridControl1.DataSource)
    End Sub

    <Fact>
    Public Sub CokSatanDisaVerilenDosyaSatirlariTutar()
        Dim frm = Raporla(Of RprCokSatan)(Sub(f) f.BtnRaporla.PerformClick())
        ' The file starts with a header line and adds a unit column not compared in the grid;
        ' fields are separated by ";".
        Assert.Equal({"Ürün Kodu;Ürün cinsi;Miktar;Birim", "10002;EKMEK;12,00;ADET", "10001;SÜT 1L;7,00;ADET", "10003;ÇAY 1KG;3,00;ADET"}, DisaVer(frm.BtnDisaVer))
    End Sub

    <Fact>
    Public Sub MaliyetKarsilastirmaDisaVerilenDosyaSatirlariTutar()
        Dim frm = Raporla(Of RprMaliyetKarsilastirma)(Sub(f) f.BarButtonItem1.PerformClick())
        Assert.Equal({"10.01.2025;10003;ÇAY 1KG;8.01.2025;2,00;220,00;210,00;10,00"}, DisaVer(frm.BarButtonItem2).Skip(1))
    End Sub

    <Fact>
    Public Sub SatisDisiStokDisaVerilenDosyaSatirlariTutar()
        Dim frm = Raporla(Of RprSatisDisiStok)(Sub(f) f.BtnRaporla.PerformClick())
        Assert.Equal({"10.01.2025;FİRE;10004;ELMA;2,50;30,00;75,00"}, DisaVer(frm.BtnDisaVer).Skip(1))
    End Sub

    ''' <summary>The table on the screen that shows the grid's view.</summary>
    Private Shared Function EkranTablosu(ctl As Control) As DataGridView
        ' A depth-first search of the control tree; it returns Nothing when no DataGridView is
        ' found.
        If TypeOf ctl Is DataGridView Then Return ctl
        Return ctl.Controls.Cast(Of Control)().Select(Function(c) EkranTablosu(c)).FirstOrDefault(Function(t) t IsNot Nothing)
    End Function

    <Fact>
    Public Sub TasinanKolonRaporTekrarAcilincaYerindedir()
        Dim ilk = Raporla(Of RprSatisDisiStok)(Sub(f) f.BtnRaporla.PerformClick())
        ' The user drags the "Ürün Cinsi" header onto the first header and lets go of the mouse.
        Dim tablo = EkranTablosu(ilk.GridControl1)
        ' Column index with row −1 gives the header cell's rectangle.
        Dim baslik = Function(metin As String) tablo.GetCellDisplayRectangle(tablo.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.HeaderText = metin).Index, -1, True)
        Dim tut = baslik("Ürün Cinsi")
        Dim birak = baslik("Tarih")
        ' Pressing 20 px into the "Ürün Cinsi" header and releasing inside the "Tarih" header
        ' moves that column to the front.
        Ortam.Olay(tablo, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, tut.X + 20, tut.Y + 5, 0))
        Ortam.Olay(tablo, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, birak.X + 20, birak.Y + 5, 0))
        ' Closing the first report must keep the moved column, so the reopened one shows it first,
        ' both in the grid's VisibleIndex and in the screen table's display order.
        ilk.Close()
        Dim ikinci = Ac(Of RprSatisDisiStok)()
        Assert.Equal(0, ikinci.GridColumn2.VisibleIndex)
        Assert.Equal("Ürün Cinsi", EkranTablosu(ikinci.GridControl1).Columns.Cast(Of DataGridViewColumn)().OrderBy(Function(c) c.DisplayIndex).First().HeaderText)
    End Sub
End Class
