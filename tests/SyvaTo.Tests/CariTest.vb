Imports SyvaTo

''' <summary>The sale screen's customer: the default customer, "Cari Seç" and the invoice customer's details.</summary>
Public Class CariTest
    Inherits SatisEkrani

    ''' <summary>"Cari Seç": types ara into the list, notes the rows found, and picks the first.</summary>
    Private Function CariSec(ara As String) As String()
        ' bulunan is filled inside the handler while the list is open. It stays Nothing if no
        ' FrmCarList opens.
        Dim bulunan As String() = Nothing
        Ortam.AcilincaYap(Of FrmCarList)(Sub(d)
                                               d.txtara.Text = ara
                                               ' The codes are read after the search text is set
                                               ' and before the double-click picks the first row,
                                               ' so the array holds every match.
                                               bulunan = Enumerable.Range(0, d.GridView1.DataRowCount).Select(Function(i) d.GridView1.GetRowCellValue(i, "CARKOD").ToString).ToArray()
                                               Ortam.Olay(d.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                           End Sub)
        frm.SimpleButton23.PerformClick()
        Return bulunan
    End Function

    ''' <summary>
    ''' Opens its own connection and returns the first column of the first row. Callers use it for
    ''' sums and also for INSERT and DELETE, where the result is ignored.
    ''' </summary>
    Private Function Sorgu(sql As String) As Object
        Using con As New SqlClient.SqlConnection(ObredexHizliSatisLibrary.Program.baglan.ConnectionString)
            con.Open()
            Return New SqlClient.SqlCommand(sql, con).ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub VarsayilanCariBakiyesiVeLimitiyleGelir()
        ' Sums PERAKENDE's sales that are not cancelled, have GCFLAG 2, are not yet transferred
        ' (TRNREFNO 0) and are not returns. The shown balance must equal 150 plus this sum, so
        ' sales left behind by other tests do not break the check.
        Dim satislar = CDec(Sorgu("SELECT ISNULL(SUM(FATFISGENTOPLAM),0) FROM FATFIS WHERE FATFISCARKOD='PERAKENDE' AND FATFISIPTALFLAG=0 AND FATFISGCFLAG=2 AND FATFISTRNREFNO=0 AND FATFISIADEFLAG=0"))
        Assert.Equal("PERAKENDE", frm.txtcarkod.Text)
        Assert.Equal("PERAKENDE MÜŞTERİ", frm.txtcarunvan.Text)
        Assert.Equal(100000D, CDec(frm.txtKrediLimit.EditValue))
        Assert.Equal(150D + satislar, CDec(frm.txtbakiye.EditValue))
        ' After a receipt on another customer, the next receipt is the default customer's again.
        frm.CariGetir("120 01 001")
        frm.yenifis()
        Assert.Equal("PERAKENDE", frm.txtcarkod.Text)
        Assert.Equal("PERAKENDE MÜŞTERİ", frm.txtcarunvan.Text)
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub CariSecUnvanParcasiylaBulurVeFiyatNosundanYenidenFiyatlar()
        ' Three items are scanned before the customer changes, so choosing the customer has to
        ' reprice lines already on the receipt.
        Okut("8690000000012")
        Okut("10002")
        Okut("10003")
        ' "toptan" matches part of the title regardless of case and finds exactly one code.
        Assert.Equal({"120 02 001"}, CariSec("toptan"))
        Assert.Equal("120 02 001", frm.txtcarkod.Text)
        Assert.Equal("TOPTAN MARKET A.Ş.", frm.txtcarunvan.Text)
        Assert.Equal(10000D, CDec(frm.txtKrediLimit.EditValue))
        ' Price number 2: SÜT 30.00 and EKMEK 9.00; ÇAY has no price 2 and keeps its price.
        Assert.Equal({"10001=1/30,00", "10002=1/9,00", "10003=1/210,00"}, Satirlar())
        ' 249 = 30 + 9 + 210, the three lines after repricing.
        Assert.Equal(249D, CDec(frm.txtGenelTop.EditValue))
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub KaraListedekiCariUyariVerirVeAlinmaz()
        ' The customer is found in the list but refused: a warning is shown, and the default
        ' customer and its 100000 limit stay.
        Assert.Equal({"120 03 001"}, CariSec("borçlu"))
        Assert.Contains(Ortam.Kutular, Function(k) k.Contains("Müşteri Kara Liste Olarak İşaretlenmiş."))
        Assert.Equal("PERAKENDE", frm.txtcarkod.Text)
        Assert.Equal(100000D, CDec(frm.txtKrediLimit.EditValue))
    End Sub

    <Fact>
    Public Sub MusteriBilgileriBosVergiNoyuReddederDoluyuAlirEFaturaIsaretler()
        ' With EFatura on, accepting the details also ticks chkEFatura, as the last checks show.
        ObredexHizliSatisLibrary.Program.EFatura = True
        frm.txtAciklama.Text = "KAPIDA TESLİM"
        Dim tamam As Boolean
        Dim acik As Boolean
        Ortam.AcilincaYap(Of FrmMusteriBilgileri)(Sub(d)
                                                        d.txtCarUnvan.Text = "YENİ MÜŞTERİ LTD."
                                                        d.txtVerDaire.Text = "KADIKÖY"
                                                        d.txtVerHesNo.Text = ""
                                                        d.txtAdres.Text = "MODA CAD. NO:3"
                                                        ' The first OK, with an empty tax number, must be
                                                        ' refused and leave the dialog open, which acik
                                                        ' records.
                                                        d.SimpleButton1.PerformClick()
                                                        acik = d.Visible
                                                        d.txtVerHesNo.Text = "9876543210"
                                                        d.SimpleButton1.PerformClick()
                                                        ' Tamam is read after the second OK, once a
                                                        ' ten-digit number is filled.
                                                        tamam = d.Tamam
                                                    End Sub)
        frm.SimpleButton22.PerformClick()
        ' Only the one refusal is expected. The accepted OK adds no message.
        Assert.Equal(1, Ortam.Kutular.Count)
        Assert.Contains("Lütfen Vergi/Tc Kimlik No Giriniz ...", Ortam.Kutular(0))
        Assert.True(acik)
        Assert.True(tamam)
        Assert.Equal("YENİ MÜŞTERİ LTD.", frm.txtcarunvan.Text)
        Assert.Equal("9876543210", frm.txtVergiHesNo.Text)
        Assert.True(frm.chkEFatura.Checked)
        ' The sale's note, not typed again in the dialog, stays.
        Assert.Equal("KAPIDA TESLİM", frm.txtAciklama.Text)
    End Sub

    <Fact>
    Public Sub FiyatNosuOlmayanCariBirinciFiyattanFiyatlar()
        Okut("8690000000012")
        ' Under 120 02 001 the line is priced 30,00 from its price number. Back on PERAKENDE,
        ' which has no price number, it returns to price 1, 32,50.
        frm.CariGetir("120 02 001")
        Assert.Equal({"10001=1/30,00"}, Satirlar())
        frm.CariGetir("PERAKENDE")
        Assert.Equal({"10001=1/32,50"}, Satirlar())
        Assert.Equal(32.5D, CDec(frm.txtGenelTop.EditValue))
    End Sub

    <Fact>
    Public Sub EFaturaliCariUyarisiAdresiVeIlkDoluEPostasiyla()
        ' Loading this customer shows exactly one message, the e-mail reminder. The tax fields,
        ' the address and the first filled e-mail are copied from the card.
        frm.CariGetir("120 04 001")
        Assert.Equal(1, Ortam.Kutular.Count)
        Assert.Contains("Faturayı e-posta ile gönderin", Ortam.Kutular(0))
        Assert.Equal("120 04 001", frm.txtcarkod.Text)
        Assert.Equal("MARMARA KURUMLAR", frm.txtVerDaire.Text)
        Assert.Equal("9876543210", frm.txtVergiHesNo.Text)
        Assert.True(frm.chkEFatura.Checked)
        Assert.Equal("MASLAK MAH. BÜYÜKDERE CAD. NO:5", frm.txtAdres.Text)
        Assert.Equal("fatura@efaturali.com.tr", frm.txtEPosta.Text)
    End Sub

    <Fact>
    Public Sub BakiyeyeYalnizAktarilmamisSatislarEklenir()
        ' REFNO below 0 keeps the next receipt number as it is; the rows are removed afterwards.
        ' Other tests' sales to this customer may stand: only the rows added here are counted.
        frm.CariGetir("120 01 001")
        Dim once = CDec(frm.txtbakiye.EditValue)
        Dim ekle = "INSERT INTO FATFIS (FATFISREFNO, FATFISCARKOD, FATFISGENTOPLAM, FATFISGCFLAG, FATFISIPTALFLAG, FATFISIADEFLAG, FATFISTRNREFNO) VALUES "
        ' Only the first row should count. Each of the other four, at 1000, breaks one rule:
        ' transferred (TRNREFNO 7), cancelled, a return, or GCFLAG 1. So any row counted by
        ' mistake moves the balance by 1000, not by 100.
        Sorgu(ekle & "(-1, '120 01 001', 100, 2, 0, 0, 0), (-2, '120 01 001', 1000, 2, 0, 0, 7), (-3, '120 01 001', 1000, 2, 1, 0, 0), (-4, '120 01 001', 1000, 2, 0, 1, 0), (-5, '120 01 001', 1000, 1, 0, 0, 0)")
        Try
            ' The customer is loaded again so that the balance is read after the inserts.
            frm.CariGetir("120 01 001")
            Assert.Equal(once + 100D, CDec(frm.txtbakiye.EditValue))
            Assert.Equal(5000D, CDec(frm.txtKrediLimit.EditValue))
        Finally
            ' Runs in Finally so the negative-numbered rows are removed even when an assert fails.
            Sorgu("DELETE FROM FATFIS WHERE FATFISREFNO < 0")
        End Try
    End Sub

    <Fact>
    Public Sub MusteriBilgileriAlanlariSiraylaDenetlerVazgecinceDegistirmez()
        ' With EArsiv on, an empty e-mail is refused too, which gives the fifth message.
        ObredexHizliSatisLibrary.Program.EArsiv = True
        Ortam.AcilincaYap(Of FrmMusteriBilgileri)(Sub(d)
                                                        ' Each field is left wrong in turn, OK refuses it, then it is filled.
                                                        d.txtCarUnvan.Text = ""
                                                        d.txtVerDaire.Text = ""
                                                        ' Nine digits breaks the rule of 10 or 11 digits.
                                                        d.txtVerHesNo.Text = "123456789"
                                                        d.txtAdres.Text = ""
                                                        d.txtEPosta.Text = ""
                                                        ' Each step clicks OK while the current field is
                                                        ' still wrong, then fixes that field, so the five
                                                        ' refusals come in field order. The e-mail is set
                                                        ' back to empty, so the dialog is never accepted.
                                                        For Each adim In {(CType(d.txtCarUnvan, Control), "YENİ MÜŞTERİ LTD."), (d.txtVerDaire, "KADIKÖY"), (d.txtVerHesNo, "12345678901"), (d.txtAdres, "MODA CAD. NO:3"), (d.txtEPosta, "")}
                                                            d.SimpleButton1.PerformClick()
                                                            adim.Item1.Text = adim.Item2
                                                        Next
                                                        ' Cancel must leave the sale's customer as it was,
                                                        ' which the last two asserts check.
                                                        d.SimpleButton2.PerformClick()
                                                    End Sub)
        frm.SimpleButton22.PerformClick()
        Assert.Equal(5, Ortam.Kutular.Count)
        Dim beklenen = {"Lütfen Müşteri Ünvanı Giriniz", "Lütfen Vergi Dairesi Giriniz", "10 veya 11 Hane Olmalı", "Lütfen Adres Bilgisi Giriniz", "Lütfen E-Posta Adresi Giriniz"}
        For i = 0 To 4
            Assert.Contains(beklenen(i), Ortam.Kutular(i))
        Next
        Assert.Equal("PERAKENDE MÜŞTERİ", frm.txtcarunvan.Text)
        ' The tax number shown before the dialog opened stays, because the dialog was cancelled.
        Assert.Equal("11111111111", frm.txtVergiHesNo.Text)
    End Sub

    <Fact>
    Public Sub BilgiFisiCarisiSifirFiyatlarSonrakiFisEtkilenmez()
        Okut("10001")
        frm.CariGetir("120 05 001")
        ' This customer prices the line at 0,00. The next receipt goes back to the default
        ' customer, so the same item is 32,50 again.
        Assert.Equal({"10001=1/0,00"}, Satirlar())
        frm.yenifis()
        Okut("10001")
        Assert.Equal({"10001=1/32,50"}, Satirlar())
    End Sub
End Class
