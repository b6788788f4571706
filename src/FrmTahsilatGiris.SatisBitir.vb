Imports ObredexHizliSatisLibrary

Partial Public Class FrmTahsilatGiris
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside the '...' literals of the SQL text
    ''' built below: A'B becomes A''B.
    ''' </summary>
    Private Shared Function SqlMetin(ByVal deger As String) As String
        Return Replace(deger, "'", "''")
    End Function

    ''' <summary>
    ''' Saves the sale in one of four ways. These are a receipt printed on the device, a receipt
    ''' without a device, an invoice, or a gift voucher sale. Each writes the FATFIS header, FATHAR
    ''' lines and FATFISTOPLAM payments in one transaction, then advances ParamFatFisRefNo and
    ''' closes the form.
    ''' </summary>
    Private Sub Btnok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnok.Click
        ' rprint starts as Nothing and only device calls assign it, so it stays Nothing in the
        ' gift voucher and no-device paths. In the device receipt path, when the drawer was not
        ' opened, the first item check sees Nothing and sends the items.
        Dim rprint As CPResponse
        Try
#Region "EInvoice"


            ' Belge is set only when there is no gift voucher. It is also left unchanged for a
            ' non-receipt sale when both EFatura and EArsiv are off. Later branches compare it
            ' with EArsiv and with 0.
            If HediyeCekiVarFlag = False Then
                ' A receipt sale always gets the receipt type, whatever the e-document settings
                ' say. Only non-receipt sales read chkEFatura.
                If tip = SatisTipi.Fis Then
                    Belge = EFaturaKontrol.BelgeTipleri.Fiş
                Else
                    If Program.EFatura = True Or Program.EArsiv = True Then
                        ' With e-documents enabled, the checkbox picks EFatura; otherwise the sale
                        ' becomes EArsiv.
                        If frm.chkEFatura.Checked = True Then
                            Belge = EFaturaKontrol.BelgeTipleri.EFatura
                        Else
                            Belge = EFaturaKontrol.BelgeTipleri.EArsiv
                        End If

                    End If

                End If
            Else

            End If

