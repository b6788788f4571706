' Turns what is typed or scanned into the entry box into sale lines on the quick-sale grid, and
' loads a customer onto the form. UrunGetir splits off an optional quantity, decodes weighed-scale
' barcodes using the rows of ParamTartiTable, and then resolves the stock card, price number and
' price over the shared connection baglan. It then hands the line to Ekle, which either adds to a
' matching grid row or appends a new row to dt. CariGetir fills the customer fields, adds open
' invoice totals to the balance and reprices every grid line at the customer's price number.
' EkleSatir is the state Ekle leaves for UrunGetir, and both lookups reopen baglan and close each
' reader before the next command runs on it.
Imports DevExpress.Utils
Imports ObredexHizliSatisLibrary
Imports ObredexHizliSatisLibrary.Program
Partial Public Class FrmHizliSatis
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Entry box read by UrunGetir; every path that ends an entry normally clears it and gives it
    ''' focus again.
    ''' </summary>
    Public WithEvents txtbarkod As DevExpress.XtraEditors.ButtonEdit
    ''' <summary>
    ''' Grid row index that Ekle last added quantity to, or -1 when Ekle appended a new row;
    ''' UrunGetir uses it to pick the row for the quantity dialog.
    ''' </summary>
    Private EkleSatir As Integer = -1
