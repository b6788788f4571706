Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Globalization

Namespace ObredexHizliSatisLibrary

    Partial Public Class Program

        ''' <summary>Characters per printed line (fits 80 mm receipt paper at 8 pt).</summary>
        Private Const SatirGenislik As Integer = 42

        ''' <summary>
        ''' Prints the stored document FATFISREFNO = refNo (FATFIS header, FATHAR lines,
        ''' FATFISTOPLAM payments) as plain text.
        ''' </summary>
        ''' <param name="printerName">Printer name; "" or Nothing = the default printer.</param>
        ''' <param name="iade">True for a return invoice.</param>
        ''' <param name="formTipi">2 when the sale is (partly) on open account, 1 when paid in full.</param>
        ''' <param name="belge">Fatura (0), Fis (1: receipt / information slip, no fiscal value) or IadeFaturasi.</param>
        Public Sub FaturaYaz(ByVal refNo As Integer, ByVal printerName As String, ByVal iade As Boolean,
                             ByVal formTipi As Short, ByVal belge As YazdirBelge)
            ' The lines are built first, so a missing document throws before any printer job
            ' starts.
            Dim satirlar As List(Of String) = FaturaSatirlari(refNo, iade, formTipi, belge)
            Using doc As New PrintDocument(), yazi As New Font(FontFamily.GenericMonospace, 8.0F)
                doc.DocumentName = "Belge " & refNo.ToString(CultureInfo.InvariantCulture)
                ' StandardPrintController prints without the page-progress dialog that the default
                ' controller shows.
                doc.PrintController = New StandardPrintController()
                If Not String.IsNullOrWhiteSpace(printerName) Then doc.PrinterSettings.PrinterName = printerName.Trim()
                ' An unknown printer name makes the settings invalid; this throws instead of
                ' letting Print fail.
                If Not doc.PrinterSettings.IsValid Then
                    Throw New InvalidPrinterException(doc.PrinterSettings)
                End If
                ' sira lives outside the handler, so each PrintPage call goes on from the line
                ' where the previous page stopped.
                Dim sira As Integer = 0
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim y As Single = e.MarginBounds.Top
                        Dim h As Single = yazi.GetHeight(e.Graphics)
                        While sira < satirlar.Count AndAlso y + h <= e.MarginBounds.Bottom
                            e.Graphics.DrawString(satirlar(sira), yazi, Brushes.Black, e.MarginBounds.Left, y)
                            y += h
                            sira += 1
                        End While
                        e.HasMorePages = sira < satirlar.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

        ''' <summary>The text lines of the document FaturaYaz prints.</summary>
        Friend Function FaturaSatirlari(ByVal refNo As Integer, ByVal iade As Boolean,
                                        ByVal formTipi As Short, ByVal belge As YazdirBelge) As List(Of String)
            ' One connection fills all three tables with the same @refno; the line and payment
            ' tables may stay empty.
            Dim fis As New DataTable(), har As New DataTable(), odeme As New DataTable()
            Using con As New SqlConnection(baglan.ConnectionString)
                con.Open()
                Doldur(con, "SELECT * FROM FATFIS WHERE FATFISREFNO=@refno", refNo, fis)
                Doldur(con, "SELECT * FROM FATHAR WHERE FATHARREFNO=@refno ORDER BY FATHARSIRANO", refNo, har)
                Doldur(con, "SELECT * FROM FATFISTOPLAM WHERE FTREFNO=@refno", refNo, odeme)
            End Using
            ' Only a missing header is an error; a document without lines or payments still
            ' prints.
            If fis.Rows.Count = 0 Then
                Throw New InvalidOperationException("Yazdırılacak belge bulunamadı (FATFISREFNO " & refNo & ").")
            End If
            Return BelgeMetni(fis.Rows(0), har, odeme, refNo, iade, formTipi, belge)
        End Function

        ''' <summary>Lays out a document: header row f, its FATHAR lines and FATFISTOPLAM payments.</summary>
        Friend Shared Function BelgeMetni(ByVal f As DataRow, ByVal har As DataTable, ByVal odeme As DataTable, ByVal refNo As Integer,
                                          ByVal iade As Boolean, ByVal formTipi As Short, ByVal belge As YazdirBelge) As List(Of String)
            Dim s As New List(Of String)
            Dim cizgi As New String("-"c, SatirGenislik)

            Dim baslik As String
            ' The iade flag wins over belge, so a return passed with Fis is still headed as a
            ' return invoice.
            If iade OrElse belge = YazdirBelge.IadeFaturasi Then
                baslik = "İADE FATURASI"
            ElseIf belge = YazdirBelge.Fis Then
                baslik = "BİLGİ FİŞİ"
            Else
                baslik = "SATIŞ FATURASI"
            End If
            s.Add(Ortala(baslik))
            s.Add(cizgi)
            Dim tarih As String = ""
            Dim tarihDeger As Object = Deger(f, "FATFISTAR")
            ' The date is printed only when the column holds a Date; otherwise the date part is
            ' blank.
            If TypeOf tarihDeger Is Date Then tarih = CDate(tarihDeger).ToString("dd.MM.yyyy", CultureInfo.CurrentCulture)
            IkiUc(s, "Tarih: " & tarih & " " & Metin(f, "FATFISSAAT"), "No: " & Metin(f, "FATFISEVRAKNO1"))
            s.Add("Ref No: " & refNo.ToString(CultureInfo.InvariantCulture))
            s.Add("Müşteri: " & Metin(f, "FATFISCARKOD"))
            Sar(s, Metin(f, "FATFISCARUNVAN"))
            For Each col As String In {"FATFISADRES1", "FATFISADRES2", "FATFISADRES3"}
                Sar(s, Metin(f, col))
            Next
            Dim vd As String = Metin(f, "FATFISVERDAIRE")
            Dim vno As String = Metin(f, "FATFISVERHESNO")
            ' Without a tax number, the national id number is printed in its place.
            If vno = "" Then vno = Metin(f, "FATFISTCKIMLIKNO")
            ' The tax line is left out only when both the tax office and the number are empty.
            If vd <> "" OrElse vno <> "" Then Sar(s, "V.D.: " & vd & "  V/TC No: " & vno)
            s.Add(cizgi)

            ' Lines: name, then quantity x price, VAT % and amount.
            Dim kdvler As New SortedDictionary(Of Decimal, Decimal())
            ' kdvler groups the lines by VAT rate in ascending order, each as [base, VAT].
            ' Example: two 20% lines with bases 100 and 50 and VAT 20 and 10 give 20 → [150, 30].
            For Each r As DataRow In har.Rows
                Sar(s, Metin(r, "FATHARSTKCINS"))
                Dim miktar As Decimal = Sayi(r, "FATHARMIKTAR")
                Dim kdvYuz As Decimal = Sayi(r, "FATHARKDVYUZ")
                Dim sol As String = "  " & miktar.ToString("0.###", CultureInfo.CurrentCulture) & " " & Metin(r, "FATHARSTKBRM") &
                                    " x " & Para(Sayi(r, "FATHARFIYAT")) & " %" & kdvYuz.ToString("0.##", CultureInfo.CurrentCulture)
                IkiUc(s, sol, Para(Sayi(r, "FATHARTUTAR")))
                Dim toplam As Decimal() = Nothing
                If Not kdvler.TryGetValue(kdvYuz, toplam) Then
                    ' New Decimal(1) {} makes a two-element array: index 0 is the base, 1 the VAT.
                    toplam = New Decimal(1) {}
                    kdvler.Add(kdvYuz, toplam)
                End If
                toplam(0) += Sayi(r, "FATHARKDVMATRAH")
                toplam(1) += Sayi(r, "FATHARKDVTUTAR")
            Next
            s.Add(cizgi)
            For Each k As KeyValuePair(Of Decimal, Decimal()) In kdvler
                IkiUc(s, "KDV %" & k.Key.ToString("0.##", CultureInfo.CurrentCulture) & " Matrah " & Para(k.Value(0)), Para(k.Value(1)))
            Next
            ' These totals come from the header's stored columns and are not recomputed from the
            ' lines above.
            IkiUc(s, "KDV Matrahı", Para(Sayi(f, "FATFISKDVMATRAHI")))
            IkiUc(s, "Toplam KDV", Para(Sayi(f, "FATFISKDVTUTARI")))
            IkiUc(s, "GENEL TOPLAM", Para(Sayi(f, "FATFISGENTOPLAM")))
            If odeme.Rows.Count > 0 Then
                s.Add(cizgi)
                For Each r As DataRow In odeme.Rows
                    IkiUc(s, Metin(r, "FTKARTACIK"), Para(Sayi(r, "FTTUTAR")))
                Next
            End If
            s.Add(cizgi)
            ' Only formTipi 2 prints open account; every other value prints cash.
            s.Add("Ödeme: " & If(formTipi = 2, "AÇIK HESAP", "PEŞİN"))
            Dim aciklama As String = Metin(f, "FATFISACIKLAMA1")
            If aciklama <> "" Then Sar(s, aciklama)
            ' The no-fiscal-value line is added only for a slip that is not a return.
            If belge = YazdirBelge.Fis AndAlso Not iade Then s.Add(Ortala("MALİ DEĞERİ YOKTUR"))
            Return s
        End Function

        Private Shared Sub Doldur(ByVal con As SqlConnection, ByVal sql As String, ByVal refNo As Integer, ByVal dt As DataTable)
            Using cmd As New SqlCommand(sql, con), da As New SqlDataAdapter(cmd)
                cmd.Parameters.AddWithValue("@refno", refNo)
                da.Fill(dt)
            End Using
        End Sub

        ''' <summary>Column value, or Nothing when the column is absent or NULL.</summary>
        Private Shared Function Deger(ByVal r As DataRow, ByVal col As String) As Object
            ' A missing column is treated like NULL, so the layout still works on a table that
            ' lacks some of the columns it reads.
            If Not r.Table.Columns.Contains(col) OrElse r.IsNull(col) Then Return Nothing
            Return r(col)
        End Function

        Private Shared Function Metin(ByVal r As DataRow, ByVal col As String) As String
            Dim v As Object = Deger(r, col)
            Return If(v Is Nothing, "", Convert.ToString(v, CultureInfo.CurrentCulture).Trim())
        End Function

        Private Shared Function Sayi(ByVal r As DataRow, ByVal col As String) As Decimal
            Dim v As Object = Deger(r, col)
            ' Missing or NULL numbers count as 0, so they add nothing to the VAT groups and print
            ' as 0.
            Return If(v Is Nothing, 0D, Convert.ToDecimal(v, CultureInfo.CurrentCulture))
        End Function

        Private Shared Function Para(ByVal d As Decimal) As String
            ' N2 uses group separators and two decimals: 1234.5 is 1.234,50 under a Turkish
            ' culture.
            Return d.ToString("N2", CultureInfo.CurrentCulture)
        End Function

        Private Shared Function Ortala(ByVal t As String) As String
            ' Text of 42 characters or more is returned unchanged; shorter text gets half the
            ' slack on the left, e.g. 10 characters get (42 - 10) \ 2 = 16 spaces.
            If t.Length >= SatirGenislik Then Return t
            Return New String(" "c, (SatirGenislik - t.Length) \ 2) & t
        End Function

        ''' <summary>Left text and right-aligned right text on one line (two lines if they don't fit).</summary>
        Private Shared Sub IkiUc(ByVal s As List(Of String), ByVal sol As String, ByVal sag As String)
            ' At least one space must separate the parts. Example: 30 + 8 characters leave 4
            ' spaces for one 42-character line; with 36 + 8, bosluk is -2, so the right part goes
            ' on its own line padded to 42.
            Dim bosluk As Integer = SatirGenislik - sol.Length - sag.Length
            If bosluk >= 1 Then
                s.Add(sol & New String(" "c, bosluk) & sag)
            Else
                s.Add(sol)
                s.Add(sag.PadLeft(SatirGenislik))
            End If
        End Sub

        ''' <summary>Adds text wrapped at the line width (nothing for empty text).</summary>
        Private Shared Sub Sar(ByVal s As List(Of String), ByVal t As String)
            t = If(t, "").Trim()
            While t.Length > SatirGenislik
                ' Break at the last space that fits, or mid-word when there is none.
                Dim kes As Integer = t.LastIndexOf(" "c, SatirGenislik)
                If kes <= 0 Then kes = SatirGenislik
                ' The trims drop the space at the break, so no line starts or ends with it.
                s.Add(t.Substring(0, kes).TrimEnd())
                t = t.Substring(kes).TrimStart()
            End While
            ' Empty or all-space text adds no line at all.
            If t <> "" Then s.Add(t)
        End Sub

    End Class

End Namespace