#End Region
            ' A change amount below zero after rounding means the sale is not fully paid, so
            ' SimpleButton15_Click is run first. Math.Round to 2 places uses banker's rounding, so
            ' -0.004 becomes 0.00 and -0.005 becomes 0.00, and neither counts as underpaid.
            If Math.Round(CDec(txtParaUstu.EditValue), 2) < 0 Then
                ' The handler is called directly with this click's sender and arguments.
                ' txtParaUstu is read again afterwards, so whatever that handler leaves in the box
                ' decides the second test.
                SimpleButton15_Click(sender, e)
            End If

            ' This is checked again after SimpleButton15_Click. The sale stops only if the change
            ' is still negative once that handler has run.
            If Math.Round(CDec(txtParaUstu.EditValue), 2) < 0 Then
                Msg.Mesaj("Tutarın Tamamı Tahsil Edilmemiş İşleme Devam Edilemez ...", True)
                Exit Sub
            End If
            ' irsaliyekapat becomes True when a payment row has type "1". The device branch sets
            ' it while printing payments, the no-device branch scans the rows before saving, and
            ' the invoice and gift branches set it while inserting payments. In the receipt
            ' branches it drives FATFISKAPFLAG, and wherever it is read before FaturaYaz it picks
            ' form type 2 over 1.
            Dim irsaliyekapat As Boolean = False
            Dim kalanbakiye As Decimal = 0
            ' odemesekli becomes True when a type "2" row is met. In the invoice and gift branches
            ' it is ORed with pos into isitfcekildi, so one type "2" row is enough to store 0 in
            ' FATFISKAPFLAG there.
            Dim odemesekli As Boolean = False

            ' pos decides whether FATFISBANREFNO gets ParamBanFisRefNo or 0.
            Dim pos As Boolean = False

            ' HediyeCekiVarFlag splits the click in two. False runs the drawer step and then one
            ' of the receipt or invoice paths, chosen by tip and chkOKC. True skips every device
            ' call and goes straight to the gift voucher save.
            If HediyeCekiVarFlag = False Then
                Dim dvc As IBridge
                ' dvc is used only by the drawer step and by the receipt path that also requires
                ' chkOKC. The drawer flag is forced off below when chkOKC is unchecked, so dvc is
                ' not dereferenced while it is Nothing.
                If chkOKC.Checked = True Then
                    dvc = frm.bridge
                Else
                    dvc = Nothing
                End If
                ' Without a device dvc is Nothing, so the drawer flag is forced off and OpenDrawer
                ' is never called on Nothing.
                If chkOKC.Checked = False Then
                    CekmeceAc = False
                End If
                ' CekmeceAc is not local to this method, so the False written above outlives this
                ' click and stays in effect for later sales until something else sets it.
                If CekmeceAc Then
                    Try
                        ' The drawer response is kept in rprint. In the item-by-item path its
                        ' ErrorCode is checked before any item is sent, so a drawer response other
                        ' than 0 or 3 keeps the items from printing.
                        rprint = New CPResponse(dvc.Printer.OpenDrawer())
                    Catch ex As Exception
                        ' rprint may still be Nothing when the first OpenDrawer throws. The If
                        ' guard keeps the message from failing while it is built.
                        Msg.Mesaj("Çekmece Hatası:Fotoğrafını Çek Bana Bildir..." + If(rprint IsNot Nothing, rprint.ErrorCode.ToString, "") + vbCrLf + vbCrLf +
                                ex.Message + vbCrLf + ex.StackTrace,
                            True)
                        ' After reporting the failure the drawer open is tried once more, outside
                        ' any handler. A second failure goes to the outer catch.
                        rprint = New CPResponse(dvc.Printer.OpenDrawer())
                    End Try

                End If

                ' In the device receipt path, items, payments and remarks go to the device first.
                ' The database is written only after the last device response has ErrorCode 0 or
                ' 3. The receipt is voided on the failures checked along the way.
                If tip = SatisTipi.Fis And chkOKC.Checked = True Then
                    Try

                    Catch ex As Exception
                        Msg.Mesaj(ex.Message, False)
                    End Try

                    ' JsonStr chooses between two ways of sending the items. When it is empty,
                    ' each grid row is printed as a department sale. Otherwise a document header
                    ' and then the whole JsonStr document are sent.
                    If JsonStr = "" Then
                        ' Item lines are sent when there is no previous device response or it has
                        ' ErrorCode 0 or 3. Otherwise the error is shown, no items are printed, and the flow
                        ' still goes on to the payments.
                        If rprint Is Nothing OrElse rprint.ErrorCode = 0 OrElse rprint.ErrorCode = 3 Then
                            ' The rows of TileView2 on frm are the sale lines, and the same rows
                            ' are written to FATHAR later. The printed items and the saved items
                            ' therefore come from one grid.
                            For i As Integer = 0 To frm.TileView2.DataRowCount - 1
                                ' Every Case below assigns dcodeint, so the start value of 1 is
                                ' always overwritten.
                                Dim dcodeint As Integer = 1
                                ' The cell is converted through its string form, so the rate is
                                ' parsed with the current culture.
                                Dim dcode As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARKDVYUZ").ToString

                                ' The VAT percent chooses the register department: 20→6, 10→5,
                                ' 18→4, 8→3, 1→2, and any other rate, 0 included, →1.
                                ' Convert.ToInt32 rounds to even first, so 0.5 becomes 0
                                ' (department 1) and 1.5 becomes 2 (department 1).
                                Select Case Convert.ToInt32(dcode)
                                    Case 20
                                        dcodeint = 6
                                    Case 10
                                        dcodeint = 5
                                    Case 18
                                        dcodeint = 4
                                    Case 8
                                        dcodeint = 3
                                    Case 1
                                        dcodeint = 2
                                    Case Else
                                        dcodeint = 1
                                End Select

                                ' Quantity and price are sent as the cells' ToString text, and the
                                ' item name goes through FixTurkishUpperCase first. Each call
                                ' overwrites rprint, so after the loop it holds only the last
                                ' item's response.
                                rprint = New CPResponse(dvc.Printer.PrintDepartment(dcodeint,
                                                            frm.TileView2.GetRowCellValue(i, "FATHARMIKTAR").ToString,
                                                            frm.TileView2.GetRowCellValue(i, "FATHARFIYAT").ToString,
                                                            FixTurkishUpperCase(frm.TileView2.GetRowCellValue(i, "FATHARSTKCINS").ToString),
                                                            -1))
                                ' A failed item only shows its error. The loop goes on with the
                                ' next item and does not void the receipt.
                                If rprint.ErrorCode = 0 Then Continue For
                                Msg.Mesaj(rprint.ErrorMessage + vbCrLf + rprint.GetNextParam + vbCrLf +
                                            rprint.ErrorCode.ToString + "336.Satır", True)
                            Next
                        Else
                            ' When the earlier response blocks the items, the receipt gets no item
                            ' lines. The payment, remark and close calls are still sent, and
                            ' whatever those calls leave in rprint decides whether the sale is
                            ' saved.
                            Msg.Mesaj(rprint.ErrorMessage + vbCrLf + rprint.GetNextParam + vbCrLf +
                                            rprint.ErrorCode.ToString + " 340.Satır", True)
                        End If

                    Else
                        Try
                            ' The header call comes first, and the JSON document is sent only when
                            ' it returns ErrorCode 0. ErrorCode 8 shows the paper message and any
                            ' other code shows nothing. In both cases the JSON is skipped, yet the
                            ' status check below still runs.
                            rprint = New CPResponse(dvc.Printer.PrintDocumentHeader)
                            If rprint.ErrorCode = 0 Then
                                rprint = New CPResponse(dvc.Printer.PrintJSONDocumentDeptOnly(JsonStr))
                            ElseIf rprint.ErrorCode = 8 Then
                                Msg.Mesaj("Yazıcıda Kağıt Bitti Lütfen Kağıt Takınız ...", True)
                            End If

                            ' After the JSON document, status 5 or 2 continues. Any other status
                            ' voids the receipt and exits before anything is saved.
                            rprint = New CPResponse(dvc.Printer.CheckPrinterStatus())
                            If rprint.StatusCode = 5 Then
                            ElseIf rprint.StatusCode = 2 Then
                            Else
                                rprint = New CPResponse(dvc.Printer.VoidReceipt())
                                Msg.Mesaj("Belge İptal Edildi ...", True)
                                Exit Sub
                            End If
                        Catch ex As Exception
                            ' If any call in this block throws, the error is shown and the drawer
                            ' is opened. The flow then goes on to the payments with the drawer
                            ' response in rprint, instead of voiding the receipt.
                            Msg.Mesaj(ex.Message + If(rprint IsNot Nothing, rprint.ErrorMessage + vbCrLf + rprint.ErrorCode.ToString(), "") + vbCrLf + "348.satır",
                                    False)
                            rprint = New CPResponse(dvc.Printer.OpenDrawer())
                        End Try
                    End If

                    Dim odemesekli1 As Boolean = False
                    ' Only payment types "2", "6" and "1" are sent to the device. Rows of any
                    ' other type are skipped here but are still saved to FATFISTOPLAM later.
                    For i As Integer = 0 To GridView1.DataRowCount - 1
                        Dim odemetipi As Integer = 0
                        ' odemetipi is reset to 0 for every row, so type "1" rows are printed with
                        ' payment type 0 and code 7.
                        Dim odemekodu As Integer = 0
                        ' The payment type is compared as trimmed text, so " 2" matches "2". "02"
                        ' matches no Case, so that row is neither sent to the device nor flagged,
                        ' though it is still inserted later.
                        Select Case GridView1.GetRowCellValue(i, "FTISLTIP").ToString.Trim()
                            ' Type "2" rows are printed with payment type 0 and code 0 and set
                            ' odemesekli. Only this Case reads the printer status before
                            ' PrintPayment.
                            Case "2"
                                odemetipi = 0
                                odemekodu = 0
                                odemesekli = True
                                Try
                                    rprint = New CPResponse(dvc.Printer.CheckPrinterStatus())
                                    ' ErrorCode 8 only shows the paper message. PrintPayment is
                                    ' still sent once the message is closed.
                                    If rprint.ErrorCode = 8 Then
                                        Msg.Mesaj("Lütfen Yazıcıya Kağıt Yerleştiriniz ..." + vbCrLf +
                                                "Kağıt Takıldıktan Sonra Tamama Basınız ...", True)
                                    End If

                                    ' The FTTUTAR cell is passed as the raw cell object, not as
                                    ' text, unlike the department sale call, which sends strings.
                                    rprint = New CPResponse(dvc.Printer.PrintPayment(odemetipi, odemekodu,
                                                                GridView1.GetRowCellValue(i, "FTTUTAR")))
                                    ' A rejected payment voids the whole receipt and exits, so no
                                    ' database record is written.
                                    If rprint.ErrorCode <> 0 Then
                                        rprint = New CPResponse(dvc.Printer.VoidReceipt())
                                        Msg.Mesaj("Belge İptal Edildi ...", True)
                                        Exit Sub
                                    End If
                                Catch ex As Exception
                                    ' This catch shows the error and opens the drawer. The loop
                                    ' then moves on to the next payment row without voiding, and
                                    ' the drawer response stays in rprint for the later checks.
                                    Msg.Mesaj(ex.Message + rprint.ErrorMessage + vbCrLf + ex.StackTrace + vbCrLf +
                                            rprint.ErrorCode.ToString, False)
                                    rprint = New CPResponse(dvc.Printer.OpenDrawer())
                                End Try
                            Case "6"
                                ' Type "6" rows are not sent through PrintPayment in this loop.
                                ' The trimmed amount text and dvc go to FrmTahsilatGirisPos, and
                                ' only its islemonay value after the modal dialog closes matters
                                ' here. Later payment rows wait until that dialog returns.
                                odemetipi = 1
                                odemekodu = 1
                                ' pos is set before the card dialog runs. A saved sale with a type
                                ' "6" row therefore always stores ParamBanFisRefNo in
                                ' FATFISBANREFNO.
                                pos = True
                                Dim pf As New FrmTahsilatGirisPos(GridView1.GetRowCellValue(i, "FTTUTAR").ToString.Trim(),
                                                                  dvc)
                                pf.ShowDialog()
                                ' islemonay 1 and 2 both go on to the next payment row. 0 voids
                                ' the receipt with a message, and any other value voids it
                                ' silently. In both void cases the method exits without saving.
                                If pf.islemonay = 1 Then
                                ElseIf pf.islemonay = 2 Then
                                    Continue For
                                ElseIf pf.islemonay = 0 Then
                                    rprint = New CPResponse(dvc.Printer.VoidReceipt())
                                    Msg.Mesaj("Belge İptal Edildi ...", True)
                                    Exit Sub
                                Else
                                    rprint = New CPResponse(dvc.Printer.VoidReceipt())
                                    Exit Sub
                                End If
                            Case "1"
                                ' With several type "1" rows the flag simply stays True, because
                                ' no count is kept.
                                If irsaliyekapat = False Then
                                    irsaliyekapat = True
                                Else

                                End If
                                Try
                                    ' No status check comes before this call, and a non-zero
                                    ' ErrorCode does not void the receipt here. The response waits
                                    ' in rprint and is judged at the check after the remark lines,
                                    ' unless a later payment or remark call replaces it first.
                                    rprint = New CPResponse(dvc.Printer.PrintPayment(odemetipi, 7,
                                                                                     GridView1.GetRowCellValue(i,
                                                                                                               "FTTUTAR")))

                                Catch ex As Exception
                                    ' Unlike the type "2" catch, this one shows the error without
                                    ' opening the drawer, and the loop goes on to the next row.
                                    Msg.Mesaj(ex.Message + rprint.ErrorMessage + vbCrLf + ex.StackTrace + vbCrLf +
                                                rprint.ErrorCode.ToString, False)
                                End Try
                        End Select
                    Next
                    Try
                        ' Blank or whitespace-only notes print no remark lines. Each line is
                        ' right-padded to 45 characters: an 11-character line gets 34 spaces.
                        ' PadRight does not shorten longer lines.
                        If txtAciklama.Text.Trim <> "" Then
                            ' Lines holds the raw lines, not trimmed. A note with an empty middle
                            ' line therefore sends 45 spaces for that line, and the leading spaces
                            ' of each line are kept.
                            Dim gg As String() = txtAciklama.Lines
                            If gg.Count > 0 Then
                                For v = 0 To gg.Count - 1
                                    gg(v) = gg(v).PadRight(45)
                                Next
                                ' All padded lines go in one call, and its response replaces
                                ' rprint for the error check that follows.
                                rprint = New CPResponse(dvc.Printer.PrintRemarkLine(gg))
                            End If
                        End If
                    Catch ex As Exception
                        ' A failure while printing remarks opens the drawer instead of voiding.
                        ' The drawer response then becomes the one the next check reads.
                        rprint = New CPResponse(dvc.Printer.OpenDrawer())
                    End Try
                    Try
                        ' rprint holds the last device response, from the remark lines, a payment
                        ' or OpenDrawer. A non-zero code voids the receipt and exits without
                        ' saving.
                        If rprint.ErrorCode <> 0 Then
                            rprint = New CPResponse(dvc.Printer.VoidReceipt())
                            Msg.Mesaj("Belge İptal Edildi ...", True)
                            Exit Sub
                        End If
                        rprint = New CPResponse(dvc.Printer.CheckPrinterStatus())
                        ' Status 5 closes the receipt. Status 4 shows a message and exits with the
                        ' receipt left open and nothing saved. Any other status neither closes nor
                        ' exits.
                        If rprint.StatusCode = 5 Then
                            ' The close response replaces rprint, so the save test below reads the
                            ' CloseReceipt result. When the status is neither 5 nor 4, rprint
                            ' still holds the status response and that decides instead.
                            rprint = New CPResponse(dvc.Printer.CloseReceipt(False))
                        ElseIf rprint.StatusCode = 4 Then
                            Msg.Mesaj("Ödeme Bekliyor ...", True)
                            Exit Sub
                        End If
                    Catch ex As Exception
                        ' Any exception in this block leaves the method without saving and without
                        ' voiding the receipt.
                        Msg.Mesaj(ex.Message + rprint.ErrorMessage + rprint.ErrorCode.ToString() +
                                ex.StackTrace.ToString, False)
                        Exit Sub
                    End Try


                    ' The sale is saved only if the last device response has ErrorCode 0 or 3. Any
                    ' other code leaves the form open with nothing written to the database. CInt
                    ' on GetNextParam throws on a non-numeric value, and the outer handler reports
                    ' it before any transaction starts.
                    If rprint.ErrorCode = 0 Or rprint.ErrorCode = 3 Then
                        Dim TahsilatRprint As Integer = CInt(rprint.GetNextParam())

                        ' The connection is closed if open and then reopened, so the transaction
                        ' always starts on a freshly opened connection.
                        If baglan.State = ConnectionState.Open Then baglan.Close()
                        baglan.Open()
                        ' One command object serves every insert of this sale. Its CommandText is
                        ' replaced before each ExecuteNonQuery, while its connection and
                        ' transaction stay the same.
                        Dim cmd3 As New SqlClient.SqlCommand
                        cmd3.Connection = baglan
                        Dim transaction3 As SqlClient.SqlTransaction

                        ' Start a local transaction.
                        transaction3 = baglan.BeginTransaction()
                        ' SqlClient refuses to run a command on a connection with a pending local
                        ' transaction unless the command carries that transaction. This assignment
                        ' is therefore needed for every statement that follows.
                        cmd3.Transaction = transaction3
                        Try
                            ' nw is read once, so the header and every line get the same FATFISTAR
                            ' and FATHARTAR date, even across midnight. FATFISSAAT and
                            ' FATFISHAZTAR call Now again while the SQL text is built.
                            Dim nw As DateTime = Now
                            Dim isirsaliyekapat As Integer = 0
                            ' The flag is inverted: a type "1" payment stores 0 in FATFISKAPFLAG,
                            ' and its absence stores 1.
                            If irsaliyekapat = True Then
                                isirsaliyekapat = 0
                            Else
                                isirsaliyekapat = 1
                            End If
                            ' fistipi fills FATFISGCFLAG in the header and FATHARGCFLAG in every
                            ' line, so the value 2 is shared by both tables.
                            Dim fistipi As Integer = 2
                            ' Besides the header column, fistip also fills FATHARIADE in every
                            ' line, so header and lines always agree on it.
                            Dim fistip As Integer = 0
                            Dim isyerbankodu1 As Integer = 1
                            ' The customer code is trimmed and stored even when empty. The same
                            ' value goes to FATFISCARKOD and to FATHARCARKOD in each line.
                            Dim carkod1 As String = frm.txtcarkod.Text.Trim

                            Dim carunvan As String = frm.txtcarunvan.Text.Trim
                            Dim verdaire As String = frm.txtVerDaire.Text.Trim
                            ' After removing spaces, a number of up to 10 characters goes to
                            ' FATFISVERHESNO and a longer one to FATFISTCKIMLIKNO. The value
                            ' stored keeps its spaces: "123 456 7890" strips to 10 characters and
                            ' is stored as typed. An empty box leaves both fields empty.
                            Dim vergihes As String = IIf(frm.txtVergiHesNo.Text.Trim = "", "",
                                                         IIf(frm.txtVergiHesNo.Text.Trim.Replace(" ", "").Length <= 10,
                                                             frm.txtVergiHesNo.Text.Trim, ""))
                            ' Exactly one of vergihes and vergitc is filled when the box is not
                            ' blank, because the stripped length is either at most 10 or more than
                            ' 10. An 11-character number fills FATFISTCKIMLIKNO and leaves
                            ' FATFISVERHESNO empty.
                            Dim vergitc As String = IIf(frm.txtVergiHesNo.Text.Trim = "", "",
                                                        IIf(frm.txtVergiHesNo.Text.Trim.Replace(" ", "").Length > 10,
                                                            frm.txtVergiHesNo.Text.Trim, ""))
                            ' The parts start empty, so any part the address does not reach is
                            ' stored as an empty string rather than NULL.
                            Dim asyer, asyer1, asyer2 As String
                            asyer = ""
                            asyer1 = ""
                            asyer2 = ""
                            ' The address is cut into 80-character parts. A 200-character address
                            ' gives 0–79, 80–159 and 160–199. An address longer than 240 matches
                            ' no Case, so all three parts stay empty.
                            Select Case frm.txtAdres.Text.Trim.Length
                                ' An empty address falls into this first Case, so all three
                                ' address columns are stored empty.
                                Case <= 80
                                    asyer = frm.txtAdres.Text.Trim
                                Case <= 160
                                    asyer = frm.txtAdres.Text.Trim.Substring(0, 80)
                                    asyer1 = frm.txtAdres.Text.Trim.Substring(80)
                                Case <= 240
                                    asyer = frm.txtAdres.Text.Trim.Substring(0, 80)
                                    asyer1 = frm.txtAdres.Text.Trim.Substring(80, 80)
                                    asyer2 = frm.txtAdres.Text.Trim.Substring(160)

                            End Select
                            ' The VALUES list must match the column list one to one. For example,
                            ' fistip fills FATFISIADEFLAG, isyerbankodu1 fills FATFISKDVDAHILFLAG,
                            ' TahsilatRprint fills FATFISEVRAKNO1, and Belge is written to
                            ' FATFISEFATFLAG as its numeric value. Inserting or moving a column
                            ' means shifting every value after it.
                            cmd3.CommandText =
                                "INSERT INTO " + Program.ObredexName.ToString.Trim() +
                                "..FATFIS(FATFISTAR, FATFISREFNO, FATFISTIPI, FATFISGCFLAG,