#Region "URUN"
    ''' <summary>
    ''' Reads the entry box as "code" (quantity 1) or "qty*code", where the quantity is the text
    ''' before the first star and the code is the text after the last one; "3*8690001" gives
    ''' quantity 3 and code "8690001". Each rejection beeps, shows a message, calls AltToplam and
    ''' exits.
    ''' </summary>
    Sub UrunGetir()
        Try
            ' A lone star or blank input only clears the box and adds nothing.
            If txtbarkod.Text.Trim = "*" Or txtbarkod.Text.Trim = "" Then
                txtbarkod.Text = ""
                Exit Sub
            End If
            Dim ayrac As String() = txtbarkod.Text.Trim.Split("*")
            Dim Miktar As Decimal = 0D
            Dim MiktarDegisti As Boolean = False
            Dim Fiyat As Decimal = 0D
            Dim StkKod As String = ""
            Dim StkCins As String = ""
            Dim StkBrm As String = ""
            Dim BarKod As String = ""
            Dim FiyTip As String = ""
            Dim StkKdvNo As Integer = 0
            If ayrac.Count = 1 Then
                BarKod = txtbarkod.Text.Trim
                Miktar = 1
            Else
                ' An empty quantity part such as "*8690001" counts as 1; a non-numeric part makes
                ' CDec throw, and the Catch reports it.
                Miktar = CDec(If(ayrac(0) = "", "1", ayrac(0)))
                BarKod = ayrac(ayrac.Count - 1)
            End If
            Dim TartiliBarKod As Boolean = False
            ' Each settings row describes one weighed-barcode layout; the first row whose prefix
            ' matches decodes the code and ends the loop, and its weight replaces any typed
            ' quantity.
            For i = 0 To ParamTartiTable.Rows.Count - 1
                Dim BaskarSayisi As Integer = ParamTartiTable(i)("BARBOYSKBAS").ToString.Trim
                Dim Boy As Integer = ParamTartiTable(i)("BARBOYSKBOY").ToString.Trim
                Dim Aciklama As String = ParamTartiTable(i)("BARBOYACIKLAMA").ToString.Trim
                ' The +1 here and the -1 or -2 in the substring calls cancel out, so the fields
                ' start at the BARBOY1BAS and BARBOY2BAS positions as stored.
                Dim b1Bas As Integer = CInt(ParamTartiTable(i)("BARBOY1BAS").ToString.Trim) + 1
                Dim b1Boy As Integer = CInt(ParamTartiTable(i)("BARBOY1BOY").ToString.Trim) + 1
                Dim b2Bas As Integer = CInt(ParamTartiTable(i)("BARBOY2BAS").ToString.Trim) + 1
                ' A code shorter than this row's prefix length cannot match it, so the row is
                ' skipped.
                If BarKod.Length < BaskarSayisi Then Continue For
                ' A 7-character code gets quantity 0 and sets MiktarDegisti, so the quantity
                ' dialog opens once the line is added; this check does not end the loop.
                If BarKod.Length = 7 Then
                    Miktar = 0
                    MiktarDegisti = True
                Else
                    If BarKod.Substring(0, BaskarSayisi).ToString = Aciklama Then
                        TartiliBarKod = True
                        ' With prefix "27" of length 2, Boy 5, BARBOY1BAS 7, BARBOY1BOY 6 and
                        ' BARBOY2BAS 4, the code "2712345012348" gives M = "01" = 1 and D = "234"
                        ' (the last character is left out), so the weight is 1.234.
                        Dim M = CInt(BarKod.Substring(b1Bas - 1, b1Boy - b2Bas))
                        Dim D = BarKod.Substring(BarKod.Length - (b2Bas - 1), b2Bas - 2)
                        Dim fark As String = M & "," & D

                        ' The whole and decimal parts are joined with a comma and parsed by CDec
                        ' under the current culture, so "1,234" reads as 1.234 only where the
                        ' comma is the decimal separator; the result is rounded to 3 places.
                        Miktar = Math.Round(CDec(fark), 3, MidpointRounding.ToEven)
                        ' The product code is rebuilt as "27" plus the Boy characters after the
                        ' prefix, so the example above looks up "2712345".
                        BarKod = "27" & BarKod.Substring(BaskarSayisi, Boy).ToString
                        Exit For
                    End If
                End If
            Next
            ' The shared connection is closed if it is still open and then reopened, so each
            ' lookup starts on a fresh connection.
            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            Dim DR As SqlClient.SqlDataReader

            cmd.Connection = baglan
            ' On a hit in the barcode table, the stock code, price number and unit factor come
            ' from the barcode row. On a miss, the entered code is tried directly as a stock code
            ' in the Else branch below.
            cmd.CommandText = "select TOP 1 STKBARSTKKOD,STKBARFIYTIP,STKBARKATSAYI from STKBARKOD WITH(NOLOCK) WHERE STKBARKOD=@BarKod"
            cmd.Parameters.AddWithValue("@BarKod", BarKod)
            DR = cmd.ExecuteReader()
            If DR.Read = True Then
                Dim KatSayi As Decimal = DR("STKBARKATSAYI").ToString.Trim
                Dim StkBarFiyTip As String = DR("STKBARFIYTIP").ToString.Trim
                StkKod = DR("STKBARSTKKOD").ToString.Trim
                ' Only one reader can be open on the connection, so it is closed before cmd runs
                ' its next query.
                DR.Close()

                cmd.CommandText = "SELECT TOP 1 STKKOD,STKCINSI,STKBIRIM,STKGENKDVNO,STKOTOCIKFIY,STKCALFLAG,STKBRM2CAR FROM STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@StkKod", StkKod)
                DR = cmd.ExecuteReader()
                If DR.Read = True Then
                    ' A STKCALFLAG of "0" marks the product as stopped from sale, and the entry is
                    ' rejected.
                    If DR("STKCALFLAG").ToString.Trim = "0" Then
                        Beep()
                        Msg.Mesaj(DR("STKCINSI").ToString.Trim & vbNewLine & ("Ürünün Satışı Durdurulmuş."), True)
                        baglan.Close()
                        txtbarkod.Text = ""
                        txtbarkod.Focus()
                        AltToplam()
                        Exit Sub
                    End If
                    StkKod = DR("STKKOD").ToString.Trim
                    StkCins = DR("STKCINSI").ToString.Trim
                    StkBrm = DR("STKBIRIM").ToString.Trim
                    ' The factor is the barcode's own STKBARKATSAYI, then the card's STKBRM2CAR,
                    ' then 1, so it is never 0 when Ekle divides by it.
                    If KatSayi = 0 Then KatSayi = DR("STKBRM2CAR").ToString.Trim
                    If KatSayi = 0 Then KatSayi = 1D
                    FiyTip = StkBarFiyTip
                    StkKdvNo = DR("STKGENKDVNO").ToString.Trim
                    DR.Close()

                    ' The price number comes from the barcode row; "0" or empty means there is
                    ' nothing to price with.
                    If FiyTip = "0" Or FiyTip = "" Then
                        Beep()
                        Msg.Mesaj("Ürüne Ait Satış Fiyat No Belirtilmemiş." & vbNewLine & ("Ürün Satışa Uygun Değil ..."), True)
                        baglan.Close()
                        txtbarkod.Text = ""
                        txtbarkod.Focus()
                        AltToplam()
                        Exit Sub
                    End If

                    cmd.CommandText = "select TOP 1 STKFIYTUTAR from STKFIYAT WITH(NOLOCK) WHERE STKFIYSTKKOD=@StkKod AND STKFIYNO=@FiyTip"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@StkKod", StkKod)
                    cmd.Parameters.AddWithValue("@FiyTip", FiyTip)
                    DR = cmd.ExecuteReader()
                    If DR.Read = True Then
                        ' The price is rounded to 2 decimals, and a zero or negative price rejects
                        ' the entry.
                        Fiyat = Math.Round(CDec(DR("STKFIYTUTAR").ToString), 2)
                        DR.Close()
                        If Not Fiyat > 0 Then
                            Beep()
                            Msg.Mesaj("Ürüne Fiyat Tanımlanmamış." & vbNewLine & ("Ürün Satışa Uygun Değil ..."), True)
                            baglan.Close()
                            txtbarkod.Text = ""
                            txtbarkod.Focus()
                            AltToplam()
                            Exit Sub
                        End If
                    Else
                        DR.Close()
                        Beep()
                        Msg.Mesaj("Ürüne Ait Satış Fiyat No Tabloda Bulunamadı." & vbNewLine & ("Ürün Satışa Uygun Değil ..."), True)
                        baglan.Close()
                        txtbarkod.Text = ""
                        txtbarkod.Focus()
                        AltToplam()
                        Exit Sub
                    End If

                    ' The quantity is counted in the factor's units: 2 packs of a barcode with
                    ' factor 12 become 24.
                    Miktar = Miktar * If(KatSayi = 0, 1D, KatSayi)

                    '-------------------------------------------------------------------------------'
                    '-----------------------------------------EKLE----------------------------------' 
                    '-------------------------------------------------------------------------------'
                    Ekle(FiyTip, BarKod, StkKod, StkCins, StkBrm, Fiyat, StkKdvNo, TartiliBarKod, Miktar, KatSayi)
                    '-------------------------------------------------------------------------------'

                    txtbarkod.Text = ""
                    ' Focuses the last grid row, which is where a new line from Ekle lands.
                    TileView2.FocusedRowHandle = TileView2.DataRowCount - 1
                    baglan.Close()
                    txtbarkod.Text = ""
                    txtbarkod.Focus()
                    AltToplam()
                    If MiktarDegisti Then
                        ' The dialog opens on the row the quantity was added to, or on the last
                        ' row when Ekle appended one.
                        Dim frm As New FrmUrunDegistir(TileView2.GetDataRow(If(EkleSatir >= 0, EkleSatir, TileView2.DataRowCount - 1)), Nothing)
                        frm.ShowDialog()
                        AltToplam()
                    End If
                    Exit Sub
                Else
                    ' The barcode was found, but no stock card exists for its stock code.
                    DR.Close()
                    baglan.Close()
                    Beep()
                    Msg.Mesaj(("Ürün Bulunamadı ..."), True)
                    txtbarkod.Text = ""
                    txtbarkod.Focus()
                    AltToplam()
                    Exit Sub
                End If
            Else
                DR.Close()
                ' BarKod still holds the entered text, so Ekle can add to an earlier line by
                ' matching FATHARSTKKOD against it.
                StkKod = BarKod

                cmd.CommandText = "SELECT TOP 1 STKKOD,STKCINSI,STKBIRIM,STKGENKDVNO,STKOTOCIKFIY,STKCALFLAG,STKBRM2CAR FROM STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@StkKod", StkKod)
                DR = cmd.ExecuteReader()
                If DR.Read = True Then
                    ' This factor comes only from STKBRM2CAR, with 0 replaced by 1. In this path
                    ' the quantity is not multiplied; the factor only reaches Ekle as Carpan for
                    ' the second quantity.
                    Dim KatSayi As Decimal = DR("STKBRM2CAR").ToString
                    If KatSayi = 0 Then KatSayi = 1
                    If DR("STKCALFLAG").ToString.Trim = "0" Then
                        Beep()
                        Msg.Mesaj(DR("STKCINSI").ToString.Trim & vbNewLine & ("Ürünün Satışı Durdurulmuş."), True)
                        baglan.Close()
                        txtbarkod.Text = ""
                        txtbarkod.Focus()
                        AltToplam()
                        Exit Sub
                    End If
                    StkKod = DR("STKKOD").ToString.Trim
                    StkCins = DR("STKCINSI").ToString.Trim
                    StkBrm = DR("STKBIRIM").ToString.Trim
                    ' With no barcode row, the price number is the general setting
                    ' ParamSatisFiyNo.
                    FiyTip = ParamSatisFiyNo.ToString
                    StkKdvNo = DR("STKGENKDVNO").ToString.Trim
                    DR.Close()

                    If FiyTip = "0" Or FiyTip = "" Then
                        Beep()
                        Msg.Mesaj("Ürüne Ait Satış Fiyat No Belirtilmemiş." & vbNewLine & ("Ürün Satışa Uygun Değil ..."), True)
                        baglan.Close()
                        txtbarkod.Text = ""
                        txtbarkod.Focus()
                        AltToplam()
                        Exit Sub
                    End If

                    cmd.CommandText = "select TOP 1 STKFIYTUTAR from STKFIYAT WITH(NOLOCK) WHERE STKFIYSTKKOD=@StkKod AND STKFIYNO=@FiyTip"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@StkKod", StkKod)
                    cmd.Parameters.AddWithValue("@FiyTip", FiyTip)
                    DR = cmd.ExecuteReader()
                    If DR.Read = True Then
                        ' Unlike the barcode path, this price is used without rounding.
                        Fiyat = CDec(DR("STKFIYTUTAR").ToString)
                        DR.Close()
                        If Not Fiyat > 0 Then
                            Beep()
                            Msg.Mesaj("Ürüne Fiyat Tanımlanmamış." & vbNewLine & ("Ürün Satışa Uygun Değil ..."), True)
                            baglan.Close()
                            txtbarkod.Text = ""
                            txtbarkod.Focus()
                            AltToplam()
                            Exit Sub
                        End If
                    Else
                        DR.Close()
                        Beep()
                        Msg.Mesaj("Ürüne Ait Satış Fiyat No Tabloda Bulunamadı." & vbNewLine & ("Ürün Satışa Uygun Değil ..."), True)
                        baglan.Close()
                        txtbarkod.Text = ""
                        txtbarkod.Focus()
                        AltToplam()
                        Exit Sub
                    End If

                    '-------------------------------------------------------------------------------'
                    '-----------------------------------------EKLE----------------------------------' 
                    '-------------------------------------------------------------------------------'
                    Ekle(FiyTip, BarKod, StkKod, StkCins, StkBrm, Fiyat, StkKdvNo, TartiliBarKod, Miktar, KatSayi)
                    '-------------------------------------------------------------------------------'

                    txtbarkod.Text = ""
                    TileView2.FocusedRowHandle = TileView2.DataRowCount - 1
                    baglan.Close()
                    txtbarkod.Text = ""
                    txtbarkod.Focus()
                    AltToplam()
                    If MiktarDegisti Then
                        Dim frm As New FrmUrunDegistir(TileView2.GetDataRow(If(EkleSatir >= 0, EkleSatir, TileView2.DataRowCount - 1)), Nothing)
                        frm.ShowDialog()
                        AltToplam()
                    End If
                    Exit Sub
                Else
                    '------------------------------------STOKTA OLMAYAN URUN--------------------------'
                    DR.Close()
                    ' Unlike the other rejections, this one leaves the entered text in the box.
                    Beep()
                    baglan.Close()
                    Msg.Mesaj(("Ürün Bulunamadı ..."), True)
                    AltToplam()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' Any exception, including a failed CDec parse, ends the entry here.
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds quantity to an existing line with the same code and price number, or appends a new row
    ''' to dt. It records in EkleSatir which one happened, and Carpan must be nonzero because
    ''' quantities are divided by it.
    ''' </summary>
    Sub Ekle(ByVal FiyTip As String, ByVal BarKod As String, ByVal StkKod As String, ByVal StkCins As String, ByVal StkBrm As String, ByVal Fiyat As Decimal, ByVal StkKdvNo As Integer, ByVal Tartili As Boolean, ByVal Miktar As Decimal, ByVal Carpan As Decimal)
        Try
            Dim Miktar2 As Decimal = 0D
            ' Reset so that a new row leaves -1 for the caller.
            EkleSatir = -1
            If TileView2.DataRowCount = 0 Then
            Else
                For i = 0 To TileView2.DataRowCount - 1
                    ' Weighed items never combine with other lines; each weighing gets its own
                    ' row.
                    If Not Tartili Then
                        ' A matching row needs the same barcode and the same price number; a
                        ' different price number starts a separate line.
                        If TileView2.GetRowCellValue(i, "FATHARBARKOD").ToString.Trim = BarKod And FiyTip = TileView2.GetRowCellValue(i, "FATHARFIYTIP").ToString.Trim Then
                            ' Row holds 2 at price 10.50 and 1 more comes in with Carpan 12:
                            ' Miktar becomes 3, Miktar2 is 0.25 and the amount is 31.50. The row's
                            ' own price is used, not Fiyat.
                            Miktar = Miktar + CDec(TileView2.GetRowCellValue(i, "FATHARMIKTAR").ToString.Trim)
                            Miktar2 = Miktar / Carpan
                            EkleSatir = i
                            TileView2.SetRowCellValue(i, "FATHARMIKTAR2", Miktar2)
                            TileView2.SetRowCellValue(i, "FATHARMIKTAR", Miktar)
                            TileView2.SetRowCellValue(i, "FATHARTUTAR", Math.Round(Miktar * CDec(TileView2.GetRowCellValue(i, "FATHARFIYAT").ToString.Trim), 2, MidpointRounding.ToEven))
                            txtbarkod.Text = ""
                            TileView2.FocusedRowHandle = TileView2.DataRowCount - 1
                            baglan.Close()
                            txtbarkod.Focus()
                            AltToplam()
                            Exit Sub
                        ElseIf TileView2.GetRowCellValue(i, "FATHARSTKKOD").ToString.Trim = BarKod And FiyTip = TileView2.GetRowCellValue(i, "FATHARFIYTIP").ToString.Trim Then
                            Miktar = Miktar + CDec(TileView2.GetRowCellValue(i, "FATHARMIKTAR").ToString.Trim)
                            Miktar2 = Miktar / Carpan
                            EkleSatir = i
                            TileView2.SetRowCellValue(i, "FATHARMIKTAR2", Miktar2)
                            TileView2.SetRowCellValue(i, "FATHARMIKTAR", Miktar)
                            TileView2.SetRowCellValue(i, "FATHARTUTAR", Math.Round(Miktar * CDec(TileView2.GetRowCellValue(i, "FATHARFIYAT").ToString.Trim), 2, MidpointRounding.ToEven))
                            txtbarkod.Text = ""
                            TileView2.FocusedRowHandle = TileView2.DataRowCount - 1
                            baglan.Close()
                            txtbarkod.Focus()
                            AltToplam()
                            Exit Sub
                        End If
                    End If
                Next
            End If
            ' No row matched, so a new line is built. Its second quantity is Miktar over Carpan,
            ' for example 24 / 12 = 2.
            Miktar2 = Miktar / Carpan
            ' Values are positional and follow dt's column order. Under "BİLGİ FİŞİ", price and
            ' amount go in as 0.
            dt.Rows.Add(
                StkKod, StkCins, BarKod, StkBrm, Miktar, If(txtOzKod2.Text = "BİLGİ FİŞİ", 0D, Math.Round(Miktar * Fiyat, 2, MidpointRounding.ToEven)), If(txtOzKod2.Text = "BİLGİ FİŞİ", 0D, Fiyat), isl.kdvoran(StkKdvNo), FiyTip, Miktar2, Carpan
            )
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region
#Region "CARI"
    ''' <summary>
    ''' Loads the customer with the given code into the form fields, warns about or refuses
    ''' blacklisted customers, and reprices the grid lines at the customer's price number.
    ''' </summary>
    Sub CariGetir(ByVal carkod As String)
        Try
            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            Dim dr As SqlClient.SqlDataReader
            cmd.Connection = baglan
            cmd.CommandText = "select TOP 1 * FROM CARKART WITH(NOLOCK) WHERE CARKOD=@CarKod"
            cmd.Parameters.AddWithValue("@CarKod", carkod.ToString.Trim)
            dr = cmd.ExecuteReader()
            If dr.Read = True Then
                ' The warning text is shown before the blacklist check, so a blacklisted customer
                ' still gets it.
                If dr("CARUYARI").ToString.Trim <> "" Then Msg.Mesaj(dr("CARUYARI").ToString.Trim, False)
                ' A blacklisted customer exits before any field is filled, so the form keeps the
                ' previous customer.
                If dr("CARKARALISTEFLAG").ToString.Trim = "1" Then
                    Msg.Mesaj("Müşteri Kara Liste Olarak İşaretlenmiş." & vbNewLine & ("Veresiye Satış Yapılamaz ..."), True)
                    If baglan.State = ConnectionState.Open Then baglan.Close()
                    Exit Sub
                Else
                    txtcarkod.Text = dr("CARKOD").ToString.Trim
                    txtcarunvan.Text = dr("CARUNVAN").ToString.Trim
                    txtVerDaire.Text = dr("CARVERDAIRE").ToString.Trim
                    txtVergiHesNo.Text = dr("CARVERHESNO").ToString.Trim
                    txtOzKod2.Text = dr("CAROZKOD2").ToString.Trim
                    txtKrediLimit.EditValue = CDec(dr("CARKREDILIMIT").ToString)
                    txtbakiye.EditValue = CDec(dr("CARBAKIYE").ToString)
                    txtAciklama.Text = ""
                    ' The customer's sale price number (CARSTKSATISFIYNO); none or 0 keeps price number 1.
                    Dim CarFiyNo As String = dr("CARSTKSATISFIYNO").ToString.Trim
                    If CarFiyNo = "" Or CarFiyNo = "0" Then CarFiyNo = "1"
                    ' The e-invoice box follows CAREFATFLAG, and only "1" ticks it.
                    If dr("CAREFATFLAG").ToString.Trim = "1" Then
                        chkEFatura.Checked = True
                    Else
                        chkEFatura.Checked = False
                    End If
                    dr.Close()
                    ' With no tax number, the KIMMERNISNO from KIMLIKLER in the database named by
                    ' ObredexName is used instead.
                    If txtVergiHesNo.Text = "" Then
                        cmd.CommandText = "select TOP 1 KIMMERNISNO from " & ObredexName & "..KIMLIKLER WHERE KIMKOD=@CarKod"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@CarKod", carkod.ToString.Trim)
                        dr = cmd.ExecuteReader()
                        If dr.Read = True Then
                            txtVergiHesNo.Text = dr("KIMMERNISNO").ToString.Trim
                            dr.Close()
                        Else
                            dr.Close()
                        End If
                    End If
                    ' The image lookup runs only when neither EArsiv nor EFatura is set. If a row
                    ' is found, txtresim is left as it is; if not, it shows the error image.
                    If EArsiv Or EFatura Then
                    Else
                        cmd.CommandText = "SELECT TOP 1 RESIMDETAY FROM RESIMLER WHERE RESIMKOD=@CarKod AND RESIMMODUL=2 AND RESIMITEMNO=1"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@CarKod", carkod.ToString)
                        dr = cmd.ExecuteReader()
                        If dr.Read = True Then
                            dr.Close()
                        Else
                            dr.Close()
                            txtresim.Image = My.Resources.Resources.ResimHata2
                        End If
                    End If

                    'BAKİYE ---------------------------------------------------------------------------
                    cmd.CommandText = "SELECT ISNULL(SUM(FATFISGENTOPLAM),0) TUTAR FROM FATFIS WITH(NOLOCK) " & vbNewLine &
                        "WHERE FATFISCARKOD=@CarKod AND FATFISIPTALFLAG=0 AND FATFISGCFLAG=2 AND FATFISTRNREFNO=0 AND FATFISIADEFLAG=0"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@CarKod", txtcarkod.Text.Trim)
                    ' Adds the totals of sales invoices that are not cancelled, not returns and
                    ' have no transfer reference to the stored balance; CARBAKIYE 100 plus open
                    ' invoices of 250 gives 350.
                    txtbakiye.EditValue = CDec(txtbakiye.EditValue) + CDec(cmd.ExecuteScalar)
                    '----------------------------------------------------------------------------------
                    cmd.CommandText = "SELECT TOP 1 * FROM ADRESLER WITH(NOLOCK) WHERE ADRMODUL=2 AND ADRKOD1=@CarKod AND ADRITEMNO=1"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@CarKod", carkod.ToString.Trim)
                    dr = cmd.ExecuteReader()
                    If dr.Read = True Then
                        ' The three address lines are joined with spaces, and the e-mail is the
                        ' first non-empty one of three.
                        txtAdres.Text = dr("ADRADRES1").ToString.Trim & " " & dr("ADRADRES2").ToString.Trim & " " & dr("ADRADRES3").ToString.Trim
                        txtEPosta.Text = dr("ADREMAIL1").ToString.Trim
                        If txtEPosta.Text = "" Then txtEPosta.Text = dr("ADREMAIL2").ToString.Trim
                        If txtEPosta.Text = "" Then txtEPosta.Text = dr("ADREMAIL3").ToString.Trim
                        dr.Close()
                    Else
                        dr.Close()
                        txtEPosta.Text = ""
                        txtAdres.Text = ""
                    End If
                    ' Every line is repriced at the customer's price number. A line with no such
                    ' price keeps its current price and amount.
                    Dim PesinFiy As Decimal = 0D
                    For i = 0 To TileView2.DataRowCount - 1
                        ' On an information slip, every line's price and amount are zeroed with no
                        ' lookup.
                        If txtOzKod2.Text = "BİLGİ FİŞİ" Then
                            TileView2.SetRowCellValue(i, "FATHARFIYAT", 0)
                            TileView2.SetRowCellValue(i, "FATHARTUTAR", 0)
                        Else
                            Dim StkKod = TileView2.GetRowCellValue(i, "FATHARSTKKOD").ToString
                            Dim Miktar = CDec(TileView2.GetRowCellValue(i, "FATHARMIKTAR").ToString)
                            cmd.CommandText = "select TOP 1 STKFIYTUTAR from STKFIYAT WITH(NOLOCK) WHERE STKFIYSTKKOD=@StkKod AND STKFIYNO=@FiyNo"
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@StkKod", StkKod)
                            cmd.Parameters.AddWithValue("@FiyNo", CarFiyNo)
                            ' Closing the reader that is already closed is harmless and makes sure
                            ' the connection is free before the next reader.
                            dr.Close()
                            dr = cmd.ExecuteReader()
                            If dr.Read = True Then
                                PesinFiy = CDec(dr("STKFIYTUTAR").ToString)
                                dr.Close()
                                TileView2.SetRowCellValue(i, "FATHARFIYAT", PesinFiy)
                                TileView2.SetRowCellValue(i, "FATHARTUTAR", Math.Round(Miktar * PesinFiy, 2, MidpointRounding.ToEven))
                            Else
                                dr.Close()
                            End If
                        End If
                    Next
                    ' Totals are recalculated once, after all lines are repriced.
                    AltToplam()
                End If

            Else
                ' With no customer found, the form fields stay as they were and only the image
                ' changes: the e-archive icon when EArsiv or EFatura is set, otherwise the error
                ' image.
                dr.Close()
                If EArsiv Or EFatura Then
                    txtresim.Image = My.Resources.Resources.e_arsiv9632
                Else
                    txtresim.Image = My.Resources.Resources.ResimHata2
                End If
            End If
        Catch ex As Exception
            ' On an error, the customer fields are cleared and the error image is shown, so
            ' half-loaded data is not left on the form.
            txtresim.Image = My.Resources.Resources.ResimHata2
            txtcarkod.Text = ""
            txtcarunvan.Text = ""
            txtOzKod2.Text = ""
            txtKrediLimit.EditValue = 0D
            txtbakiye.EditValue = 0D
            txtAciklama.Text = ""
            txtAdres.Text = ""
            txtEPosta.Text = ""
            Msg.Hata(ex)
        End Try
    End Sub
#End Region
End Class
