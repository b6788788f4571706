Imports SyvaTo
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>The reports: best sellers, selling below cost, non-sale stock outflow; their export and saved layout.</summary>
Public Class RaporTest
    Implements IDisposable

    Public Sub New()
        Ortam.Hazirla()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>Opens the report as the start does when given its name.</summary>
    Private Function Ac(Of T As Form)() As T
        Dim frm = CType(Baslat.FormAc(GetType(T).Name, New Kopru(Nothing, Path.GetTempFileName())), T)
        frm.Show()
        Ortam.Bekle()
        Return frm
    End Function

    ''' <summary>Picks the sample data's period in the toolbar's date editors.</summary>
    Private Shared Sub Donem(ilk As DevExpress.XtraBars.BarEditItem, son As DevExpress.XtraBars.BarEditItem)
        ilk.EditValue = New Date(2025, 1, 6)
        son.EditValue = New Date(2025, 1, 10)
    End Sub

    ''' <summary>Clicks the report's "Dışa Ver" and lets the dialog it shows write a CSV file; returns the file's lines.</summary>
    Private Shared Function DisaVer(buton As DevExpress.XtraBars.BarItem) As String()
        Dim dosya = Path.GetTempFileName()
        Ortam.AcilincaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                          d.Yaz(dosya, ObredexForms.FrmExport.Bicim.Csv)
                                                          d.Close()
                                                      End Sub)
        buton.PerformClick()
        Return File.ReadAllLines(dosya)
    End Function

    Private Shared Function Satirlar(view As GridView, ParamArray alanlar As String()) As String()
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(i) String.Join("|", alanlar.Select(Function(a) view.GetRowCellDisplayText(i, a)))).ToArray()
    End Function

    <Fact>
    Public Sub CokSatanDonemdeSatilanMiktaraGoreSiralar()
        Dim frm = Ac(Of RprCokSatan)()
        Donem(frm.txtIlkTarih, frm.txtSonTarih)
        frm.BtnRaporla.PerformClick()
        Assert.Equal({"10002|EKMEK|12,00", "10001|SÜT 1L|7,00", "10003|ÇAY 1KG|3,00"}, Satirlar(frm.GridView1, "FATHARSTKKOD", "CINS", "MIKTAR"))
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub CokSatanDisaVerilenDosyaSatirlariTutar()
        Dim frm = Ac(Of RprCokSatan)()
        Donem(frm.txtIlkTarih, frm.txtSonTarih)
        frm.BtnRaporla.PerformClick()
        Assert.Equal({"Ürün Kodu;Ürün cinsi;Miktar;Birim", "10002;EKMEK;12,00;ADET", "10001;SÜT 1L;7,00;ADET", "10003;ÇAY 1KG;3,00;ADET"}, DisaVer(frm.BtnDisaVer))
    End Sub

    <Fact>
    Public Sub MaliyetKarsilastirmaDisaVerilenDosyaSatirlariTutar()
        Dim frm = Ac(Of RprMaliyetKarsilastirma)()
        Donem(frm.txtIlkTarih, frm.txtSonTarih)
        frm.BarButtonItem1.PerformClick()
        Assert.Equal({"10.01.2025;10003;ÇAY 1KG;8.01.2025;2,00;220,00;210,00;10,00"}, DisaVer(frm.BarButtonItem2).Skip(1))
    End Sub

    <Fact>
    Public Sub SatisDisiStokDisaVerilenDosyaSatirlariTutar()
        Dim frm = Ac(Of RprSatisDisiStok)()
        Donem(frm.txtIlkTarih, frm.txtSonTarih)
        frm.BtnRaporla.PerformClick()
        Assert.Equal({"10.01.2025;FİRE;10004;ELMA;2,50;30,00;75,00"}, DisaVer(frm.BtnDisaVer).Skip(1))
    End Sub

    <Fact>
    Public Sub MaliyetKarsilastirmaSonAlisinAltindaSatilaniListeler()
        Dim frm = Ac(Of RprMaliyetKarsilastirma)()
        Donem(frm.txtIlkTarih, frm.txtSonTarih)
        frm.BarButtonItem1.PerformClick()
        Assert.Equal({"10003|220|210|10"}, Enumerable.Range(0, frm.GridView1.DataRowCount).Select(Function(i) frm.GridView1.GetRowCellValue(i, "FATHARSTKKOD").ToString & "|" & CDec(frm.GridView1.GetRowCellValue(i, "SONALISFIY")).ToString("0.##") & "|" & CDec(frm.GridView1.GetRowCellValue(i, "SATISFIY")).ToString("0.##") & "|" & CDec(frm.GridView1.GetRowCellValue(i, "FARK")).ToString("0.##")).ToArray())
        Assert.Equal({"10.01.2025|8.01.2025"}, Satirlar(frm.GridView1, "TARIH", "SONALISTAR"))
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub SatisDisiStokF5IleCikislariListeler()
        Dim frm = Ac(Of RprSatisDisiStok)()
        Donem(frm.txtIlkTarih, frm.txtSonTarih)
        Ortam.Tus(frm, Keys.F5)
        Assert.Equal({"FİRE|10004|ELMA"}, Satirlar(frm.GridView1, "STKFTKOD", "STKHARSTKKOD", "STKHARSTKCINS"))
        Assert.Equal(2.5D, CDec(frm.GridView1.GetRowCellValue(0, "STKHARMIKTAR")))
        Assert.Empty(Ortam.Kutular)
    End Sub
End Class