FATFISKAYONC, FATFISIPTALFLAG, FATFISKAYNAK, FATFISSTKREFNO, FATFISCARREFNO, FATFISMUHREFNO, FATFISKASREFNO, FATFISBANREFNO, FATFISKAPFLAG, FATFISBASFLAG, FATFISOZELFIS,
FATFISDEPOFLAG, FATFISIADEFLAG, FATFISKDVDAHILFLAG, FATFISANADEPO, FATFISSATKOD, FATFISCARKOD, FATFISCARUNVAN, FATFISADRESNO, FATFISADRES1, FATFISADRES2, FATFISADRES3,
FATFISVERDAIRE, FATFISVERHESNO, FATFISSAAT, FATFISEVRAKNO1, FATFISEVRAKNO2, FATFISEVRAKNO3, FATFISOZKOD1, FATFISOZKOD2, FATFISOZKOD3, FATFISHAZKOD, FATFISHAZTAR, FATFISHAZNOT,
FATFISMALTOP, FATFISBRUTTOPLAM, FATFISKDVMATRAHI, FATFISKDVTUTARI, FATFISARATOPLAM, FATFISGENTOPLAM, FATFISSEVNO, FATFISISYKOD, FATFISTCKIMLIKNO, FATFISEFATFLAG, FATFISACIKLAMA1, FATFISACIKLAMA2)
                        VALUES('" + nw.ToString("yyyyMMdd") + "','" + CStr(Program.ParamFatFisRefNo) + "',
                        '" + CStr(Program.ParamFisTip) + "','" + CStr(fistipi) + "',1,0,3,'" +
                                CStr(Program.ParamStkFisRefNo) + "',
                        '" + CStr(Program.ParamCarFisRefNo) + "',0,0,'" +
                                CStr(IIf(pos = True, Program.ParamBanFisRefNo, 0)) + "',
                        '" + CStr(isirsaliyekapat) + "',1,0,0,'" + CStr(fistip) + "','" + CStr(isyerbankodu1) + "','" +
                                SqlMetin(Program.ParamDepkod) + "','" + SqlMetin(Program.KULKOD) + "','" + SqlMetin(carkod1) + "','" + SqlMetin(carunvan) +
                                "',
                        1,'" + SqlMetin(asyer) + "','" + SqlMetin(asyer1) + "','" + SqlMetin(asyer2) + "','" + SqlMetin(verdaire) + "','" + SqlMetin(vergihes) + "','" +
                                Now.ToString("HH:mm") + "','" + CStr(TahsilatRprint) + "','','','OBREDEX','','',
                        '" + SqlMetin(Program.KULKOD) + "','" + Now.ToString("yyyyMMdd HH:mm:ss") + "','" + SqlMetin(Program.KULADI) +
                                "',  '" +
                                isl.rakamcevir(frm.txtMalTop.EditValue.ToString) + "',
                        '" + isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "','" +
                                isl.rakamcevir(frm.txtMalTop.EditValue.ToString) + "','" +
                                isl.rakamcevir(frm.txtKdvTop.EditValue.ToString) + "',
                        '" + isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "','" +
                                isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "',5,'" + SqlMetin(Program.ParamDepkod) +
                                "','" + SqlMetin(vergitc) + "','" + CStr(Belge) + "',
                        '" + SqlMetin(txtAciklama.Text.Trim) + "','" + SqlMetin(frm.txtEPosta.Text.Trim) + "')"
                            ' The header is inserted first. If it or any later insert throws, the
                            ' catch rolls the transaction back, so no partial rows of this sale
                            ' remain once the rollback runs.
                            cmd3.ExecuteNonQuery()
                            ' FATHARSIRANO is 1-based: the first grid row is saved as 1.
                            For i As Integer = 0 To frm.TileView2.DataRowCount - 1
                                ' Each cell is turned into text and then into Decimal with the
                                ' current culture. An empty or non-numeric cell throws here, and
                                ' the sale is rolled back.
                                Dim stkkartkdv As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARKDVYUZ").ToString.Trim
                                Dim stktutar As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARTUTAR").ToString.Trim
                                Dim stkfiyat As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARFIYAT").ToString.Trim
                                ' kdvtutar is the line amount without VAT and toplamtutar is the
                                ' VAT part. For 120.00 at 20%, kdvtutar = 120 / 1.2 = 100.00 and
                                ' toplamtutar = 20.00. At 0% kdvtutar equals stktutar and
                                ' toplamtutar is 0. Neither value is rounded here, so 100 at 18%
                                ' stores 84.745762711864... as kdvtutar.
                                Dim kdvtutar As Decimal = stktutar / (1 + (stkkartkdv / 100))
                                Dim toplamtutar As Decimal = stktutar - (stktutar / (1 + (stkkartkdv / 100)))
                                ' FATHARKDVMATRAH and FATHARNETTUTAR get kdvtutar, FATHARKDVTUTAR
                                ' gets toplamtutar and FATHARTOPLAMTUT gets stktutar.
                                ' FATHARNETFIYAT gets the unit price without VAT, so a price of
                                ' 60.00 at 20% stores 60 / 1.2 = 50. FATHARSIRANO is i + 1,
                                ' FATHARKODTIP is 1 and FATHARACIKLAMA is empty.
                                cmd3.CommandText =
                                    "INSERT INTO " + Program.ObredexName +
                                    "..FATHAR(FATHARTAR,FATHARREFNO,
FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARIPTALFLAG,FATHARKAYNAK,
FATHARIADE,FATHARCARKOD,FATHARSIRANO,FATHARKODTIP,FATHARSTKKOD,FATHARSTKCINS,FATHARSTKBRM,FATHARDEPOKOD,
FATHARBARKOD,FATHARMIKTAR,FATHARFIYTIP,FATHARFIYAT,FATHARTUTAR,FATHARACIKLAMA,FATHARKDVYUZ,FATHARKDVMATRAH,
FATHARKDVTUTAR,FATHARTOPLAMTUT,FATHARSATKOD,FATHARNETTUTAR,FATHARNETFIYAT,FATHAREFATFLAG)
                            VALUES('" + nw.ToString("yyyyMMdd") + "',
'" + CStr(Program.ParamFatFisRefNo) + "','" + CStr(Program.ParamFisTip) + "','" + CStr(fistipi) + "',1,0,3,
'" + CStr(fistip) + "','" + SqlMetin(carkod1) + "','" + CStr(i + 1) + "',1,'" +
                                    SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKKOD").ToString.Trim()) + "',
'" + SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKCINS").ToString.Trim()) +
                                    "','" + SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKBRM").ToString.Trim()) + "',
'" + SqlMetin(Program.ParamDepkod) + "','" + SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARBARKOD").ToString.Trim()) +
                                    "',
'" + isl.rakamcevir(frm.TileView2.GetRowCellValue(i, "FATHARMIKTAR").ToString.Trim) + "','" +
                                    SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARFIYTIP").ToString.Trim) + "',
'" + isl.rakamcevir(stkfiyat.ToString) + "','" + isl.rakamcevir(stktutar.ToString) +
                                    "',
'','" + isl.rakamcevir(stkkartkdv.ToString) + "','" + isl.rakamcevir(kdvtutar.ToString) + "','" +
                                    isl.rakamcevir(toplamtutar.ToString) + "',
'" + isl.rakamcevir(stktutar.ToString) + "','" + SqlMetin(Program.KULKOD) + "','" + isl.rakamcevir(kdvtutar.ToString) + "','" +
                                    isl.rakamcevir((stkfiyat / (1 + (stkkartkdv / 100))).ToString) + "','" + CStr(Belge) + "')"
                                cmd3.ExecuteNonQuery()

                            Next
                            ' FTTUTAR goes through CDec and ToString in the current culture, and
                            ' the comma is then swapped for a dot. Under a comma-decimal culture
                            ' "12,50" becomes 12.50 and is written as 12.50. FATFISTOPLAM has no
                            ' database prefix, so it goes to the connection's current database.
                            For i As Integer = 0 To GridView1.DataRowCount - 1
                                ' FTREFNO ties each payment row to the header through
                                ' ParamFatFisRefNo. The other columns are the grid's trimmed text,
                                ' with only the amount reformatted.
                                cmd3.CommandText =
                                    "INSERT INTO FATFISTOPLAM(FTREFNO,FTISLTIP,FTTUTAR,FTISLKOD,FTKARTACIK,FTKARTKOD)
VALUES('" + CStr(Program.ParamFatFisRefNo) + "','" + SqlMetin(GridView1.GetRowCellValue(i, "FTISLTIP").ToString.Trim) +
                                    "','" +
                                    Replace(CDec(GridView1.GetRowCellValue(i, "FTTUTAR").ToString.Trim).ToString.Trim(), ",", ".") + "',
'" + SqlMetin(GridView1.GetRowCellValue(i, "FTISLKOD").ToString.Trim) + "','" +
                                    SqlMetin(GridView1.GetRowCellValue(i, "FTKARTACIK").ToString.Trim) +
                                    "','" + SqlMetin(GridView1.GetRowCellValue(i, "FTKARTKOD").ToString.Trim) + "')"
                                cmd3.ExecuteNonQuery()

                            Next
                            ' ParamFatFisRefNo only advances after the commit succeeds. After a
                            ' rollback the same number is used on the next attempt. FaturaYaz is
                            ' therefore given the number minus one, the one just saved.
                            transaction3.Commit()
                            Program.ParamFatFisRefNo = Program.ParamFatFisRefNo + 1
                            ' yenifis on frm runs only after the commit, and the connection is
                            ' closed before FaturaYaz is called.
                            frm.yenifis()
                            If baglan.State = ConnectionState.Open Then baglan.Close()
                            ' In the device branch the document is printed through FaturaYaz only
                            ' when a type "1" payment exists, and then with form type 2.
                            If irsaliyekapat = True Then
                                isl.FaturaYaz(Program.ParamFatFisRefNo - 1, "", False, CType(2, Short), 1)
                            End If

                            ' Me.Close is reached only after a successful commit. Every early Exit
                            ' Sub and every caught failure leaves the form open for another try.
                            Me.Close()

                        Catch ex2 As Exception
                            Try
                                ' The rollback sits in its own Try, so a failing rollback is
                                ' swallowed and ex2, the original error, is still the one
                                ' reported.
                                transaction3.Rollback()
                            Catch ex3 As Exception
                            End Try
                            ' The connection is closed only after the rollback attempt, and then
                            ' Msg.Hata shows the original exception.
                            If baglan.State = ConnectionState.Open Then baglan.Close()
                            Msg.Hata(ex2)
                        End Try
                    End If
                ElseIf tip = SatisTipi.Fis And chkOKC.Checked = False Then
                    Dim odemesekli1 As Boolean = False
                    ' Without a device the document number is built from the reference number:
                    ' 1052 gives "Z-BLG-1052". It takes the place of the device receipt number in
                    ' FATFISEVRAKNO1.
                    Dim basicposref As String = "Z-BLG-" + Program.ParamFatFisRefNo.ToString
                    ' No device call happens in this branch, so the connection and transaction
                    ' open at once. The header, lines and payments are the only work inside them.
                    If baglan.State = ConnectionState.Open Then baglan.Close()
                    baglan.Open()
                    Dim cmd3 As New SqlClient.SqlCommand
                    cmd3.Connection = baglan
                    Dim transaction3 As SqlClient.SqlTransaction

                    ' Start a local transaction.
                    transaction3 = baglan.BeginTransaction()
                    cmd3.Transaction = transaction3
                    Try
                        Dim nw As DateTime = Now

                        Dim isirsaliyekapat As Integer = 0


                        ' irsaliyekapat is set here from the payment rows before saving, as in
                        ' the device branch, so a type "1" row stores 0 in FATFISKAPFLAG and its
                        ' absence stores 1. It also chooses the FaturaYaz form type after the
                        ' save.
                        For i As Integer = 0 To GridView1.DataRowCount - 1
                            ' A single trimmed "1" in any row is enough. The scan does not stop
                            ' early, and later rows never set the flag back to False.
                            If GridView1.GetRowCellValue(i, "FTISLTIP").ToString.Trim = "1" Then irsaliyekapat = True
                        Next
                        If irsaliyekapat = True Then
                            isirsaliyekapat = 0
                        Else
                            isirsaliyekapat = 1
                        End If
                        Dim fistipi As Integer = 2
                        Dim fistip As Integer = 0
                        Dim isyerbankodu1 As Integer = 1
                        Dim carkod1 As String = frm.txtcarkod.Text.Trim

                        Dim carunvan As String = frm.txtcarunvan.Text.Trim
                        Dim verdaire As String = frm.txtVerDaire.Text.Trim
                        Dim vergihes As String = IIf(frm.txtVergiHesNo.Text.Trim = "", "",
                                                     IIf(frm.txtVergiHesNo.Text.Trim.Replace(" ", "").Length <= 10,
                                                         frm.txtVergiHesNo.Text.Trim, ""))
                        Dim vergitc As String = IIf(frm.txtVergiHesNo.Text.Trim = "", "",
                                                    IIf(frm.txtVergiHesNo.Text.Trim.Replace(" ", "").Length > 10,
                                                        frm.txtVergiHesNo.Text.Trim, ""))
                        Dim asyer1, asyer2, asyer3 As String
                        asyer1 = ""
                        asyer2 = ""
                        asyer3 = ""
                        ' The address is split at 80, 160 and 240 characters as in the device
                        ' branch, with the parts named asyer1 to asyer3 here.
                        Select Case frm.txtAdres.Text.Trim.Length
                            Case <= 80
                                asyer1 = frm.txtAdres.Text.Trim
                            Case <= 160
                                asyer1 = frm.txtAdres.Text.Trim.Substring(0, 80)
                                asyer2 = frm.txtAdres.Text.Trim.Substring(80)
                            Case <= 240
                                asyer1 = frm.txtAdres.Text.Trim.Substring(0, 80)
                                asyer2 = frm.txtAdres.Text.Trim.Substring(80, 80)
                                asyer3 = frm.txtAdres.Text.Trim.Substring(160)
                        End Select
                        ' The header matches the device branch except for FATFISEVRAKNO1, which
                        ' gets basicposref. pos stays False throughout this branch, so
                        ' FATFISBANREFNO is written as 0.
                        cmd3.CommandText =
                            "INSERT INTO " + Program.ObredexName.ToString.Trim() +
                            "..FATFIS(FATFISTAR, FATFISREFNO, FATFISTIPI, FATFISGCFLAG,
FATFISKAYONC, FATFISIPTALFLAG, FATFISKAYNAK, FATFISSTKREFNO, FATFISCARREFNO, FATFISMUHREFNO, FATFISKASREFNO, FATFISBANREFNO, FATFISKAPFLAG, FATFISBASFLAG, FATFISOZELFIS,
FATFISDEPOFLAG, FATFISIADEFLAG, FATFISKDVDAHILFLAG, FATFISANADEPO, FATFISSATKOD, FATFISCARKOD, FATFISCARUNVAN, FATFISADRESNO, FATFISADRES1, FATFISADRES2, FATFISADRES3,
FATFISVERDAIRE, FATFISVERHESNO, FATFISSAAT, FATFISEVRAKNO1, FATFISEVRAKNO2, FATFISEVRAKNO3, FATFISOZKOD1, FATFISOZKOD2, FATFISOZKOD3, FATFISHAZKOD, FATFISHAZTAR, FATFISHAZNOT,
FATFISMALTOP, FATFISBRUTTOPLAM, FATFISKDVMATRAHI, FATFISKDVTUTARI, FATFISARATOPLAM, FATFISGENTOPLAM, FATFISSEVNO, FATFISISYKOD, FATFISTCKIMLIKNO, FATFISEFATFLAG, FATFISACIKLAMA1, FATFISACIKLAMA2)
                        VALUES('" + nw.ToString("yyyyMMdd") + "','" + CStr(Program.ParamFatFisRefNo) + "',
                        '" + CStr(Program.ParamFisTip) + "','" + CStr(fistipi) + "',1,0,3,'" +
                            CStr(Program.ParamStkFisRefNo) + "',
                        '" + CStr(Program.ParamCarFisRefNo) + "',0,0,'" +
                            CStr(IIf(pos = True, Program.ParamBanFisRefNo, 0)) + "',
                        '" + CStr(isirsaliyekapat) + "',1,0,0,'" + CStr(fistip) + "','" + CStr(isyerbankodu1) + "','" +
                            SqlMetin(Program.ParamDepkod) + "','" + SqlMetin(Program.KULKOD) + "','" + SqlMetin(carkod1) + "','" + SqlMetin(carunvan) + "',
                        1,'" + SqlMetin(asyer1) + "','" + SqlMetin(asyer2) + "','" + SqlMetin(asyer3) + "','" + SqlMetin(verdaire) + "','" + SqlMetin(vergihes) + "','" +
                            Now.ToString("HH:mm") + "','" + basicposref + "','','','OBREDEX','','',
                        '" + SqlMetin(Program.KULKOD) + "','" + Now.ToString("yyyyMMdd HH:mm:ss") + "','" + SqlMetin(Program.KULADI) +
                            "',  '" +
                            isl.rakamcevir(frm.txtMalTop.EditValue.ToString) + "',
                        '" + isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "','" +
                            isl.rakamcevir(frm.txtMalTop.EditValue.ToString) + "','" +
                            isl.rakamcevir(frm.txtKdvTop.EditValue.ToString) + "',
                        '" + isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "','" +
                            isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "',5,'" + SqlMetin(Program.ParamDepkod) +
                            "','" + SqlMetin(vergitc) + "','" + CStr(Belge) + "',
                        '" + SqlMetin(txtAciklama.Text.Trim) + "','" + SqlMetin(frm.txtEPosta.Text.Trim) + "')"

                        cmd3.ExecuteNonQuery()
                        For i As Integer = 0 To frm.TileView2.DataRowCount - 1
                            Dim stkkartkdv As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARKDVYUZ").ToString.Trim
                            Dim stktutar As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARTUTAR").ToString.Trim
                            Dim stkfiyat As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARFIYAT").ToString.Trim
                            ' This is the same split as in the device branch. A 50.00 line at 8%
                            ' stores 50 / 1.08 = 46.296296… as the net amount and 3.703703… as
                            ' VAT, unrounded.
                            Dim kdvtutar As Decimal = stktutar / (1 + (stkkartkdv / 100))
                            Dim toplamtutar As Decimal = stktutar - (stktutar / (1 + (stkkartkdv / 100)))
                            ' The columns and values are the same as the device-branch line
                            ' insert, with FATHARTIPI taken from ParamFisTip like the header.
                            cmd3.CommandText =
                                "INSERT INTO " + Program.ObredexName +
                                "..FATHAR(FATHARTAR,FATHARREFNO,FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARIPTALFLAG,FATHARKAYNAK,
FATHARIADE,FATHARCARKOD,FATHARSIRANO,FATHARKODTIP,FATHARSTKKOD,FATHARSTKCINS,FATHARSTKBRM,FATHARDEPOKOD,FATHARBARKOD,FATHARMIKTAR,FATHARFIYTIP,FATHARFIYAT,FATHARTUTAR,FATHARACIKLAMA,FATHARKDVYUZ,FATHARKDVMATRAH,
FATHARKDVTUTAR,FATHARTOPLAMTUT,FATHARSATKOD,FATHARNETTUTAR,FATHARNETFIYAT,FATHAREFATFLAG)
                            VALUES('" + nw.ToString("yyyyMMdd") + "',
'" + CStr(Program.ParamFatFisRefNo) + "','" + CStr(Program.ParamFisTip) + "','" + CStr(fistipi) + "',1,0,3,
'" + CStr(fistip) + "','" + SqlMetin(carkod1) + "','" + CStr(i + 1) + "',1,'" +
                                SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKKOD").ToString.Trim()) + "',
'" + SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKCINS").ToString.Trim()) + "','" +
                                SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKBRM").ToString.Trim()) + "',
'" + SqlMetin(Program.ParamDepkod) + "','" + SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARBARKOD").ToString.Trim()) + "','" +
                                isl.rakamcevir(frm.TileView2.GetRowCellValue(i, "FATHARMIKTAR").ToString.Trim) + "','" +
                                SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARFIYTIP").ToString.Trim) + "',
'" + isl.rakamcevir(stkfiyat.ToString) + "','" + isl.rakamcevir(stktutar.ToString) + "',
'','" + isl.rakamcevir(stkkartkdv.ToString) + "','" + isl.rakamcevir(kdvtutar.ToString) + "','" +
                                isl.rakamcevir(toplamtutar.ToString) + "',
'" + isl.rakamcevir(stktutar.ToString) + "','" + SqlMetin(Program.KULKOD) + "','" + isl.rakamcevir(kdvtutar.ToString) + "','" +
                                isl.rakamcevir((stkfiyat / (1 + (stkkartkdv / 100))).ToString) + "','" + CStr(Belge) + "')"
                            cmd3.ExecuteNonQuery()
                        Next
                        ' Payments are inserted last here, after the header and lines, because
                        ' this branch took its flags from the scan above rather than from this
                        ' loop.
                        For i As Integer = 0 To GridView1.DataRowCount - 1
                            cmd3.CommandText =
                              "INSERT INTO FATFISTOPLAM(FTREFNO,FTISLTIP,FTTUTAR,FTISLKOD,FTKARTACIK,FTKARTKOD)
VALUES('" + CStr(Program.ParamFatFisRefNo) + "','" + SqlMetin(GridView1.GetRowCellValue(i, "FTISLTIP").ToString.Trim) +
                              "','" +
                              Replace(CDec(GridView1.GetRowCellValue(i, "FTTUTAR").ToString.Trim).ToString.Trim(), ",",
                                      ".") + "',
'" + SqlMetin(GridView1.GetRowCellValue(i, "FTISLKOD").ToString.Trim) + "','" +
                              SqlMetin(GridView1.GetRowCellValue(i, "FTKARTACIK").ToString.Trim) +
                              "','" + SqlMetin(GridView1.GetRowCellValue(i, "FTKARTKOD").ToString.Trim) + "')"
                            cmd3.ExecuteNonQuery()
                        Next
                        transaction3.Commit()
                        Program.ParamFatFisRefNo = Program.ParamFatFisRefNo + 1
                        frm.yenifis()
                        If baglan.State = ConnectionState.Open Then baglan.Close()
                        ' Form type 2 is used when any payment row has type "1", otherwise form
                        ' type 1.
                        If irsaliyekapat = True Then
                            isl.FaturaYaz(Program.ParamFatFisRefNo - 1, "", False, CType(2, Short), 1)
                        Else
                            isl.FaturaYaz(Program.ParamFatFisRefNo - 1, "", False, CType(1, Short), 1)
                        End If

                        ' The form closes only after FaturaYaz returns, and a throw before this
                        ' point leaves it open through the catch below.
                        Me.Close()

                    Catch ex2 As Exception
                        Try
                            transaction3.Rollback()
                        Catch ex3 As Exception
                        End Try
                        If baglan.State = ConnectionState.Open Then baglan.Close()
                        Msg.Hata(ex2)
                    End Try

                ElseIf tip = SatisTipi.Fatura Then
                    ' The dialog provides the document number and printer name. An empty printer
                    ' name exits before any connection or transaction is opened.
                    Dim evrdr As New FrmFaturaNoGiris(Belge)
                    ' FrmFaturaNoGiris gets Belge. After the modal dialog returns, EvrakNo becomes
                    ' FATFISEVRAKNO1 of the header and PrintName becomes the printer passed to
                    ' FaturaYaz.
                    Dim evnum As String = ""
                    Dim printername As String = ""
                    evrdr.ShowDialog()
                    evnum = evrdr.EvrakNo
                    printername = evrdr.PrintName

                    ' evnum is not checked, so an empty document number is saved as long as a
                    ' printer name came back.
                    If printername = "" Then Exit Sub

                    ' For an invoice, the drawer step above is the only device use. The database
                    ' work starts here with no receipt printed.
                    If baglan.State = ConnectionState.Open Then baglan.Close()
                    baglan.Open()
                    Dim cmd4 As New SqlClient.SqlCommand
                    cmd4.Connection = baglan
                    Dim transaction4 As SqlClient.SqlTransaction

                    ' Start a local transaction.
                    transaction4 = baglan.BeginTransaction()
                    cmd4.Transaction = transaction4
                    Try
                        Dim nw As DateTime = Now
                        ' fistipi, fistip and isyerbankodu1 hold the same 2, 0 and 1 as in the
                        ' receipt branches. FATFISGCFLAG, FATFISIADEFLAG and FATFISKDVDAHILFLAG
                        ' therefore match for every sale type.
                        Dim fistipi As Integer = 2
                        Dim fistip As Integer = 0
                        Dim isyerbankodu1 As Integer = 1


                        Dim carkod1 As String = frm.txtcarkod.Text.Trim

                        Dim carunvan As String = frm.txtcarunvan.Text.Trim
                        Dim verdaire As String = frm.txtVerDaire.Text.Trim
                        Dim vergihes As String = IIf(frm.txtVergiHesNo.Text.Trim = "", "",
                                                     IIf(frm.txtVergiHesNo.Text.Trim.Replace(" ", "").Length <= 10,
                                                         frm.txtVergiHesNo.Text.Trim, ""))
                        Dim vergitc As String = IIf(frm.txtVergiHesNo.Text.Trim = "", "",
                                                    IIf(frm.txtVergiHesNo.Text.Trim.Replace(" ", "").Length > 10,
                                                        frm.txtVergiHesNo.Text.Trim, ""))

                        Dim asyer1, asyer2, asyer3 As String
                        asyer1 = ""
                        asyer2 = ""
                        asyer3 = ""
                        ' Substring with an explicit length here gives the same result as
                        ' Substring(80) in the receipt branches. For 130 characters, asyer2 takes
                        ' 50.
                        Dim asyeruzunluk As Integer = frm.txtAdres.Text.ToString.Trim.Length
                        Select Case frm.txtAdres.Text.Trim.Length
                            Case <= 80
                                asyer1 = frm.txtAdres.Text.Trim
                            Case <= 160
                                asyer1 = frm.txtAdres.Text.Trim.Substring(0, 80)
                                asyer2 = frm.txtAdres.Text.Trim.Substring(80, asyeruzunluk - 80)
                            Case <= 240
                                asyer1 = frm.txtAdres.Text.Trim.Substring(0, 80)
                                asyer2 = frm.txtAdres.Text.Trim.Substring(80, 80)
                                asyer3 = frm.txtAdres.Text.Trim.Substring(160, asyeruzunluk - 160)
                        End Select
                        ' Payments are inserted first because this loop also sets odemesekli, pos
                        ' and irsaliyekapat. The header insert below reads those flags, so this
                        ' loop must stay ahead of it.
                        For i As Integer = 0 To GridView1.DataRowCount - 1
                            cmd4.CommandText =
                                "INSERT INTO FATFISTOPLAM(FTREFNO,FTISLTIP,FTTUTAR,FTISLKOD,FTKARTACIK,FTKARTKOD)
VALUES('" + CStr(Program.ParamFatFisRefNo) + "','" + SqlMetin(GridView1.GetRowCellValue(i, "FTISLTIP").ToString.Trim) +
                                "',
'" + Replace(CDec(GridView1.GetRowCellValue(i, "FTTUTAR").ToString.Trim).ToString.Trim(), ",", ".") + "',
'" + SqlMetin(GridView1.GetRowCellValue(i, "FTISLKOD").ToString.Trim) + "',
'" + SqlMetin(GridView1.GetRowCellValue(i, "FTKARTACIK").ToString.Trim) + "',
'" + SqlMetin(GridView1.GetRowCellValue(i, "FTKARTKOD").ToString.Trim) + "')"
                            cmd4.ExecuteNonQuery()
                            ' The flags are set for each row after its insert. A row whose insert
                            ' throws sets nothing, and the rollback undoes the rows already
                            ' written.
                            Select Case GridView1.GetRowCellValue(i, "FTISLTIP").ToString.Trim
                                Case "2"
                                    odemesekli = True
                                Case "6"
                                    pos = True
                                Case "1"

                                    If irsaliyekapat = False Then
                                        irsaliyekapat = True
                                    Else

                                    End If
                                Case Else
                            End Select
                        Next
                        ' isitfcekildi is 0 when any payment row has type "2" or "6" and 1
                        ' otherwise. It fills FATFISKAPFLAG in this branch.
                        Dim isitfcekildi As Integer = If(odemesekli = True Or pos = True, 0, 1)
                        ' The invoice header uses ParamFatFisTip for FATFISTIPI. The receipt
                        ' branches use ParamFisTip and the gift voucher branch uses
                        ' ParamHediyeFisTip.
                        cmd4.CommandText =
                            "INSERT INTO " + Program.ObredexName.ToString.Trim() +
                            "..FATFIS(FATFISTAR, FATFISREFNO, FATFISTIPI, FATFISGCFLAG,
                        FATFISKAYONC, FATFISIPTALFLAG, FATFISKAYNAK, FATFISSTKREFNO,
                        FATFISCARREFNO, FATFISMUHREFNO, FATFISKASREFNO, FATFISBANREFNO, FATFISKAPFLAG, FATFISBASFLAG, FATFISOZELFIS, FATFISDEPOFLAG, FATFISIADEFLAG, FATFISKDVDAHILFLAG,
                        FATFISANADEPO, FATFISSATKOD,FATFISCARKOD, FATFISCARUNVAN, FATFISADRESNO, FATFISADRES1, FATFISADRES2, FATFISADRES3,
                        FATFISVERDAIRE, FATFISVERHESNO, FATFISSAAT,FATFISEVRAKNO1, FATFISEVRAKNO2, FATFISEVRAKNO3, FATFISOZKOD1, FATFISOZKOD2, FATFISOZKOD3,
                        FATFISHAZKOD, FATFISHAZTAR, FATFISHAZNOT,FATFISMALTOP,
                        FATFISBRUTTOPLAM, FATFISKDVMATRAHI, FATFISKDVTUTARI, FATFISARATOPLAM,FATFISGENTOPLAM, FATFISSEVNO, FATFISISYKOD,FATFISTCKIMLIKNO,FATFISEFATFLAG,FATFISACIKLAMA1,FATFISACIKLAMA2)
                        VALUES('" + nw.ToString("yyyyMMdd") + "','" + CStr(Program.ParamFatFisRefNo) + "','" +
                            CStr(Program.ParamFatFisTip) + "','" + CStr(fistipi) + "',1,0,3,'" +
                            CStr(Program.ParamStkFisRefNo) + "',
                        '" + CStr(Program.ParamCarFisRefNo) + "',0,0,'" +
                            CStr(IIf(pos = True, Program.ParamBanFisRefNo, 0)) + "',
                        '" + CStr(isitfcekildi) + "',1,0,0,'" + CStr(fistip) + "','" + CStr(isyerbankodu1) + "','" +
                            SqlMetin(Program.ParamDepkod) + "','" + SqlMetin(Program.KULKOD) + "','" + SqlMetin(carkod1) + "','" + SqlMetin(carunvan) + "',
                        1,'" + SqlMetin(asyer1) + "','" + SqlMetin(asyer2) + "','" + SqlMetin(asyer3) + "','" + SqlMetin(verdaire) + "','" + SqlMetin(vergihes) + "','" +
                            Now.ToString("HH:mm") + "','" +
                            SqlMetin(evnum) +
                            "','','','OBREDEX','','',
                        '" + SqlMetin(Program.KULKOD) + "','" + Now.ToString("yyyyMMdd") + "','" + SqlMetin(Program.KULADI) + "',  '" +
                            isl.rakamcevir(frm.txtMalTop.EditValue.ToString) + "',
                        '" + isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "','" +
                            isl.rakamcevir(frm.txtMalTop.EditValue.ToString) + "','" +
                            isl.rakamcevir(frm.txtKdvTop.EditValue.ToString) + "',
                        '" + isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "','" +
                            isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "',5,'" + SqlMetin(Program.ParamDepkod) + "','" +
                            SqlMetin(vergitc) + "','" + CStr(Belge) + "','" + SqlMetin(txtAciklama.Text.Trim) + "','" +
                            SqlMetin(frm.txtEPosta.Text.Trim) + "')"
                        ' Unlike the receipt branches, FATFISHAZTAR here stores only the date as
                        ' yyyyMMdd, and FATFISEVRAKNO1 holds the dialog's evnum. FATFISKAPFLAG
                        ' takes isitfcekildi, so a type "1" row on its own leaves it at 1.
                        cmd4.ExecuteNonQuery()

                        For i As Integer = 0 To frm.TileView2.DataRowCount - 1
                            Dim stkkartkdv As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARKDVYUZ").ToString.Trim
                            Dim stktutar As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARTUTAR").ToString.Trim
                            Dim stkfiyat As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARFIYAT").ToString.Trim
                            ' For 118.00 at 18%, kdvtutar = 118 / 1.18 = 100.00 and toplamtutar =
                            ' 18.00.
                            Dim kdvtutar As Decimal = stktutar / (1 + (stkkartkdv / 100))
                            Dim toplamtutar As Decimal = stktutar - (stktutar / (1 + (stkkartkdv / 100)))
                            ' Lines here take ParamFatFisTip as FATHARTIPI to match the header.
                            ' The quantity passes through isl.rakamcevir twice, where the receipt
                            ' branches pass it once.
                            cmd4.CommandText =
                                "INSERT INTO " + Program.ObredexName +
                                "..FATHAR(FATHARTAR,
                            FATHARREFNO, FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARIPTALFLAG,FATHARKAYNAK,
                            FATHARIADE,FATHARCARKOD,FATHARSIRANO,FATHARKODTIP,FATHARSTKKOD,
                            FATHARSTKCINS,FATHARSTKBRM,
                            FATHARDEPOKOD,FATHARBARKOD,FATHARMIKTAR,FATHARFIYTIP, FATHARFIYAT, FATHARTUTAR,FATHARACIKLAMA, FATHARKDVYUZ,FATHARKDVMATRAH,
                            FATHARKDVTUTAR, FATHARTOPLAMTUT,FATHARSATKOD,  FATHARNETTUTAR, FATHARNETFIYAT,FATHAREFATFLAG)
                            VALUES('" + nw.ToString("yyyyMMdd") + "',
'" + CStr(Program.ParamFatFisRefNo) + "','" + CStr(Program.ParamFatFisTip) + "','" + CStr(fistipi) + "',1,0,3,
'" + CStr(fistip) + "','" + SqlMetin(carkod1) + "','" + CStr(i + 1) + "',1,'" +
                                            SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKKOD").ToString.Trim()) + "',
'" + SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKCINS").ToString.Trim()) +
                                            "','" + SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKBRM").ToString.Trim()) +
                                            "',
'" + SqlMetin(Program.ParamDepkod) + "','" +
                                            SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARBARKOD").ToString.Trim()) + "','" +
                                            isl.rakamcevir(isl.rakamcevir(frm.TileView2.GetRowCellValue(i, "FATHARMIKTAR").ToString.Trim)) + "','" +
                                            SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARFIYTIP").ToString.Trim) + "',
'" + isl.rakamcevir(stkfiyat.ToString) + "','" + isl.rakamcevir(stktutar.ToString) + "',
'','" + isl.rakamcevir(stkkartkdv.ToString) + "','" + isl.rakamcevir(kdvtutar.ToString) + "','" +
                                            isl.rakamcevir(toplamtutar.ToString) + "',
'" + isl.rakamcevir(stktutar.ToString) + "','" + SqlMetin(Program.KULKOD) + "','" +
                                            isl.rakamcevir(kdvtutar.ToString) + "','" +
                                            isl.rakamcevir((stkfiyat / (1 + (stkkartkdv / 100))).ToString) + "','" + CStr(Belge) + "')"
                            cmd4.ExecuteNonQuery()

                        Next
                        ' A Belge of EArsiv or 0 advances TANFATNO; every other type advances
                        ' TANEFATNO. The update runs in the same transaction, so the stored
                        ' counter moves only if the whole invoice commits.
                        If Belge = EFaturaKontrol.BelgeTipleri.EArsiv Or Belge = CType(0, EFaturaKontrol.BelgeTipleri) Then
                            cmd4.CommandText = "UPDATE TANIM SET TANFATNO=TANFATNO+1 WHERE TANKULKOD='" +
                                               SqlMetin(Program.KULKOD.ToString.Trim) + "'"
                        Else
                            cmd4.CommandText = "UPDATE TANIM SET TANEFATNO=TANEFATNO+1 WHERE TANKULKOD='" +
                                               SqlMetin(Program.KULKOD.ToString.Trim) + "'"
                        End If
                        ' The affected-row count is not read. A KULKOD with no TANIM row updates
                        ' nothing, and the invoice still commits.
                        cmd4.ExecuteNonQuery()
                        ' The counter update and every insert commit together here. The connection
                        ' is then closed before printing.
                        transaction4.Commit()
                        If baglan.State = ConnectionState.Open Then baglan.Close()
                        ' When txtOzKod2 is "BİLGİ FİŞİ" the last FaturaYaz argument is 1,
                        ' otherwise 0. The form type still follows irsaliyekapat.
                        If frm.txtOzKod2.Text = "BİLGİ FİŞİ" Then
                            ' Here FaturaYaz runs before ParamFatFisRefNo is incremented, so it
                            ' gets the current number without subtracting one. Moving the
                            ' increment above this call would print the wrong document.
                            isl.FaturaYaz(Program.ParamFatFisRefNo, printername, False,
                                      IIf(irsaliyekapat = True, CType(2, Short), CType(1, Short)), 1)
                        Else
                            ' The printer name from the dialog is passed here, while the no-device
                            ' receipt and gift paths pass an empty name.
                            isl.FaturaYaz(Program.ParamFatFisRefNo, printername, False,
                                      IIf(irsaliyekapat = True, CType(2, Short), CType(1, Short)), 0)
                        End If

                        ' The in-memory counters follow the same EArsiv-or-0 rule as the TANIM
                        ' update. Both places must change together.
                        If Belge = EFaturaKontrol.BelgeTipleri.EArsiv Or Belge = CType(0, EFaturaKontrol.BelgeTipleri) Then
                            Program.ParamEvrNo = Program.ParamEvrNo + 1
                        Else
                            Program.ParamEEvrNo = Program.ParamEEvrNo + 1
                        End If

                        ' The reference number and the main form are reset only after FaturaYaz
                        ' returns. Focus goes back to txtbarkod on frm before this form closes.
                        Program.ParamFatFisRefNo = Program.ParamFatFisRefNo + 1
                        frm.yenifis()
                        frm.txtbarkod.Focus()
                        Me.Close()

                    Catch ex2 As Exception
                        Try
                            transaction4.Rollback()
                        Catch ex3 As Exception
                        End Try
                        ' In this branch only the message text is shown, through Msg.Mesaj, and
                        ' the connection closes after the message.
                        Msg.Mesaj(ex2.Message.ToString.Trim, True)
                        If baglan.State = ConnectionState.Open Then baglan.Close()
                    End Try
                End If
            Else

                ' Gift voucher sale: nothing is sent to the device. The document number stays
                ' empty, and FaturaYaz always runs with form type 2 and no printer name.
                If baglan.State = ConnectionState.Open Then baglan.Close()
                ' The gift voucher save opens its own connection and transaction. No drawer,
                ' status or payment call reaches the device on this path.
                baglan.Open()
                Dim cmd4 As New SqlClient.SqlCommand
                cmd4.Connection = baglan
                Dim transaction4 As SqlClient.SqlTransaction

                ' Start a local transaction.
                transaction4 = baglan.BeginTransaction()
                cmd4.Transaction = transaction4
                Try
                    Dim nw As DateTime = Now
                    Dim fistipi As Integer = 2
                    Dim fistip As Integer = 0
                    Dim isyerbankodu1 As Integer = 1
                    ' evnum stays empty, so FATFISEVRAKNO1 is stored empty for every gift voucher
                    ' sale.
                    Dim evnum As String = ""



                    Dim carkod1 As String = frm.txtcarkod.Text.Trim

                    Dim carunvan As String = frm.txtcarunvan.Text.Trim
                    Dim verdaire As String = frm.txtVerDaire.Text.Trim
                    Dim vergihes As String = IIf(frm.txtVergiHesNo.Text.Trim = "", "",
                                                 IIf(frm.txtVergiHesNo.Text.Trim.Replace(" ", "").Length <= 10,
                                                     frm.txtVergiHesNo.Text.Trim, ""))
                    Dim vergitc As String = IIf(frm.txtVergiHesNo.Text.Trim = "", "",
                                                IIf(frm.txtVergiHesNo.Text.Trim.Replace(" ", "").Length > 10,
                                                    frm.txtVergiHesNo.Text.Trim, ""))

                    Dim asyer1, asyer2, asyer3 As String
                    asyer1 = ""
                    asyer2 = ""
                    asyer3 = ""
                    ' The address is split at 80, 160 and 240 characters as in the invoice branch,
                    ' with the Substring lengths taken from asyeruzunluk.
                    Dim asyeruzunluk As Integer = frm.txtAdres.Text.ToString.Trim.Length
                    Select Case frm.txtAdres.Text.Trim.Length
                        Case <= 80
                            asyer1 = frm.txtAdres.Text.Trim
                        Case <= 160
                            asyer1 = frm.txtAdres.Text.Trim.Substring(0, 80)
                            asyer2 = frm.txtAdres.Text.Trim.Substring(80, asyeruzunluk - 80)
                        Case <= 240
                            asyer1 = frm.txtAdres.Text.Trim.Substring(0, 80)
                            asyer2 = frm.txtAdres.Text.Trim.Substring(80, 80)
                            asyer3 = frm.txtAdres.Text.Trim.Substring(160, asyeruzunluk - 160)

                    End Select
                    ' As in the invoice branch, payments are inserted first and set odemesekli,
                    ' pos and irsaliyekapat before the header that reads them is built.
                    For i As Integer = 0 To GridView1.DataRowCount - 1
                        cmd4.CommandText =
                            "INSERT INTO FATFISTOPLAM(FTREFNO,FTISLTIP,FTTUTAR,FTISLKOD,FTKARTACIK,FTKARTKOD)
                VALUES('" + CStr(Program.ParamFatFisRefNo) + "','" + SqlMetin(GridView1.GetRowCellValue(i, "FTISLTIP").ToString.Trim) +
                            "',
                '" + Replace(CDec(GridView1.GetRowCellValue(i, "FTTUTAR").ToString.Trim).ToString.Trim(), ",", ".") + "',
                '" + SqlMetin(GridView1.GetRowCellValue(i, "FTISLKOD").ToString.Trim) + "',
                '" + SqlMetin(GridView1.GetRowCellValue(i, "FTKARTACIK").ToString.Trim) + "',
                '" + SqlMetin(GridView1.GetRowCellValue(i, "FTKARTKOD").ToString.Trim) + "')"
                        cmd4.ExecuteNonQuery()
                        Select Case GridView1.GetRowCellValue(i, "FTISLTIP").ToString.Trim
                            Case "2"
                                odemesekli = True
                            Case "6"
                                pos = True
                            Case "1"
                                If irsaliyekapat = False Then
                                    irsaliyekapat = True
                                Else

                                End If
                            Case Else
                        End Select
                    Next
                    ' One type "2" or "6" row gives 0 here, and a sale with only other types gives
                    ' 1.
                    Dim isitfcekildi As Integer = If(odemesekli = True Or pos = True, 0, 1)
                    cmd4.CommandText =
                        "INSERT INTO " + Program.ObredexName.ToString.Trim() +
                        "..FATFIS(FATFISTAR, FATFISREFNO, FATFISTIPI, FATFISGCFLAG,
                                        FATFISKAYONC, FATFISIPTALFLAG, FATFISKAYNAK, FATFISSTKREFNO,
                                        FATFISCARREFNO, FATFISMUHREFNO, FATFISKASREFNO, FATFISBANREFNO, FATFISKAPFLAG, FATFISBASFLAG, FATFISOZELFIS, FATFISDEPOFLAG, FATFISIADEFLAG, FATFISKDVDAHILFLAG,
                                        FATFISANADEPO, FATFISSATKOD,FATFISCARKOD, FATFISCARUNVAN, FATFISADRESNO, FATFISADRES1, FATFISADRES2, FATFISADRES3,
                                        FATFISVERDAIRE, FATFISVERHESNO, FATFISSAAT,FATFISEVRAKNO1, FATFISEVRAKNO2, FATFISEVRAKNO3, FATFISOZKOD1, FATFISOZKOD2, FATFISOZKOD3,
                                        FATFISHAZKOD, FATFISHAZTAR, FATFISHAZNOT,FATFISMALTOP,
                                        FATFISBRUTTOPLAM, FATFISKDVMATRAHI, FATFISKDVTUTARI, FATFISARATOPLAM,FATFISGENTOPLAM, FATFISSEVNO, FATFISISYKOD,FATFISTCKIMLIKNO,FATFISEFATFLAG,FATFISACIKLAMA1,FATFISACIKLAMA2)
                                        VALUES('" + nw.ToString("yyyyMMdd") + "','" + CStr(Program.ParamFatFisRefNo) + "','" +
                        CStr(Program.ParamHediyeFisTip) + "','" + CStr(fistipi) + "',1,0,3,'" + CStr(Program.ParamStkFisRefNo) + "',
                                        '" + CStr(Program.ParamCarFisRefNo) + "',0,0,'" +
                        CStr(IIf(pos = True, Program.ParamBanFisRefNo, 0)) + "',
                                        '" + CStr(isitfcekildi) + "',1,0,0,'" + CStr(fistip) + "','" +
                        CStr(isyerbankodu1) + "','" + SqlMetin(Program.ParamDepkod) + "','" + SqlMetin(Program.KULKOD) + "','" + SqlMetin(carkod1) + "','" + SqlMetin(carunvan) + "',
                                        1,'" + SqlMetin(asyer1) + "','" + SqlMetin(asyer2) + "','" + SqlMetin(asyer3) + "','" + SqlMetin(verdaire) + "','" +
                        SqlMetin(vergihes) + "','" + Now.ToString("HH:mm") + "','" + SqlMetin(evnum) + "','','','OBREDEX','','',
                                        '" + SqlMetin(Program.KULKOD) + "','" + Now.ToString("yyyyMMdd") + "','" +
                        SqlMetin(Program.KULADI) + "',  '" + isl.rakamcevir(frm.txtMalTop.EditValue.ToString) + "',
                                        '" + isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "','" +
                        isl.rakamcevir(frm.txtMalTop.EditValue.ToString) + "','" +
                        isl.rakamcevir(frm.txtKdvTop.EditValue.ToString) + "',
                                        '" + isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "','" +
                        isl.rakamcevir(frm.txtGenelTop.EditValue.ToString) + "',5,'" + SqlMetin(Program.ParamDepkod) + "','" +
                        SqlMetin(vergitc) + "','" + CStr(Belge) + "','" + SqlMetin(txtAciklama.Text.Trim) + "','" +
                        SqlMetin(frm.txtEPosta.Text.Trim) + "')"
                    ' FATHARTIPI in each line comes from ParamHediyeFisTip, the same as the
                    ' header. FATFISHAZTAR stores only the date, as in the invoice branch.
                    cmd4.ExecuteNonQuery()
                    For i As Integer = 0 To frm.TileView2.DataRowCount - 1
                        ' The same current-culture Decimal parsing applies here, so an empty or
                        ' non-numeric cell throws and the whole gift sale is rolled back.
                        Dim stkkartkdv As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARKDVYUZ").ToString.Trim
                        Dim stktutar As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARTUTAR").ToString.Trim
                        Dim stkfiyat As Decimal = frm.TileView2.GetRowCellValue(i, "FATHARFIYAT").ToString.Trim
                        Dim kdvtutar As Decimal = stktutar / (1 + (stkkartkdv / 100))
                        Dim toplamtutar As Decimal = stktutar - (stktutar / (1 + (stkkartkdv / 100)))
                        ' The quantity goes through isl.rakamcevir twice, as in the invoice
                        ' branch.
                        cmd4.CommandText =
                            "INSERT INTO " + Program.ObredexName + "..FATHAR(FATHARTAR,
                FATHARREFNO, FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARIPTALFLAG,FATHARKAYNAK,
                FATHARIADE,FATHARCARKOD,FATHARSIRANO,FATHARKODTIP,FATHARSTKKOD,
                FATHARSTKCINS,FATHARSTKBRM,
                FATHARDEPOKOD,FATHARBARKOD,FATHARMIKTAR,FATHARFIYTIP, FATHARFIYAT, FATHARTUTAR,FATHARACIKLAMA, FATHARKDVYUZ,FATHARKDVMATRAH,
                                            FATHARKDVTUTAR, FATHARTOPLAMTUT,FATHARSATKOD,  FATHARNETTUTAR, FATHARNETFIYAT,FATHAREFATFLAG)
                                            VALUES('" + nw.ToString("yyyyMMdd") + "',
                '" + CStr(Program.ParamFatFisRefNo) + "','" + CStr(Program.ParamHediyeFisTip) + "','" +
                            CStr(fistipi) + "',1,0,3,
                '" + CStr(fistip) + "','" + SqlMetin(carkod1) + "','" + CStr(i + 1) + "',1,'" +
                            SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKKOD").ToString.Trim()) + "',
                '" + SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKCINS").ToString.Trim()) + "','" +
                            SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARSTKBRM").ToString.Trim()) + "',
                '" + SqlMetin(Program.ParamDepkod) + "','" + SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARBARKOD").ToString.Trim()) +
                            "','" + isl.rakamcevir(isl.rakamcevir(frm.TileView2.GetRowCellValue(i, "FATHARMIKTAR").ToString.Trim)) + "','" +
                            SqlMetin(frm.TileView2.GetRowCellValue(i, "FATHARFIYTIP").ToString.Trim) + "',
                '" + isl.rakamcevir(stkfiyat.ToString) + "','" + isl.rakamcevir(stktutar.ToString) + "',
                '','" + isl.rakamcevir(stkkartkdv.ToString) + "','" + isl.rakamcevir(kdvtutar.ToString) + "','" +
                            isl.rakamcevir(toplamtutar.ToString) + "',
                '" + isl.rakamcevir(stktutar.ToString) + "','" + SqlMetin(Program.KULKOD) + "','" +
                            isl.rakamcevir(kdvtutar.ToString) + "','" +
                            isl.rakamcevir((stkfiyat / (1 + (stkkartkdv / 100))).ToString) + "','" + CStr(Belge) + "')"
                        cmd4.ExecuteNonQuery()

                    Next
                    ' Belge is not assigned for gift voucher sales, so it keeps its value from
                    ' before this click. That value decides which TANIM counter advances, what
                    ' FATFISEFATFLAG and FATHAREFATFLAG store, and which in-memory counter moves
                    ' below.
                    If Belge = EFaturaKontrol.BelgeTipleri.EArsiv Or Belge = CType(0, EFaturaKontrol.BelgeTipleri) Then
                        cmd4.CommandText = "UPDATE TANIM SET TANFATNO=TANFATNO+1 WHERE TANKULKOD='" +
                                           SqlMetin(Program.KULKOD.ToString.Trim) + "'"
                    Else
                        cmd4.CommandText = "UPDATE TANIM SET TANEFATNO=TANEFATNO+1 WHERE TANKULKOD='" +
                                           SqlMetin(Program.KULKOD.ToString.Trim) + "'"
                    End If
                    cmd4.ExecuteNonQuery()
                    transaction4.Commit()
                    If baglan.State = ConnectionState.Open Then baglan.Close()
                    ' As in the invoice branch, the current ParamFatFisRefNo is printed, not the
                    ' number minus one, because the increment comes after this call.
                    isl.FaturaYaz(Program.ParamFatFisRefNo, "", False, CType(2, Short), 1)

                    If Belge = EFaturaKontrol.BelgeTipleri.EArsiv Or Belge = CType(0, EFaturaKontrol.BelgeTipleri) Then
                        Program.ParamEvrNo = Program.ParamEvrNo + 1
                    Else
                        Program.ParamEEvrNo = Program.ParamEEvrNo + 1
                    End If

                    ' ParamFatFisRefNo moves only after both the commit and FaturaYaz have
                    ' succeeded. The next sale then gets a new header number.
                    Program.ParamFatFisRefNo = Program.ParamFatFisRefNo + 1
                    frm.yenifis()
                    frm.txtbarkod.Focus()
                    Me.Close()
                Catch ex2 As Exception
                    Try
                        transaction4.Rollback()
                    Catch ex3 As Exception
                    End Try
                    ' Only the message text is shown. The connection is closed afterwards, and the
                    ' form stays open.
                    Msg.Mesaj(ex2.Message.ToString.Trim, True)
                    If baglan.State = ConnectionState.Open Then baglan.Close()
                End Try
            End If

        Catch ex As Exception
            ' Catches everything outside the inner transactions, including device calls, and
            ' leaves the form open.
            Msg.Hata(ex)
        End Try
    End Sub

End Class
