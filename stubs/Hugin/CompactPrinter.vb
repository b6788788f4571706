' Stand-in for the Hugin compact fiscal register (ÖKC) behind the SDK's ICompactPrinter: the register itself
' can't be had here. It does the device's work: receipt open / items / payments / close, the EFT terminal,
' Z and end-of-day reports, PLUs. What its paper roll would show goes to a journal file; its memory (receipt
' and Z numbers, the day's totals, PLUs, an open receipt) is kept in a memory file, so a later start goes on.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Web.Script.Serialization

Namespace Hugin.POS.CompactPrinter.FP300

    ''' <summary>
    ''' A register kept in two files. Replies are "errorCode|statusCode|param1|...".
    ''' Status: 1 no receipt open, 2 receipt open (items), 4 payment begun but short, 5 paid in full.
    ''' Errors: 11 no receipt open, 12 a receipt is open, 13 not paid in full, 14 invalid value, 16 no such PLU.
    ''' </summary>
    Public Class CompactPrinter
        Implements ICompactPrinter

        Public Const Bos As Integer = 1, Satis As Integer = 2, OdemeEksik As Integer = 4, Odendi As Integer = 5
        Public Const HataBelgeYok As Integer = 11, HataBelgeAcik As Integer = 12, HataOdenmedi As Integer = 13,
                     HataDeger As Integer = 14, HataUrunYok As Integer = 16
        Private Const Genislik As Integer = 40

        ''' <summary>An open receipt: its total, payments and department totals.</summary>
        Public Class Fis
            Public Property Toplam As Decimal
            Public Property Odenen As Decimal
            Public Property OdemeVar As Boolean
            Public Property Nakit As Decimal
            Public Property Kart As Decimal
            Public Property Diger As Decimal
            Public Property Departman As New Dictionary(Of String, Decimal)
        End Class

        Public Class Urun
            Public Property Ad As String
            Public Property Departman As Integer
            Public Property Fiyat As Decimal
            Public Property Tartili As Integer
            Public Property Barkod As String
            Public Property AltGrup As Integer
        End Class

        ''' <summary>The device's memory, saved whole to the memory file after each change.</summary>
        Public Class Hafiza
            Public Property FisNo As Integer
            Public Property ZNo As Integer
            Public Property ProvizyonNo As Integer
            Public Property AcikFis As Fis
            Public Property GunFisSayisi As Integer
            Public Property GunToplam As Decimal
            Public Property GunNakit As Decimal
            Public Property GunKart As Decimal
            Public Property GunDiger As Decimal
            Public Property GunIptalSayisi As Integer
            Public Property GunIptalToplam As Decimal
            Public Property GunDepartman As New Dictionary(Of String, Decimal)
            Public Property GenelToplam As Decimal
            Public Property Urunler As New Dictionary(Of String, Urun)
        End Class

        Private ReadOnly gunlukDosya As String
        Private ReadOnly hafizaDosya As String
        Private ReadOnly json As New JavaScriptSerializer()
        Private ReadOnly m As Hafiza

        Public Sub New(ByVal gunluk As String, ByVal hafizaYolu As String)
            gunlukDosya = gunluk
            hafizaDosya = hafizaYolu
            m = If(File.Exists(hafizaDosya), json.Deserialize(Of Hafiza)(File.ReadAllText(hafizaDosya, Encoding.UTF8)), New Hafiza())
        End Sub

        Private ReadOnly Property Durum As Integer
            Get
                If m.AcikFis Is Nothing Then Return Bos
                If Not m.AcikFis.OdemeVar Then Return Satis
                Return If(m.AcikFis.Odenen < m.AcikFis.Toplam, OdemeEksik, Odendi)
            End Get
        End Property

        Private Shared Function Sayi(ByVal d As Decimal) As String
            Return d.ToString("0.00", CultureInfo.CurrentCulture)
        End Function

        Private Function Cevap(ByVal hata As Integer, ParamArray params As Object()) As String
            Dim parca As New List(Of String) From {hata.ToString(CultureInfo.InvariantCulture), Durum.ToString(CultureInfo.InvariantCulture)}
            For Each p In params
                parca.Add(If(TypeOf p Is Decimal, Sayi(CDec(p)), Convert.ToString(p, CultureInfo.CurrentCulture)))
            Next
            Return String.Join("|", parca)
        End Function

        ''' <summary>Saves the memory and answers success with the params.</summary>
        Private Function Tamam(ParamArray params As Object()) As String
            File.WriteAllText(hafizaDosya, json.Serialize(m), Encoding.UTF8)
            Return Cevap(0, params)
        End Function

        Private Sub Yaz(ParamArray satirlar As String())
            File.AppendAllLines(gunlukDosya, satirlar, Encoding.UTF8)
        End Sub

        Private Shared Function IkiUc(ByVal sol As String, ByVal sag As String) As String
            Return sol & New String(" "c, Math.Max(1, Genislik - sol.Length - sag.Length)) & sag
        End Function

        Private Shared Sub Ekle(ByVal d As Dictionary(Of String, Decimal), ByVal anahtar As Integer, ByVal tutar As Decimal)
            Dim k = anahtar.ToString(CultureInfo.InvariantCulture)
            d(k) = If(d.ContainsKey(k), d(k), 0D) + tutar
        End Sub

        Public Function PrintDocumentHeader() As String Implements ICompactPrinter.PrintDocumentHeader
            If m.AcikFis IsNot Nothing Then Return Cevap(HataBelgeAcik)
            m.AcikFis = New Fis()
            Yaz(New String("="c, Genislik), "MALİ FİŞ", IkiUc(Now.ToString("dd.MM.yyyy HH:mm", CultureInfo.CurrentCulture), "FİŞ NO: " & (m.FisNo + 1)))
            Return Tamam()
        End Function

        ''' <summary>Sells one line: quantity × price into a department (1-8).</summary>
        Private Function Sat(ByVal dept As Integer, ByVal miktar As Decimal, ByVal fiyat As Decimal, ByVal ad As String) As String
            If m.AcikFis Is Nothing Then Return Cevap(HataBelgeYok)
            If m.AcikFis.OdemeVar Then Return Cevap(HataBelgeAcik)
            If dept < 1 Or dept > 8 Or miktar <= 0 Or fiyat < 0 Then Return Cevap(HataDeger)
            Dim tutar = Math.Round(miktar * fiyat, 2)
            m.AcikFis.Toplam += tutar
            Ekle(m.AcikFis.Departman, dept, tutar)
            Yaz(ad, IkiUc("  " & miktar.ToString("0.###", CultureInfo.CurrentCulture) & " x " & Sayi(fiyat) & " KSM" & dept, Sayi(tutar)))
            Return Nothing
        End Function

        Public Function PrintDepartment(ByVal deptId As Integer, ByVal quantity As Decimal, ByVal amount As Decimal, ByVal name As String, ByVal weighable As Integer) As String Implements ICompactPrinter.PrintDepartment
            Return If(Sat(deptId, quantity, amount, name), Tamam(m.AcikFis.Toplam))
        End Function

        Public Function PrintJSONDocumentDeptOnly(ByVal jsonStr As String) As String Implements ICompactPrinter.PrintJSONDocumentDeptOnly
            If m.AcikFis Is Nothing Then Return Cevap(HataBelgeYok)
            Dim kalemler As Object()
            Try
                kalemler = CType(CType(json.DeserializeObject(jsonStr), Dictionary(Of String, Object))("FiscalItems"), Object())
            Catch ex As Exception
                Return Cevap(HataDeger)
            End Try
            For Each k As Dictionary(Of String, Object) In kalemler
                If CInt(k("Status")) <> 1 Then Return Cevap(HataDeger)
                Dim hata = Sat(CInt(k("DeptId")), Convert.ToDecimal(k("Quantity"), CultureInfo.InvariantCulture), Convert.ToDecimal(k("Price"), CultureInfo.InvariantCulture), CStr(k("Name")))
                If hata IsNot Nothing Then Return hata
            Next
            Return Tamam(m.AcikFis.Toplam)
        End Function

        ''' <summary>Takes a payment: type 0 index 0 cash, type 1 card, others (e.g. 0/7 open account).</summary>
        Private Function Ode(ByVal tip As Integer, ByVal sira As Integer, ByVal tutar As Decimal, ByVal ad As String) As String
            If m.AcikFis Is Nothing Then Return Cevap(HataBelgeYok)
            Dim f = m.AcikFis
            ' A card can't give change: it pays at most what is left.
            If tutar <= 0 Or f.Toplam = 0 Or (tip = 1 And tutar > f.Toplam - f.Odenen) Then Return Cevap(HataDeger)
            If Durum = Odendi Then Return Cevap(HataDeger)
            f.OdemeVar = True
            f.Odenen += tutar
            If tip = 0 And sira = 0 Then
                f.Nakit += tutar
            ElseIf tip = 1 Then
                f.Kart += tutar
            Else
                f.Diger += tutar
            End If
            Yaz(IkiUc(ad, Sayi(tutar)))
            Return Nothing
        End Function

        Public Function PrintPayment(ByVal paymentType As Integer, ByVal index As Integer, ByVal paidTotal As Decimal) As String Implements ICompactPrinter.PrintPayment
            Dim ad = If(paymentType = 0 And index = 0, "NAKİT", If(paymentType = 1, "KREDİ KARTI", "DİĞER " & index))
            Return If(Ode(paymentType, index, paidTotal, ad), Tamam(m.AcikFis.Toplam - m.AcikFis.Odenen))
        End Function

        ''' <summary>The EFT terminal approves a card payment on the open receipt.</summary>
        Public Function GetEFTAuthorisation(ByVal amount As Decimal, ByVal installment As Integer, ByVal cardNumber As String) As String Implements ICompactPrinter.GetEFTAuthorisation
            ' In the SDK this call hands the amount to the register's EFT terminal, which reads
            ' the card and gets the bank's approval. Here any amount up to what the open receipt
            ' still owes is approved at once. The approval code is the next value of a counter
            ' kept in the memory file. The BIN and the masked number come from cardNumber, or from
            ' sixteen zeros when it is empty.
            Dim hata = Ode(1, 0, amount, "KREDİ KARTI (EFT)")
            If hata IsNot Nothing Then Return hata
            m.ProvizyonNo += 1
            Dim kart = If(String.IsNullOrEmpty(cardNumber), "0000000000000000", cardNumber)
            Dim provizyon = m.ProvizyonNo.ToString("000000", CultureInfo.InvariantCulture)
            Yaz(IkiUc("  PROVİZYON: " & provizyon, "TAKSİT: " & installment))
            Return Tamam(m.AcikFis.Toplam, provizyon, amount, installment, 1, kart.Substring(0, 6), 1, 0, "************" & kart.Substring(kart.Length - 4), "")
        End Function

        Public Function PrintRemarkLine(ByVal lines As String()) As String Implements ICompactPrinter.PrintRemarkLine
            If m.AcikFis Is Nothing Then Return Cevap(HataBelgeYok)
            Yaz(lines.Select(Function(s) s.TrimEnd()).ToArray())
            Return Cevap(0)
        End Function

        Public Function CheckPrinterStatus() As String Implements ICompactPrinter.CheckPrinterStatus
            ' In the SDK the reply carries the device's own state, such as a paper or connection
            ' fault. Here it is always success, together with the receipt status worked out from
            ' the memory.
            Return Cevap(0)
        End Function

        Public Function OpenDrawer() As String Implements ICompactPrinter.OpenDrawer
            ' In the SDK this has the register open its cash drawer. Here nothing is driven: the
            ' reply is success with the current receipt status.
            Return Cevap(0)
        End Function

        ''' <summary>Closes a receipt paid in full; the reply's first param is its number.</summary>
        Public Function CloseReceipt(ByVal slipCopy As Boolean) As String Implements ICompactPrinter.CloseReceipt
            If m.AcikFis Is Nothing Then Return Cevap(HataBelgeYok)
            If Durum <> Odendi Then Return Cevap(HataOdenmedi)
            Dim f = m.AcikFis
            m.FisNo += 1
            m.GunFisSayisi += 1
            m.GunToplam += f.Toplam
            m.GenelToplam += f.Toplam
            ' Change is given in cash: the drawer keeps the cash paid less the change.
            m.GunNakit += f.Nakit - (f.Odenen - f.Toplam)
            m.GunKart += f.Kart
            m.GunDiger += f.Diger
            For Each d In f.Departman
                Ekle(m.GunDepartman, CInt(d.Key), d.Value)
            Next
            Yaz(IkiUc("TOPLAM", Sayi(f.Toplam)), IkiUc("PARA ÜSTÜ", Sayi(f.Odenen - f.Toplam)), "FİŞ NO: " & m.FisNo, New String("="c, Genislik))
            m.AcikFis = Nothing
            Return Tamam(m.FisNo)
        End Function

        Public Function VoidReceipt() As String Implements ICompactPrinter.VoidReceipt
            If m.AcikFis Is Nothing Then Return Cevap(HataBelgeYok)
            m.GunIptalSayisi += 1
            m.GunIptalToplam += m.AcikFis.Toplam
            Yaz("*** BELGE İPTAL ***", New String("="c, Genislik))
            m.AcikFis = Nothing
            Return Tamam()
        End Function

        ''' <summary>The day's report lines since the last Z.</summary>
        Private Function Rapor(ByVal baslik As String) As List(Of String)
            Dim r As New List(Of String) From {New String("="c, Genislik), baslik, Now.ToString("dd.MM.yyyy HH:mm", CultureInfo.CurrentCulture)}
            For Each d In m.GunDepartman.OrderBy(Function(x) x.Key)
                r.Add(IkiUc("KISIM " & d.Key, Sayi(d.Value)))
            Next
            r.Add(IkiUc("FİŞ SAYISI", m.GunFisSayisi.ToString(CultureInfo.CurrentCulture)))
            r.Add(IkiUc("TOPLAM", Sayi(m.GunToplam)))
            r.Add(IkiUc("NAKİT", Sayi(m.GunNakit)))
            r.Add(IkiUc("KREDİ KARTI", Sayi(m.GunKart)))
            r.Add(IkiUc("DİĞER", Sayi(m.GunDiger)))
            r.Add(IkiUc("İPTAL " & m.GunIptalSayisi, Sayi(m.GunIptalToplam)))
            Return r
        End Function

        ''' <summary>Prints the Z report, ends the day (totals back to zero) and answers Z no, receipts, report text.</summary>
        Private Function ZRaporu(ByVal ek As List(Of String)) As String
            If m.AcikFis IsNot Nothing Then Return Cevap(HataBelgeAcik)
            m.ZNo += 1
            Dim r = Rapor("Z RAPORU NO: " & m.ZNo)
            r.AddRange(ek)
            r.Add(IkiUc("GENEL TOPLAM", Sayi(m.GenelToplam)))
            Yaz(r.ToArray())
            Dim fisler = m.GunFisSayisi
            m.GunFisSayisi = 0 : m.GunIptalSayisi = 0
            m.GunToplam = 0 : m.GunNakit = 0 : m.GunKart = 0 : m.GunDiger = 0 : m.GunIptalToplam = 0
            m.GunDepartman.Clear()
            Return Tamam(m.ZNo, fisler, String.Join(vbCrLf, r))
        End Function

        Public Function PrintZReport(ByVal copy As Integer) As String Implements ICompactPrinter.PrintZReport
            ' copy is not read here: the report always goes to the journal file. In the SDK it
            ' chooses where the report is printed.
            Return ZRaporu(New List(Of String))
        End Function

        ''' <summary>Z report with returned documents; when they affect the drawer, the cash is less their amount.</summary>
        Public Function PrintZReport(ByVal countReturnDoc As Integer, ByVal amountReturnDoc As Decimal, ByVal isAffectDrawer As Boolean) As String Implements ICompactPrinter.PrintZReport
            If countReturnDoc < 0 Or amountReturnDoc < 0 Then Return Cevap(HataDeger)
            Dim ek As New List(Of String) From {IkiUc("İADE " & countReturnDoc, Sayi(amountReturnDoc))}
            If isAffectDrawer Then ek.Add(IkiUc("ÇEKMECE NAKİT", Sayi(m.GunNakit - amountReturnDoc)))
            Return ZRaporu(ek)
        End Function

        ''' <summary>End-of-day report: the Z report with the day's report (X) before it.</summary>
        Public Function PrintEndDayReport() As String Implements ICompactPrinter.PrintEndDayReport
            If m.AcikFis IsNot Nothing Then Return Cevap(HataBelgeAcik)
            Yaz(Rapor("GÜN SONU RAPORU").ToArray())
            Return ZRaporu(New List(Of String))
        End Function

        ''' <summary>Reports print at once here, so there is nothing running to stop.</summary>
        Public Function InterruptReport() As String Implements ICompactPrinter.InterruptReport
            Return Cevap(0)
        End Function

        Public Function SaveProduct(ByVal productId As Integer, ByVal productName As String, ByVal deptId As Integer, ByVal price As Decimal, ByVal weighable As Integer, ByVal barcode As String, ByVal subCatId As Integer) As String Implements ICompactPrinter.SaveProduct
            If m.AcikFis IsNot Nothing Then Return Cevap(HataBelgeAcik)
            If productId < 1 Or String.IsNullOrWhiteSpace(productName) Or deptId < 1 Or deptId > 8 Or price < 0 Then Return Cevap(HataDeger)
            m.Urunler(productId.ToString(CultureInfo.InvariantCulture)) = New Urun With {.Ad = productName.Trim, .Departman = deptId, .Fiyat = price, .Tartili = weighable, .Barkod = barcode, .AltGrup = subCatId}
            Return Tamam()
        End Function

        Public Function GetProduct(ByVal pluNo As Integer) As String Implements ICompactPrinter.GetProduct
            Dim u As Urun = Nothing
            If Not m.Urunler.TryGetValue(pluNo.ToString(CultureInfo.InvariantCulture), u) Then Return Cevap(HataUrunYok)
            Return Cevap(0, u.Ad, u.Departman, u.Fiyat, u.Tartili, u.Barkod, u.AltGrup)
        End Function
    End Class

End Namespace
