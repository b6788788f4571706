Imports SyvaTo

''' <summary>The cash desk: money in, money out and transfers from the sale screen, and the day's list.</summary>
Public Class KasaTest
    Implements IDisposable
    Private ReadOnly satis As FrmHizliSatis

    Public Sub New()
        Ortam.Hazirla()
        Dim cmd As New SqlClient.SqlCommand("DELETE FROM KASAHAR", Program.baglan)
        Program.baglan.Open()
        cmd.ExecuteNonQuery()
        Program.baglan.Close()
        satis = New FrmHizliSatis(New Kopru(Nothing, Path.GetTempFileName()))
        satis.yenifis()
        satis.Show()
        Ortam.Bekle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ortam.Onay = True
        For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) TypeOf x Is FrmKasaHar OrElse TypeOf x Is FrmKasaHarList OrElse TypeOf x Is FrmHizliSatis).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>Saves with every question answered OK and gives the boxes the save raised.</summary>
    Private Function Kaydet(k As FrmKasaHar) As String()
        Ortam.Onay = True
        Dim once = Ortam.Kutular.Count
        k.SimpleButton4.PerformClick()
        Ortam.Onay = False
        Return Ortam.Kutular.Skip(once).ToArray()
    End Function

    ''' <summary>Runs yap on the cash form that the sale screen's button opens, then closes it.</summary>
    Private Sub Islem(buton As DevExpress.XtraEditors.SimpleButton, yap As Action(Of FrmKasaHar))
        Ortam.AcilincaYap(Of FrmKasaHar)(Sub(k)
                                             yap(k)
                                             k.Close()
                                         End Sub)
        buton.PerformClick()
    End Sub

    ''' <summary>The day's list of the default register: type, counter, in, out.</summary>
    Private Function Liste() As String()
        Dim l As New FrmKasaHarList
        l.Show()
        Dim v = l.GridView1
        Dim satirlar = Enumerable.Range(0, v.DataRowCount).Select(Function(i) String.Join(" ", v.GetRowCellValue(i, "KASHARISLTIP"), v.GetRowCellValue(i, "KASHARKASKOD").ToString.Trim, v.GetRowCellValue(i, "KASHARKARKOD").ToString.Trim, CDec(v.GetRowCellValue(i, "KASHARBORC")).ToString("0.00"), CDec(v.GetRowCellValue(i, "KASHARALACAK")).ToString("0.00"))).ToArray()
        l.Close()
        Return satirlar
    End Function

    Private Function Tahsilat150() As String()
        Dim kutular As String() = Nothing
        Islem(satis.SimpleButton17, Sub(k)
                                        k.txtkarsikod.Text = "120 01 001"
                                        Ortam.Tus(k.txtkarsikod, Keys.Enter)
                                        k.txttutar.Text = "150,00"
                                        kutular = Kaydet(k)
                                    End Sub)
        Return kutular
    End Function

    <Fact>
    Public Sub TahsilatCaridenKaydedilirVeListedeGorunur()
        Dim kutular = Tahsilat150()
        Assert.Equal(2, kutular.Length)
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı", kutular(1))
        Assert.Equal({"1 MARKET 120 01 001 150,00 0,00"}, Liste())
    End Sub

    <Fact>
    Public Sub OdemeCariListesindenSecilipKaydedilir()
        Dim kutular As String() = Nothing
        Ortam.AcilincaYap(Of FrmCarList)(Sub(c)
                                             c.txtara.Text = "perakende"
                                             Ortam.Olay(c.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                         End Sub)
        Islem(satis.SimpleButton20, Sub(k)
                                        k.txtkarsikod.Controls.OfType(Of Button).First.PerformClick()
                                        k.txttutar.Text = "40"
                                        kutular = Kaydet(k)
                                    End Sub)
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı", kutular.Last)
        Assert.Equal({"2 MARKET PERAKENDE 0,00 40,00"}, Liste())
    End Sub

    <Fact>
    Public Sub TransferKasaListesindenSecilenKasayaKaydedilir()
        Dim kutular As String() = Nothing
        Ortam.AcilincaYap(Of FrmKasaList)(Sub(c)
                                              c.txtara.Text = "yedek"
                                              Ortam.Tus(c.GridControl1, Keys.Enter)
                                          End Sub)
        Islem(satis.SimpleButton16, Sub(k)
                                        k.txtkarsikod.Controls.OfType(Of Button).First.PerformClick()
                                        k.txttutar.Text = "25"
                                        kutular = Kaydet(k)
                                    End Sub)
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı", kutular.Last)
        Assert.Equal({"3 MARKET YEDEK 0,00 25,00"}, Liste())
    End Sub

    <Fact>
    Public Sub ListedenAcilanHareketDegisinceTekHareketKalir()
        Tahsilat150()
        Dim l As New FrmKasaHarList
        l.Show()
        Dim kutular As String() = Nothing
        Ortam.AcilincaYap(Of FrmKasaHar)(Sub(k)
                                             k.txttutar.Text = "175"
                                             kutular = Kaydet(k)
                                             k.Close()
                                         End Sub)
        l.GridView1.FocusedRowHandle = 0
        Ortam.Olay(l.GridControl1, "OnDoubleClick", EventArgs.Empty)
        l.Close()
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı", kutular.Last)
        Assert.Equal({"1 MARKET 120 01 001 175,00 0,00"}, Liste())
    End Sub

    <Fact>
    Public Sub TutarsizVeKarsiKasasizKayitReddedilir()
        Dim kutular As New List(Of String)
        Islem(satis.SimpleButton17, Sub(k)
                                        k.txtkarsikod.Text = "120 01 001"
                                        Ortam.Tus(k.txtkarsikod, Keys.Enter)
                                        kutular.AddRange(Kaydet(k))
                                        Ortam.Onay = True
                                    End Sub)
        Islem(satis.SimpleButton16, Sub(k)
                                        k.txttutar.Text = "25"
                                        kutular.AddRange(Kaydet(k))
                                        Ortam.Onay = True
                                    End Sub)
        Assert.Equal(2, kutular.Count)
        Assert.Contains("Lütfen Tutar Girişi Yapınız ...", kutular(0))
        Assert.Contains("Lütfen Karşı Kasa Hesabını Giriniz ...", kutular(1))
        Assert.Empty(Liste())
    End Sub
End Class
