Imports SyvaTo

''' <summary>The cash desk: money in, money out and transfers from the sale screen, and the day's list.</summary>
Public Class KasaTest
    Implements IDisposable
    Private ReadOnly satis As FrmHizliSatis

    Public Sub New()
        Ortam.Hazirla()
        ' xUnit builds a new instance for each test, so emptying KASAHAR here lets every test
        ' compare the day's whole list as an exact array. Hazirla creates the catalog only on the
        ' first run, then reloads parameters, clears Kutular, resets Onay and starts the timer
        ' that answers message boxes.
        Sql("DELETE FROM KASAHAR")
        ' The sale screen gets a bridge on a fresh temporary file and a new receipt before it is
        ' shown, the same order SatisEkrani uses.
        satis = New FrmHizliSatis(New Kopru(Nothing, Path.GetTempFileName()))
        satis.yenifis()
        satis.Show()
        ' Pumps events for 200 ms so the shown form has finished loading before a test clicks its
        ' buttons.
        Ortam.Bekle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' With Onay set, the Bekci timer answers any question a closing form raises with OK
        ' instead of closing the box, so the forms really close.
        Ortam.Onay = True
        ' ToList copies OpenForms first, because closing a form removes it from the collection
        ' being enumerated; forms of other types are left open.
        For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) TypeOf x Is FrmKasaHar OrElse TypeOf x Is FrmKasaHarList OrElse TypeOf x Is FrmHizliSatis).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Used both for reads and for DELETE, UPDATE and INSERT statements; those return an empty
    ''' table that callers ignore.
    ''' </summary>
    Private Shared Function Sql(komut As String) As DataTable
        Dim dt As New DataTable
        Dim sadp As New SqlClient.SqlDataAdapter(komut, Program.baglan)
        sadp.Fill(dt)
        Return dt
    End Function

    ''' <summary>Saves with every question answered OK and gives the boxes the save raised.</summary>
    Private Function Kaydet(k As FrmKasaHar) As String()
        ' Boxes shown during the click are modal, so the Bekci timer answers them inside their own
        ' message loop and PerformClick returns only after they are gone. Counting Kutular first
        ' means only this save's boxes come back. For example, with 1 box already recorded and 2
        ' raised by the save, Skip(1) returns those 2.
        Ortam.Onay = True
        Dim once = Ortam.Kutular.Count
        k.SimpleButton4.PerformClick()
        Ortam.Onay = False
        Return Ortam.Kutular.Skip(once).ToArray()
    End Function

    ''' <summary>Runs yap on the cash form that opens, then closes it (dropping what is unsaved).</summary>
    Private Sub Islem(ac As Action, yap As Action(Of FrmKasaHar))
        ' The watcher is registered before ac runs, because ac may show the cash form modally and
        ' not return until it closes. The timer tick inside that loop runs yap, then sets Onay so
        ' an unsaved-changes question is answered and Close really closes the form.
        Ortam.AcilincaYap(Of FrmKasaHar)(Sub(k)
                                             yap(k)
                                             Ortam.Onay = True
                                             k.Close()
                                         End Sub)
        ac()
        Ortam.Onay = False
    End Sub

    ''' <summary>The list of the default register for a day, opened as the start opens it by name: type, counter, in, out, transferred.</summary>
    Private Function Liste(Optional tarih As Date = Nothing, Optional yap As Action(Of FrmKasaHarList) = Nothing) As String()
        ' A Nothing date compares equal to the default Date, so the list keeps its own day.
        ' GecmisGunHareketiDegistirilemez shows that this is today: a row for yesterday is absent
        ' from Liste() but present in Liste(dun).
        Dim l = CType(Baslat.FormAc("FrmKasaHarList", Nothing), FrmKasaHarList)
        l.Show()
        If tarih <> Nothing Then
            l.txttarih.EditValue = tarih
            l.SimpleButton1.PerformClick()
        End If
        Dim v = l.GridView1
        ' Each grid row becomes "type counter in out transferred", for example "1 120 01 001
        ' 150,00 0,00 False". The counter is trimmed. The amounts use the current culture, which
        ' the expected strings assume has a decimal comma.
        Dim satirlar = Enumerable.Range(0, v.DataRowCount).Select(Function(i) String.Join(" ", v.GetRowCellValue(i, "KASHARISLTIP"), v.GetRowCellValue(i, "KASHARKARKOD").ToString.Trim, CDec(v.GetRowCellValue(i, "KASHARBORC")).ToString("0.00"), CDec(v.GetRowCellValue(i, "KASHARALACAK")).ToString("0.00"), v.GetRowCellValue(i, "AKTARIM"))).ToArray()
        ' yap runs while the list is still open, which is how Degistir opens a movement from it.
        If yap IsNot Nothing Then yap(l)
        l.Close()
        Return satirlar
    End Function

    ''' <summary>Opens the first movement of the day's list, gives it a new amount and saves.</summary>
    Private Function Degistir(tutar As String, Optional tarih As Date = Nothing) As String()
        Dim kutular As String() = Nothing
        Liste(tarih, Sub(l) Islem(Sub()
                                      ' Focusing row 0 first makes the double-click, raised
                                      ' through its protected OnDoubleClick, act on the day's
                                      ' first movement.
                                      l.GridView1.FocusedRowHandle = 0
                                      Ortam.Olay(l.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                  End Sub,
                                  Sub(k)
                                      k.txttutar.Text = tutar
                                      kutular = Kaydet(k)
                                  End Sub))
        Return kutular
    End Function

    ''' <summary>Opens the cash form by the sale screen's button, types the counter code (Enter) and the amount, saves;
    ''' gor then reads the form.</summary>
    Private Function Yaz(buton As DevExpress.XtraEditors.SimpleButton, karsikod As String, tutar As String, Optional gor As Action(Of FrmKasaHar) = Nothing) As String()
        Dim kutular As String() = Nothing
        Islem(AddressOf buton.PerformClick, Sub(k)
                                                k.txtkarsikod.Text = karsikod
                                                ' Enter makes the form look the typed code up. For
                                                ' an unknown code such as "999", the customer list
                                                ' opens searching that text with no rows.
                                                Ortam.Tus(k.txtkarsikod, Keys.Enter)
                                                k.txttutar.Text = tutar
                                                kutular = Kaydet(k)
                                                ' gor runs after the save while the form is still
                                                ' open, so it can read fields the save filled, such
                                                ' as txtid.
                                                gor?.Invoke(k)
                                            End Sub)
        Return kutular
    End Function

    ''' <summary>A money-in of 150,00 from the sample customer.</summary>
    Private Function Tahsilat150(Optional gor As Action(Of FrmKasaHar) = Nothing) As String()
        Return Yaz(satis.SimpleButton17, "120 01 001", "150,00", gor)
    End Function

    ''' <summary>Picks the counter in the list T that the counter field's button opens, then saves the amount.</summary>
    Private Function ListedenSecipKaydet(Of T As Form)(buton As DevExpress.XtraEditors.SimpleButton, sec As Action(Of T), tutar As String) As String()
        Dim kutular As String() = Nothing
        ' Two watchers poll at once: Islem's for the cash form and this one for list T, which the
        ' counter field's button opens. Each stops once its form is visible.
        Ortam.AcilincaYap(sec)
        Islem(AddressOf buton.PerformClick, Sub(k)
                                                ' The first Button inside txtkarsikod is the field's
                                                ' lookup button.
                                                k.txtkarsikod.Controls.OfType(Of Button).First.PerformClick()
                                                k.txttutar.Text = tutar
                                                kutular = Kaydet(k)
                                            End Sub)
        Return kutular
    End Function

    <Fact>
    Public Sub TahsilatCaridenKaydedilirVeListedeGorunur()
        Dim id = ""
        ' The id is read through gor before Islem closes the form.
        Dim kutular = Tahsilat150(Sub(k) id = k.txtid.Text)
        ' Two boxes are raised; the second carries the success text.
        Assert.Equal(2, kutular.Length)
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı", kutular(1))
        Assert.Equal({"1 120 01 001 150,00 0,00 False"}, Liste())
        ' The form shows the number SCOPE_IDENTITY() gave; the row carries the register, source and branch.
        Dim r = Sql("SELECT * FROM KASAHAR").Rows(0)
        Assert.Equal(r("KASHARREFNO").ToString, id)
        ' Values are trimmed before comparison. The register fields come from the parameters
        ' Hazirla loaded.
        Assert.Equal({"MARKET", "MARKET KASA", "ÖRNEK GIDA LTD. ŞTİ.", "1", "38", "MERKEZ", "001"}, {"KASHARKASKOD", "KASHARKASADI", "KASHARKARADI", "KASHARGCFLAG", "KASHARKAYNAK", "KASHARSUBE", "KASHAREKLEYEN"}.Select(Function(c) r(c).ToString.Trim).ToArray())
    End Sub

    <Fact>
    Public Sub OdemeCariListesindenSecilipKaydedilir()
        ' The payment's counter is chosen by searching "perakende" and double-clicking the
        ' customer list; the save's last box must be the success text.
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı", ListedenSecipKaydet(Of FrmCarList)(satis.SimpleButton20, Sub(c)
                                                                                                                 c.txtara.Text = "perakende"
                                                                                                                 Ortam.Olay(c.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                                                                                             End Sub, "40").Last)
        ' A payment lists as type 2 with its amount in the out column.
        Assert.Equal({"2 PERAKENDE 0,00 40,00 False"}, Liste())
    End Sub

    <Fact>
    Public Sub TransferKasaListesindenSecilenKasayaKaydedilir()
        ' Here the register list is confirmed with Enter on its grid instead of a double-click.
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı", ListedenSecipKaydet(Of FrmKasaList)(satis.SimpleButton16, Sub(c)
                                                                                                                  c.txtara.Text = "yedek"
                                                                                                                  Ortam.Tus(c.GridControl1, Keys.Enter)
                                                                                                              End Sub, "25").Last)
        ' A transfer lists as type 3 with its amount in the out column.
        Assert.Equal({"3 YEDEK 0,00 25,00 False"}, Liste())
    End Sub

    <Fact>
    Public Sub ListedenAcilanHareketDegisinceTekHareketKalir()
        Tahsilat150()
        ' Editing replaces the movement, so the list still holds one row, now 175,00.
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı", Degistir("175").Last)
        Assert.Equal({"1 120 01 001 175,00 0,00 False"}, Liste())
    End Sub

    <Fact>
    Public Sub TutarsizVeKarsiKasasizKayitReddedilir()
        ' A zero amount and an empty counter register are refused, each with exactly one box, so
        ' the two saves give 2 boxes and write nothing.
        Dim kutular = Yaz(satis.SimpleButton17, "120 01 001", "0").Concat(Yaz(satis.SimpleButton16, "", "25")).ToList()
        Assert.Equal(2, kutular.Count)
        Assert.Contains("Lütfen Tutar Girişi Yapınız ...", kutular(0))
        Assert.Contains("Lütfen Karşı Kasa Hesabını Giriniz ...", kutular(1))
        Assert.Empty(Liste())
    End Sub

    <Fact>
    Public Sub AyniKasayaTransferReddedilir()
        ' MARKET is the sale screen's own register, as the row checked in the first test shows.
        Dim kutular = Yaz(satis.SimpleButton16, "MARKET", "25")
        Assert.Contains("Transfer İşlemlerinde Karşı Kasa İle Kasa Kodu Aynı Olamaz ...", Assert.Single(kutular))
        Assert.Empty(Liste())
    End Sub

    <Fact>
    Public Sub KayitliOlmayanCariyeTahsilatReddedilir()
        Dim aranan = ""
        Ortam.AcilincaYap(Of FrmCarList)(Sub(c)
                                             ' Records the list's search text and row count, then
                                             ' closes it with Escape; "999/0" shows the unknown
                                             ' code was searched and nothing matched.
                                             aranan = c.txtara.Text & "/" & c.GridView1.DataRowCount
                                             Ortam.Tus(c, Keys.Escape)
                                         End Sub)
        Dim kutular = Yaz(satis.SimpleButton17, "999", "150")
        Assert.Equal("999/0", aranan)
        Assert.Contains("Belirtilen Cari Kart Tabloda Kayıtlı Değil ...", kutular.Last)
        Assert.Empty(Liste())
    End Sub

    <Fact>
    Public Sub VarsayilanKasaKoduBirdenCokKasayaUyuncaKasaListesindenSecilir()
        ' The user's register code is searched like typed text: "KASA" matches both registers.
        Program.ParamKasKartKod = "KASA"
        Dim liste = ""
        Ortam.AcilincaYap(Of FrmKasaList)(Sub(c)
                                              liste = c.txtara.Text & "/" & c.GridView1.DataRowCount
                                              ' Row 1 is the second of the two matching registers;
                                              ' the saved row's register shows that this was
                                              ' YEDEK.
                                              c.GridView1.FocusedRowHandle = 1
                                              Ortam.Olay(c.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                          End Sub)
        Dim kasa = ""
        Yaz(satis.SimpleButton20, "PERAKENDE", "40", Sub(k) kasa = k.txtkaskod.Text & "/" & k.txtkasadi.Text)
        Assert.Equal("KASA/2", liste)
        Assert.Equal("YEDEK/YEDEK KASA", kasa)
        Assert.Equal("YEDEK", Sql("SELECT KASHARKASKOD FROM KASAHAR").Rows(0)(0).ToString.Trim)
    End Sub

    <Fact>
    Public Sub AktarilmisHareketDegistirilemez()
        Tahsilat150()
        ' Any KASHARTRNREFNO marks the movement as transferred; the list's AKTARIM then reads
        ' True.
        Sql("UPDATE KASAHAR SET KASHARTRNREFNO=7")
        Assert.Contains("Transfer Edilmiş Kayıt Üzerinde Değişiklik Yapılamaz ...", Degistir("175").Last)
        Assert.Equal({"1 120 01 001 150,00 0,00 True"}, Liste())
    End Sub

    <Fact>
    Public Sub GecmisGunHareketiDegistirilemez()
        Dim dun = Today.AddDays(-1)
        ' Inserted directly with yesterday's date as yyyyMMdd text, because the form itself would
        ' refuse a past day.
        Sql("INSERT INTO KASAHAR (KASHARTAR,KASHARGCFLAG,KASHARKAYNAK,KASHARISLTIP,KASHARKASKOD,KASHARKARKOD,KASHARTUTAR) VALUES ('" & dun.ToString("yyyyMMdd") & "',2,38,2,'MARKET','PERAKENDE',40)")
        Assert.Empty(Liste())
        ' Only the past-day refusal is raised, and the row keeps 40,00.
        Assert.Contains("Bugün Harici İşlem Yapılamaz ...", Assert.Single(Degistir("45", dun)))
        Assert.Equal({"2 PERAKENDE 0,00 40,00 False"}, Liste(dun))
    End Sub

    <Fact>
    Public Sub KaydedilemeyenDegisiklikEskiHareketiSilmez()
        Tahsilat150()
        ' An amount beyond KASHARTUTAR's decimal(18,4) fails the insert after the delete: both roll back.
        Dim kutular = Degistir("100000000000000")
        ' Both boxes come from the failed save; neither reports success, and the list still shows
        ' 150,00.
        Assert.Equal(2, kutular.Length)
        Assert.DoesNotContain(kutular, Function(x) x.Contains("Başarıyla"))
        Assert.Equal({"1 120 01 001 150,00 0,00 False"}, Liste())
    End Sub

    <Fact>
    Public Sub KaydedilmemisBilgiSorulmadanKapanmazVeYeniAcilmaz()
        Dim acik As Boolean
        Dim tutar As Decimal
        Dim kutular As String() = Nothing
        Islem(AddressOf satis.SimpleButton17.PerformClick, Sub(k)
                                                               k.txttutar.Text = "150"
                                                               ' Onay is still False here, so the close question is
                                                               ' dismissed and the form stays visible.
                                                               k.SimpleButton3.PerformClick()
                                                               acik = k.Visible
                                                               Ortam.Onay = True
                                                               ' Now the question is answered OK, and the new
                                                               ' record clears the amount to 0.
                                                               k.SimpleButton1.PerformClick()
                                                               tutar = CDec(k.txttutar.EditValue)
                                                               ' Copying and clearing here leaves Kutular empty, so
                                                               ' the final assertion sees only what Islem's close
                                                               ' raises.
                                                               kutular = Ortam.Kutular.ToArray()
                                                               Ortam.Kutular.Clear()
                                                           End Sub)
        Assert.True(acik)
        Assert.Equal(0D, tutar)
        Assert.Equal(2, kutular.Length)
        Assert.Contains("Yinede Pencereyi Kapatmak", kutular(0))
        Assert.Contains("Yinede Yeni Kayıt Açmak", kutular(1))
        ' After Yeni nothing is unsaved: the form closes without a question.
        Assert.Empty(Ortam.Kutular)
    End Sub
End Class
