Imports DevExpress.Utils.MVVM
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting.Barcode
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports ObredexHizliSatisLibrary
Partial Public Class FrmTransfer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Transfers the selected quick-sale receipts into the database on AnaBaglan. Rows are sorted
    ''' into four lists while their cash and card amounts are summed. After confirmation, every
    ''' document is written through komut1 inside one transaction, with source rows read through
    ''' komut3 on Program.baglan. The blocks run in a fixed order: separate sale invoices, the
    ''' merged Z-report invoice, waybills, then returns. Counters are written back and LOCKTABLE
    ''' restored before the commit, and source receipts are marked only after it.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' This outer Try covers everything up to the creation of tran. Errors raised after that
        ' are caught first by the inner Try further down, which also attempts the rollback.
        Try

            ' DataRowCount and the row handles 0 to DataRowCount - 1 cover only the rows that pass
            ' the grid filter. Clearing the filter first means rows that are selected but filtered
            ' out are still counted and transferred.
            GridView1.ClearColumnsFilter()

            ' Nothing in the database is touched before the confirmation below, so each early exit
            ' leaves no trace.
            If GridView1.DataRowCount = 0 Then
                Msg.Mesaj("Aktarılacak Kayıt Bulunamadı ...", True)
                Exit Sub
            End If

            ' A grid that has rows but no selection stops here, so the loop below is never reached
            ' with nothing selected.
            If GridView1.SelectedRowsCount = 0 Then
                Msg.Mesaj("Aktarılacak Kayıt Seçilmemiş ...", True)
                Exit Sub
            End If

            ' These four lists hold source FATFISREFNO values, one list per kind of output.
            ' SatisReflist gives one invoice per receipt, IadeSatisReflist feeds the single merged
            ' Z-report invoice, IadeReflist gives one return invoice per receipt, and
            ' IrsalyeReflist gives one waybill per receipt. Within each list, entries keep the
            ' grid's row order.
            Dim SatisReflist As New List(Of Integer)
            Dim IadeSatisReflist As New List(Of Integer)
            Dim IadeReflist As New List(Of Integer)
            Dim IrsalyeReflist As New List(Of Integer)

            ' Decimal keeps the summed cell amounts exact. For example, two selected rows with
            ' cash 10.50 and 4.25 leave TotalNakitAmount at 14.75, however the rows are later
            ' split among the lists.
            Dim TotalBankaAmount As Decimal = 0
            Dim TotalNakitAmount As Decimal = 0
            ' Handles 0 to DataRowCount - 1 are the data rows in their current sort order, so each
            ' list is built in the order shown on screen. Unselected handles are skipped one at a
            ' time.
            For ss = 0 To GridView1.DataRowCount - 1
                If GridView1.IsRowSelected(ss) = False Then Continue For

                ' The cell text is converted to Decimal using the current culture. An empty or
                ' NULL cell fails the conversion, and the outer Catch shows the error before any
                ' connection is opened.
                Dim Nakit As Decimal = GridView1.GetRowCellValue(ss, "NAKIT").ToString.Trim
                ' The card amount is converted by the same rule as the cash amount, so a bad BANKA
                ' cell stops the transfer just as a bad NAKIT cell does.
                Dim Banka As Decimal = GridView1.GetRowCellValue(ss, "BANKA").ToString.Trim

                ' Both totals include every selected row, whatever list the row goes into. They
                ' are posted once: by the Z-report block, or else by the first waybill written.
                TotalBankaAmount += Banka
                TotalNakitAmount += Nakit


                ' The FATFISTIPI cell is converted through its text to Integer. A non-numeric or
                ' empty cell throws here, and the outer Catch reports it before anything is
                ' written.
                Dim FisTip As Integer = GridView1.GetRowCellValue(ss, "FATFISTIPI").ToString
                ' A stored type of 3 is treated as 14 before it is matched against the parameter
                ' types below.
                FisTip = If(FisTip = 3, 14, FisTip)
                ' FisRef is the receipt's own key in the POS database. Every later source query
                ' and the final marker update locate the row by this value.
                Dim FisRef As Integer = GridView1.GetRowCellValue(ss, "FATFISREFNO").ToString
                ' FisCar is the cell text as it stands, without Trim, and it is compared with
                ' Program.ParamCarKod by exact string equality.
                Dim FisCar As String = GridView1.GetRowCellValue(ss, "FATFISCARKOD").ToString
                ' Select Case takes the first branch that matches. A receipt of ParamFisTip with
                ' the customer ParamCarKod goes into the list merged into one Z-report invoice;
                ' other customers of that type are transferred as separate invoices.
                ' ParamIadeFatFisTip receipts become returns. Every type not listed becomes a
                ' waybill.
                Select Case FisTip
                    ' Worked case: if ParamFisTip is 14, a row stored as type 3 becomes 14 above
                    ' and lands here. If its customer equals ParamCarKod it joins the Z-report
                    ' list; otherwise it gets its own invoice.
                    Case Program.ParamFisTip
                        If FisCar = Program.ParamCarKod Then
                            IadeSatisReflist.Add(FisRef)
                        Else
                            SatisReflist.Add(FisRef)
                        End If
                    ' Receipts of ParamIadeFatFisTip become return invoices one by one, whatever
                    ' their customer, and each later gets its own customer and stock slips.
                    Case Program.ParamIadeFatFisTip
                        IadeReflist.Add(FisRef)
                    ' ParamFatFisTip receipts go into the same list as ParamFisTip receipts of
                    ' other customers, so both are copied by the separate-invoice block with
                    ' identical rules.
                    Case Program.ParamFatFisTip
                        SatisReflist.Add(FisRef)
                    ' Any type matching none of the three parameters ends up here. Such a receipt
                    ' is copied as a waybill whose customer is ParamCarKod, not the customer on
                    ' the receipt.
                    Case Else
                        IrsalyeReflist.Add(FisRef)
                End Select

            Next

            ' Any answer other than OK returns before a connection is opened or a counter is read.
            If Msg.Sor("Transfer İşlemini Başlamak İstediğinizden Emin misiniz ...", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If

            ' Both connections are closed if open and then reopened, so the transaction always
            ' starts on a connection this method opened itself.
            If AnaBaglan.State = ConnectionState.Open Then AnaBaglan.Close()
            AnaBaglan.Open()

            ' komut1 is created once and reused for every statement on AnaBaglan. Only its
            ' CommandText and parameter collection change between executions.
            Dim komut1 As New SqlCommand

            komut1.Connection = AnaBaglan

            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Program.baglan.Open()

            Dim komut3 As New SqlCommand
            ' komut3 reads the quick-sale tables on Program.baglan and is not part of tran. The
            ' FATFISTRNREFNO updates are kept in Isaretler and run only once tran has committed, so
            ' a transfer that fails leaves its documents to be transferred again.
            komut3.Connection = Program.baglan
            Dim Isaretler As New List(Of String)

            ' tran is assigned before the inner Try begins, so the Rollback in the inner Catch
            ' always has a transaction object to act on.
            Dim tran As SqlTransaction
            ' Only komut1 is enlisted in tran. Every statement that must commit or roll back with
            ' the transfer has to go through komut1. While a local transaction is pending, ADO.NET
            ' rejects any other command on AnaBaglan whose Transaction property is not set.
            tran = AnaBaglan.BeginTransaction
            komut1.Transaction = tran

            Try
                ' ExecuteNonQuery discards the rows this SELECT returns, and the -1 it reports for
                ' a SELECT is not checked. The statement still runs inside tran, ahead of the
                ' DELETE below.
                komut1.CommandText = "select*  from LOCKTABLE WHERE LOCKMODUL IN (1,2,3,6,38,39)"
                komut1.ExecuteNonQuery()

                ' The LOCKTABLE rows for modules 1, 2, 3, 6, 38 and 39 are deleted inside tran and
                ' inserted again just before the commit. A rollback brings the deleted rows back.
                ' The numbers match those used below: 3, 6 and 1 are the HARREFMODUL keys for
                ' invoices, waybills and stock, and 38 and 39 are the KAYNAK values of the cash
                ' and bank entries.
                komut1.CommandText = "DELETE FROM LOCKTABLE WHERE LOCKMODUL IN (1,2,3,6,38,39)"
                komut1.ExecuteNonQuery()

                ' Each counter is read once, through komut1 inside tran and after the LOCKTABLE
                ' delete. From then on it is advanced only in this method. A number is consumed
                ' only when a document was actually written, so skipped receipts leave no gaps.
                Dim FatRef As Integer = Program.EtaRef.Fatura(komut1, False)
                Dim StkRef As Integer = Program.EtaRef.StokFis(komut1, False)
                Dim CarRef As Integer = Program.EtaRef.CariFis(komut1, False)
                Dim KasRef As Integer = Program.EtaRef.KasaFis(komut1, False)
                Dim BanRef As Integer = Program.EtaRef.BankaFis(komut1, False)
                Dim IrsRef As Integer = Program.EtaRef.Irsaliye(komut1, False)


                ' Every bank entry and the bank ledger statement use this one account code and
                ' name. The code passed to Program.MizanDegerleri.Banka must match BANFISHESKOD
                ' for the ledger to pick the rows up.
                Dim BankaAnaHesKod = "108 01 001"
                Dim BankaAnaHesAcik = "ZİRAAT BANKASI POS HESABI"
                Dim EvrakNox = ""
                Dim CarKix = ""

                ' Because the Then branch is empty, the block runs only when the list has entries.
                ' An empty list writes nothing and consumes no number.
                If SatisReflist.Count = 0 Then
                Else

                    ' Each iteration handles one receipt completely, from header to ledger
                    ' statements, before the next receipt is read. FatRef, CarRef and StkRef
                    ' therefore advance in list order: with three receipts and FatRef starting at
                    ' 100, they get 100, 101 and 102.
                    For i = 0 To SatisReflist.Count - 1

                        ' Source receipts are read with NOLOCK on the other connection. The header
                        ' is read first because its EVRAKNO1 and CARKOD are reused for the lines
                        ' and for the customer ledger statement.
                        komut3.CommandText = "select * FROM FATFIS WITH(NOLOCK) WHERE FATFISREFNO='" & SatisReflist(i) & "'"
                        ' EvrakNo and CarKod are reset for each receipt. They stay empty when the
                        ' receipt is skipped, because they are filled only after the transfer
                        ' check below.
                        Dim EvrakNo As String = ""
                        Dim CarKod As String = ""


                        ' komut3 runs on Program.baglan, so this reader can stay open while komut1
                        ' writes on AnaBaglan. The one-open-reader limit applies to each
                        ' connection separately.
                        Dim sqlkmt10 As SqlDataReader = komut3.ExecuteReader
                        ' Read returns False when no FATFIS row has that reference any more. The
                        ' Else branch then only closes the reader and moves on without consuming a
                        ' number.
                        If sqlkmt10.Read Then

                            ' Only receipts whose FATFISTRNREFNO is "0" are copied. Any other
                            ' value means the receipt already has a document in the main database,
                            ' and it is passed over without consuming a number.
                            If sqlkmt10("FATFISTRNREFNO").ToString.Trim = "0" Then

                                Dim kdvflag As Integer = 0
                                ' EvrakNo is written later into every line's FATHARACIKLAMA.
                                ' CarKod selects which customer ledger statement is run once the
                                ' customer rows exist.
                                EvrakNo = sqlkmt10("FATFISEVRAKNO1").ToString.Trim
                                CarKod = sqlkmt10("FATFISCARKOD").ToString.Trim
                                ' The copy gets the new FatRef as its number. IPTALFLAG is set to
                                ' 0, KAYNAK to 3, KAPFLAG to kdvflag (always 0) and BASFLAG to 1;
                                ' the other header fields are copied from the source. Each date
                                ' column goes through CDate, so a NULL or empty date makes the
                                ' cast fail and the whole transfer is rolled back.
                                komut1.CommandText = "INSERT INTO FATFIS(FATFISTAR,FATFISREFNO,FATFISTIPI,FATFISGCFLAG," & vbCrLf &
                                                     "FATFISKAYONC,FATFISIPTALFLAG,FATFISKAYNAK,FATFISKAPFLAG,FATFISBASFLAG,FATFISIADEFLAG," & vbCrLf &
                                                     "FATFISKDVDAHILFLAG,FATFISANADEPO,FATFISSATKOD," & vbCrLf &
                                                     "FATFISMASMER,FATFISCARKOD,FATFISCARUNVAN," & vbCrLf &
                                                     "FATFISADRESNO,FATFISADRES1,FATFISADRES2," & vbCrLf &
                                                     "FATFISADRES3,FATFISPOSTAKOD,FATFISULKE," & vbCrLf &
                                                     "FATFISIL,FATFISILCE,FATFISVERDAIRE," & vbCrLf &
                                                     "FATFISVERHESNO,FATFISSAAT,FATFISVADETAR," & vbCrLf &
                                                     "FATFISEVRAKNO1,FATFISOZKOD1,FATFISOZKOD2," & vbCrLf &
                                                     "FATFISOZKOD3,FATFISACIKLAMA1,FATFISACIKLAMA2," & vbCrLf &
                                                     "FATFISACIKLAMA3,FATFISHAZKOD,FATFISHAZTAR," & vbCrLf &
                                                     "FATFISHAZNOT,FATFISKONTKOD,FATFISKONTTAR," & vbCrLf &
                                                     "FATFISKONTNOT,FATFISONAYKOD,FATFISONAYTAR," & vbCrLf &
                                                     "FATFISONAYNOT,FATFISKDVORANI,FATFISMALTOP," & vbCrLf &
                                                     "FATFISBRUTTOPLAM,FATFISKDVMATRAHI,FATFISKDVTUTARI," & vbCrLf &
                                                     "FATFISARATOPLAM,FATFISGENTOPLAM,FATFISSEVNO," & vbCrLf &
                                                     "FATFISISYKOD,FATFISTCKIMLIKNO,FATFISEFATFLAG) values('" & CDate(sqlkmt10("FATFISTAR")).ToString("yyyyMMdd") & "','" & FatRef &
                                                     "'," & Prm(komut1, sqlkmt10("FATFISTIPI").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISGCFLAG").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISKAYONC").ToString.Trim) & ",'0',3,'" & kdvflag &
                                                     "',1," & Prm(komut1, sqlkmt10("FATFISIADEFLAG").ToString) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISKDVDAHILFLAG").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISANADEPO").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISSATKOD").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISMASMER").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISCARKOD").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISCARUNVAN").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISADRESNO").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISADRES1").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISADRES2").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISADRES3").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISPOSTAKOD").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISULKE").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISIL").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISILCE").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISVERDAIRE").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISVERHESNO").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISSAAT").ToString.Trim) & ",'" & CDate(sqlkmt10("FATFISVADETAR").ToString.Trim).ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISEVRAKNO1").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISOZKOD1").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISOZKOD2").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISOZKOD3").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISACIKLAMA1").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISACIKLAMA2").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISACIKLAMA3").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISHAZKOD").ToString.Trim) & ",'" & CDate(sqlkmt10("FATFISHAZTAR").ToString.Trim).ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISHAZNOT").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISKONTKOD").ToString.Trim) & ",'" & CDate(sqlkmt10("FATFISKONTTAR").ToString.Trim).ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISKONTNOT").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISONAYKOD").ToString.Trim) & ",'" & CDate(sqlkmt10("FATFISONAYTAR").ToString.Trim).ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISONAYNOT").ToString.Trim) & ",'" & Isl.rakamcevir(sqlkmt10("FATFISKDVORANI").ToString.Trim) & "','" & Isl.rakamcevir(sqlkmt10("FATFISMALTOP").ToString.Trim) &
                                                     "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISBRUTTOPLAM").ToString.Trim) & "','" & Isl.rakamcevir(sqlkmt10("FATFISKDVMATRAHI").ToString.Trim) & "','" & Isl.rakamcevir(sqlkmt10("FATFISKDVTUTARI").ToString.Trim) &
                                                     "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISARATOPLAM").ToString.Trim) & "','" & Isl.rakamcevir(sqlkmt10("FATFISGENTOPLAM").ToString.Trim) & "'," & Prm(komut1, sqlkmt10("FATFISSEVNO").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISISYKOD").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISTCKIMLIKNO").ToString.Trim) & "," & Prm(komut1, sqlkmt10("FATFISEFATFLAG").ToString.Trim) & ")"
                                ' This header is the first row written under FatRef; the line
                                ' inserts and every INSERT ... SELECT below find it by that
                                ' number. CDate parses each date text with the current culture,
                                ' and the yyyyMMdd form is read by SQL Server regardless of its
                                ' language setting. The copied text fields travel as parameters
                                ' @p0 upwards, in the order they appear.
                                komut1.ExecuteNonQuery()
                                ' The collection is cleared after every statement. The next
                                ' statement's names then start again at @p0, and the statements
                                ' built without Prm run with no leftover values attached.
                                komut1.Parameters.Clear()
                                ' The reader has to be closed before komut3 runs again. A
                                ' connection without MARS allows only one open reader, and the
                                ' next Fill on Program.baglan would fail. The second Close further
                                ' down is harmless, because closing a closed reader does nothing.
                                sqlkmt10.Close()

                                ' No ORDER BY is given, so lines are inserted in whatever order
                                ' SQL Server returns them. Each line keeps its own FATHARSIRANO
                                ' from the source.
                                komut3.CommandText = "select FATHARTAR,FATHARREFNO,FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARIPTALFLAG," & vbCrLf &
                                                     "FATHARKAYNAK,FATHARIADE,FATHARCARKOD,FATHARSIRANO,FATHARKODTIP,FATHARSTKKOD,FATHARSTKCINS," & vbCrLf &
                                                     "FATHARSTKBRM,FATHARDEPOKOD,FATHARBARKOD,FATHAROZDESKOD,FATHARBENZERKOD,FATHARMIKTAR,FATHARFIYTIP,FATHARFIYAT,FATHARTUTAR," & vbCrLf &
                                                     "FATHAROZKOD,FATHARACIKLAMA,FATHARKDVYUZ,FATHARISKYUZ1,FATHARISKYUZ2,FATHARISKYUZ3,FATHARISKYUZ4,FATHARISKYUZ5,FATHARISKYTUT1,FATHARTOPLAMIND," & vbCrLf &
                                                     "FATHARKDVMATRAH,FATHARKDVTUTAR,FATHARTOPLAMTUT,FATHARVADETAR,FATHARACIKLAMA1,FATHARACIKLAMA2,FATHARACIKLAMA3," & vbCrLf &
                                                     "FATHARMASMER,FATHARSATKOD,FATHARNETTUTAR, FATHARNETFIYAT,FATHAROTVMATRAH,FATHAROTVORAN,FATHAROTVFIYAT,FATHARTOPOTV,FATHAREFATFLAG from FATHAR WITH(NOLOCK) " & vbCrLf &
                                                     "WHERE FATHARREFNO='" & SatisReflist(i).ToString & "'"

                                Dim sda5 As New SqlDataAdapter(komut3)
                                Dim dt5 As New DataTable
                                ' The lines are loaded into a table rather than a reader. This
                                ' lets the connection be reused while inserting, and lets the same
                                ' rows drive the stock ledger loop afterwards.
                                sda5.Fill(dt5)

                                ' One INSERT runs per source line. A receipt with no lines still
                                ' gets its header, customer rows and stock slip header, but no
                                ' FATHAR or STKHAR rows.
                                For jj = 0 To dt5.Rows.Count - 1

                                    ' FATHARACIKLAMA takes the header's EVRAKNO1 instead of the
                                    ' line's own description, so every line shows the receipt
                                    ' number.
                                    komut1.CommandText = "INSERT INTO FATHAR(FATHARTAR,FATHARREFNO,FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARIPTALFLAG," & vbCrLf &
                                                         "FATHARKAYNAK,FATHARIADE,FATHARCARKOD,FATHARSIRANO,FATHARKODTIP,FATHARSTKKOD,FATHARSTKCINS," & vbCrLf &
                                                         "FATHARSTKBRM,FATHARDEPOKOD,FATHARBARKOD,FATHAROZDESKOD,FATHARBENZERKOD,FATHARMIKTAR,FATHARFIYTIP,FATHARFIYAT,FATHARTUTAR," & vbCrLf &
                                                         "FATHAROZKOD,FATHARACIKLAMA,FATHARKDVYUZ,FATHARISKYUZ1,FATHARISKYTUT1,FATHARTOPLAMIND," & vbCrLf &
                                                         "FATHARKDVMATRAH,FATHARKDVTUTAR,FATHARTOPLAMTUT,FATHARVADETAR," & vbCrLf &
                                                         "FATHARACIKLAMA1,FATHARACIKLAMA2,FATHARACIKLAMA3," & vbCrLf &
                                                         "FATHARMASMER,FATHARSATKOD,FATHARNETTUTAR," & vbCrLf &
                                                         "FATHARNETFIYAT,FATHAREFATFLAG)" & vbCrLf &
                                                         "VALUES('" & CDate(dt5.Rows(jj)("FATHARTAR")).ToString("yyyyMMdd") &
                                                         "','" & FatRef &
                                                         "'," & Prm(komut1, dt5(jj)("FATHARTIPI").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARGCFLAG").ToString.Trim) &
                                                         "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARKAYONC").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARIPTALFLAG").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARKAYNAK").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARIADE").ToString.Trim) &
                                                         "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARCARKOD").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARSIRANO").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARKODTIP").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARSTKKOD").ToString.Trim) &
                                                         "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARSTKCINS").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARSTKBRM").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARDEPOKOD").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARBARKOD").ToString.Trim) &
                                                         "," & vbCrLf & Prm(komut1, dt5(jj)("FATHAROZDESKOD").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARBENZERKOD").ToString.Trim) &
                                                         ",'" & Isl.rakamcevir(dt5(jj)("FATHARMIKTAR").ToString.Trim) &
                                                         "'," & Prm(komut1, dt5(jj)("FATHARFIYTIP").ToString.Trim) &
                                                         "," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARFIYAT").ToString.Trim) &
                                                         "','" & Isl.rakamcevir(dt5(jj)("FATHARTUTAR").ToString.Trim) &
                                                         "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHAROZKOD").ToString.Trim) &
                                                         "," & Prm(komut1, EvrakNo) &
                                                         ",'" & Isl.rakamcevir(dt5(jj)("FATHARKDVYUZ").ToString.Trim) &
                                                         "','" & Isl.rakamcevir(dt5(jj)("FATHARISKYUZ1").ToString.Trim) &
                                                         "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARISKYTUT1").ToString.Trim) &
                                                         "','" & Isl.rakamcevir(dt5(jj)("FATHARTOPLAMIND").ToString.Trim) &
                                                         "','" & Isl.rakamcevir(dt5(jj)("FATHARKDVMATRAH").ToString.Trim) &
                                                         "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARKDVTUTAR").ToString.Trim) &
                                                         "','" & Isl.rakamcevir(dt5(jj)("FATHARTOPLAMTUT").ToString.Trim) &
                                                         "','" & CDate(dt5.Rows(jj)("FATHARVADETAR")).ToString("yyyyMMdd") &
                                                         "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHARACIKLAMA1").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARACIKLAMA2").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARACIKLAMA3").ToString.Trim) &
                                                         "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARMASMER").ToString.Trim) &
                                                         "," & Prm(komut1, dt5(jj)("FATHARSATKOD").ToString.Trim) &
                                                         ",'" & Isl.rakamcevir(dt5(jj)("FATHARNETTUTAR").ToString.Trim) &
                                                         "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARNETFIYAT").ToString.Trim) &
                                                         "'," & Prm(komut1, dt5(jj)("FATHAREFATFLAG").ToString.Trim) & ")"
                                    ' Every line is written under the same FatRef, which is how
                                    ' the stock line INSERT ... SELECT below finds all of them at
                                    ' once.
                                    komut1.ExecuteNonQuery()
                                    komut1.Parameters.Clear()
                                Next

                                ' The customer, stock and ledger rows are built with INSERT ...
                                ' SELECT from the FATFIS and FATHAR rows just written under
                                ' FatRef. That is why the header and lines must be inserted first.
                                ' The rows are visible here only because komut1 shares the
                                ' uncommitted transaction. CARFISEVRAKNO1 holds the source receipt
                                ' number, linking the entry back to the quick-sale record.
                                komut1.CommandText = "INSERT INTO CARFIS(CARFISTAR,CARFISREFNO,CARFISTIPI,CARFISKAYONC,CARFISOZELFIS,CARFISKAYNAK,CARFISCARKOD,CARFISCARUNVAN,CARFISOZKOD1,CARFISOZKOD2,CARFISOZKOD3," & vbCrLf &
                        "CARFISACIKLAMA1,CARFISACIKLAMA2,CARFISACIKLAMA3,CARFISEVRAKNO1,CARFISEVRAKNO2,CARFISEVRAKNO3,CARFISBORCTOP,CARFISHAZKOD,CARFISHAZTAR,CARFISHAZNOT," & vbCrLf &
                        "CARFISKONTKOD,CARFISKONTTAR,CARFISKONTNOT,CARFISONAYKOD,CARFISONAYTAR,CARFISONAYNOT,CARFISMASMER,CARFISSEVNO,CARFISISYKOD)" & vbCrLf &
                        "SELECT FATFISTAR," & CarRef & " CARREF,4 FISTIP,FATFISKAYONC,FATFISOZELFIS,FATFISKAYNAK,FATFISCARKOD,FATFISCARUNVAN,FATFISOZKOD1,FATFISOZKOD2,FATFISOZKOD3," & vbCrLf &
                        "FATFISACIKLAMA1,FATFISACIKLAMA2,FATFISACIKLAMA3,'" & SatisReflist(i) & "',FATFISEVRAKNO1,FATFISEVRAKNO2,FATFISGENTOPLAM,FATFISHAZKOD,FATFISHAZTAR,FATFISHAZNOT," & vbCrLf &
                        "FATFISKONTKOD,FATFISKONTTAR,FATFISKONTNOT,FATFISONAYKOD,FATFISONAYTAR,FATFISONAYNOT,FATFISMASMER,FATFISSEVNO,FATFISISYKOD FROM FATFIS WHERE FATFISREFNO=" & FatRef & ""
                                ' The customer slip is always type 4 and numbered CarRef, with
                                ' CARFISBORCTOP taken from FATFISGENTOPLAM. The FatRef filter
                                ' matches only the header inserted just above.
                                komut1.ExecuteNonQuery()

                                ' The movement direction is reversed from the invoice: GCFLAG 2
                                ' becomes 1, and any other value becomes 2. The description
                                ' appends a fixed suffix to EVRAKNO1; for example, A123 becomes
                                ' A123NL MARKET FT. Under SQL Server's default setting, a NULL
                                ' EVRAKNO1 gives a NULL description.
                                komut1.CommandText = "INSERT INTO CARHAR(CARHARTAR,CARHARREFNO,CARHARTIPI,CARHARKAYONC,CARHARKAYNAK,CARHARCARKOD,CARHARCARUNVAN,CARHARSIRANO,CARHARISTIPNO,CARHARISTIPKOD,CARHARACIKLAMA,CARHARACIKLAMA1,CARHARGCFLAG,CARHARTUTAR,CARHARODENDI,CARHARIADEFLAG,CARHARKDVTUTAR)" & vbCrLf &
                        "SELECT FATFISTAR,'" & CarRef & "' FATFISREFNO,4 FISTIPI,FATFISKAYONC,FATFISKAYNAK,FATFISCARKOD,FATFISCARUNVAN,1 SIRANO,1 FATFISISTIPNO,'FATURA' FATFISISTIPKOD," & vbCrLf &
                        "FATFISEVRAKNO1 + 'NL MARKET FT',FATFISACIKLAMA1," & vbCrLf &
                        "CASE FATFISGCFLAG WHEN 2 THEN 1 ELSE 2 END,FATFISGENTOPLAM,2,FATFISIADEFLAG,FATFISKDVTUTARI FROM FATFIS WHERE FATFISREFNO='" & FatRef & "'"
                                ' The customer line takes FATFISGENTOPLAM as its amount and
                                ' FATFISKDVTUTARI as its VAT, with CARHARODENDI fixed at 2 and
                                ' IADEFLAG copied from the invoice header.
                                komut1.ExecuteNonQuery()

                                ' The stock slip is type 3 and keeps the invoice's in/out flag.
                                ' Gross, net and the last total all take the VAT base, and
                                ' EVRAKNO2 repeats EVRAKNO1.
                                komut1.CommandText = "INSERT INTO STKFIS(STKFISTAR,STKFISREFNO,STKFISTIPI,STKFISGCFLAG,STKFISKAYONC,STKFISKAYNAK,STKFISCARKOD,STKFISANADEPO,STKFISOZKOD1,STKFISOZKOD2,STKFISOZKOD3,STKFISACIKLAMA1,STKFISACIKLAMA2,STKFISACIKLAMA3," & vbCrLf &
                      "STKFISEVRAKNO1,STKFISEVRAKNO2,STKFISEVRAKNO3,STKFISMASMER,STKFISTOPBTUT,STKFISTOPNTUT,STKFISTOPKDV,STKFISTOPKTUT,STKFISSEVNO,STKFISISYKOD,STKFISTOPOTUT)" & vbCrLf &
                      "SELECT FATFISTAR," & StkRef & ",3,FATFISGCFLAG,FATFISKAYONC,FATFISKAYNAK,FATFISCARKOD,FATFISANADEPO,FATFISOZKOD1,FATFISOZKOD2,FATFISOZKOD3,FATFISACIKLAMA1,FATFISACIKLAMA2,FATFISACIKLAMA3," & vbCrLf &
                      "FATFISEVRAKNO1,FATFISEVRAKNO1,FATFISEVRAKNO3,FATFISMASMER,FATFISKDVMATRAHI FATFISTOPBTUT,FATFISKDVMATRAHI FATFISTOPNTUT,FATFISKDVTUTARI FATFISTOPKDV,FATFISGENTOPLAM FATFISTOPKTUT,FATFISSEVNO,FATFISISYKOD,FATFISKDVMATRAHI FATFISTOPOTUT" & vbCrLf &
                      "FROM FATFIS WHERE FATFISREFNO='" & FatRef & "'"
                                ' Besides the VAT base, the slip takes FATFISGENTOPLAM into
                                ' STKFISTOPKTUT and FATFISKDVTUTARI into STKFISTOPKDV. It is
                                ' numbered with StkRef, which the invoice stores later.
                                komut1.ExecuteNonQuery()

                                ' The unit price is computed as NETTUTAR / MIKTAR; for example, 3
                                ' units with a net amount of 45 give STKHARFIYAT 15. A line with
                                ' zero quantity makes SQL Server raise a divide-by-zero error, and
                                ' the whole transfer is rolled back. STKHARTUTAR takes the net
                                ' amount, not FATHARTUTAR.
                                komut1.CommandText = "INSERT INTO STKHAR(STKHARTAR,STKHARREFNO,STKHARTIPI,STKHARGCFLAG,STKHARKAYONC,STKHARKAYNAK,STKHARCARKOD,STKHARANADEPO,STKHARSTKKOD,STKHARSTKCINS,STKHARSTKBRM,STKHARBARKOD,STKHARMIKTAR,STKHARFIYAT,STKHARTUTAR,STKHAROZKOD,STKHARKDVYUZ,STKHARKDVMATRAH,STKHARKDVTUTAR,STKHARTOPLAMTUT,STKHARSIRANO,STKHARNETTUTAR,STKHARNETFIYAT,STKHAROTVMATRAH,STKHAROTVTUTAR)" & vbCrLf &
                      "SELECT FATHARTAR,'" & StkRef & "' FATHARREFNO,3 FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARKAYNAK,FATHARCARKOD,FATHARDEPOKOD,FATHARSTKKOD,FATHARSTKCINS,FATHARSTKBRM,FATHARBARKOD,FATHARMIKTAR,FATHARNETTUTAR/FATHARMIKTAR,FATHARNETTUTAR FATHARTUTAR,FATHAROZKOD,FATHARKDVYUZ,FATHARKDVMATRAH,FATHARKDVTUTAR,FATHARTOPLAMTUT," & vbCrLf &
                      "FATHARSIRANO,FATHARNETTUTAR,FATHARNETFIYAT,FATHAROTVMATRAH,FATHAROTVTUTAR" & vbCrLf &
                      "FROM FATHAR WHERE FATHARREFNO=" & FatRef & ""
                                ' The stock line type is fixed at 3 to match the slip header,
                                ' while GCFLAG, depot and quantity come from each invoice line.
                                komut1.ExecuteNonQuery()

                                ' This runs only after this receipt's customer rows are in the
                                ' transaction, so the ledger statement built by
                                ' Program.MizanDegerleri.Cari works on data that already includes
                                ' them.
                                komut1.CommandText = Program.MizanDegerleri.Cari(CarKod)
                                ' The ledger text from Program.MizanDegerleri.Cari runs through
                                ' komut1, so it joins tran and is undone by a rollback just like
                                ' the inserts.
                                komut1.ExecuteNonQuery()

                                ' The loop goes over invoice lines, not distinct codes. A stock
                                ' code that appears on several lines gets its ledger statement run
                                ' once per line.
                                For s = 0 To dt5.Rows.Count - 1
                                    komut1.CommandText = Program.MizanDegerleri.Stok(dt5(s).Item("FATHARSTKKOD").ToString.Trim)
                                    ' Each ledger statement runs as its own command on komut1. A
                                    ' failure in any one of them rolls back the whole selection,
                                    ' not just this receipt.
                                    komut1.ExecuteNonQuery()
                                Next

                                ' The invoice is linked to its customer and stock slips only after
                                ' both exist, using the same CarRef and StkRef they were written
                                ' with.
                                komut1.CommandText = "UPDATE FATFIS SET FATFISCARREFNO='" & CarRef & "',FATFISSTKREFNO='" & StkRef & "' WHERE FATFISREFNO='" & FatRef & "'"
                                komut1.ExecuteNonQuery()

                                ' The source receipt is marked with the new invoice number. A
                                ' receipt whose FATFISTRNREFNO is no longer "0" is skipped on
                                ' later runs. This update runs on komut3, outside tran, after
                                ' the commit.
                                komut3.CommandText = "update FATFIS SET FATFISTRNREFNO='" & FatRef & "' WHERE FATFISREFNO='" & SatisReflist(i).ToString.Trim & "'"
                                ' Only the text is queued here, and komut3 is not executed. For
                                ' example, a receipt copied as invoice 100 queues an update
                                ' setting its FATFISTRNREFNO to '100'.
                                Isaretler.Add(komut3.CommandText)

                                ' All three counters move together, because each sale invoice
                                ' produces exactly one invoice, one customer slip and one stock
                                ' slip.
                                FatRef += 1
                                CarRef += 1
                                StkRef += 1
                            End If
                            ' For a receipt already transferred, this is the only Close. It frees
                            ' Program.baglan before the next receipt's ExecuteReader.
                            sqlkmt10.Close()
                        Else
                            ' When no source row was found, the reader is closed and none of the
                            ' counters move.
                            sqlkmt10.Close()
                        End If

                    Next
                End If

                If IadeSatisReflist.Count = 0 Then
                Else
                    ' The reference numbers are joined into an IN list; for example, 12, 15 and 20
                    ' become "12,15,20". The list holds only integers from the grid.
                    Dim ReflistValue As String = ""
                    For i = 0 To IadeSatisReflist.Count - 1
                        ReflistValue += "" & IadeSatisReflist(i).ToString & ","
                    Next

                    ' The loop leaves a comma after the last number; for example, "12,15,20,"
                    ' becomes "12,15,20". The list is not empty here, so there is always a
                    ' trailing comma to strip.
                    If ReflistValue.EndsWith(",") Then ReflistValue = ReflistValue.Substring(0, ReflistValue.Length - 1)
                    ' Totals are summed per date, and text fields use MAX because the merged
                    ' receipts share one header. Only the first row returned is read, and it
                    ' builds the single Z-report invoice. As in the other blocks, only receipts
                    ' whose FATFISTRNREFNO is 0 are merged; those already transferred are left out.
                    komut3.CommandText = "select FATFISTAR," & vbCrLf &
                        "SUM(FATFISMALTOP) FATFISMALTOP,SUM(FATFISKDVTUTARI)FATFISKDVTUTARI,SUM(FATFISGENTOPLAM)FATFISGENTOPLAM," & vbCrLf &
                        "SUM(FATFISBRUTTOPLAM) FATFISBRUTTOPLAM,SUM(FATFISARATOPLAM) FATFISARATOPLAM,SUM(FATFISKDVMATRAHI) FATFISKDVMATRAHI," & vbCrLf &
                        "max(FATFISANADEPO) FATFISANADEPO,MAX(FATFISCARUNVAN) FATFISCARUNVAN,max(FATFISISYKOD) FATFISISYKOD " & vbCrLf &
                        "from FATFIS where FATFISREFNO IN (" & ReflistValue & ") AND FATFISTRNREFNO=0 GROUP BY FATFISTAR"
                    ' If none of the merged receipts still has FATFISTRNREFNO 0, the query returns
                    ' no rows. Nothing is then written for the Z report, the cash and card totals
                    ' are not reset, and the first waybill below posts them instead.
                    Dim sqlkmt10 As SqlDataReader = komut3.ExecuteReader
                    If sqlkmt10.Read Then
                        ' The Z invoice uses fixed values: type ParamFisTip, GCFLAG 2, KAYNAK 3,
                        ' customer ParamCarKod, and salesperson and approval codes from
                        ' Program.KULKOD. FISTAR comes from the first grouped date, while the
                        ' other dates are today. EVRAKNO1 is "Z-" followed by txtTarih as
                        ' yyyyMMdd, and FATFISSAAT is the current time. FATFISSTKREFNO is set to
                        ' StkRef up front and FATFISCARREFNO to 0, because this invoice is settled
                        ' through cash and bank entries instead of a customer account.
                        komut1.CommandText = "INSERT INTO FATFIS(FATFISTAR,FATFISREFNO,FATFISTIPI,FATFISGCFLAG," & vbCrLf &
                         "FATFISKAYONC,FATFISIPTALFLAG,FATFISKAYNAK,FATFISKAPFLAG,FATFISBASFLAG,FATFISIADEFLAG," & vbCrLf &
                         "FATFISKDVDAHILFLAG,FATFISANADEPO,FATFISSATKOD," & vbCrLf &
                         "FATFISMASMER,FATFISCARKOD,FATFISCARUNVAN," & vbCrLf &
                         "FATFISADRESNO,FATFISADRES1,FATFISADRES2," & vbCrLf &
                         "FATFISADRES3,FATFISPOSTAKOD,FATFISULKE," & vbCrLf &
                         "FATFISIL,FATFISILCE,FATFISVERDAIRE," & vbCrLf &
                         "FATFISVERHESNO,FATFISSAAT,FATFISVADETAR," & vbCrLf &
                         "FATFISEVRAKNO1,FATFISOZKOD1,FATFISOZKOD2," & vbCrLf &
                         "FATFISOZKOD3,FATFISACIKLAMA1,FATFISACIKLAMA2," & vbCrLf &
                         "FATFISACIKLAMA3,FATFISHAZKOD,FATFISHAZTAR," & vbCrLf &
                         "FATFISHAZNOT,FATFISKONTKOD,FATFISKONTTAR," & vbCrLf &
                         "FATFISKONTNOT,FATFISONAYKOD,FATFISONAYTAR," & vbCrLf &
                         "FATFISONAYNOT,FATFISKDVORANI,FATFISMALTOP," & vbCrLf &
                         "FATFISBRUTTOPLAM,FATFISKDVMATRAHI,FATFISKDVTUTARI," & vbCrLf &
                         "FATFISARATOPLAM,FATFISGENTOPLAM,FATFISSEVNO," & vbCrLf &
                         "FATFISISYKOD,FATFISTCKIMLIKNO,FATFISEFATFLAG,FATFISSTKREFNO,FATFISCARREFNO) values('" & CDate(sqlkmt10("FATFISTAR")).ToString("yyyyMMdd") & "'," & vbCrLf &
                         "'" & FatRef &
                         "','" & Program.ParamFisTip &
                         "',2," & vbCrLf &
                         "1,'0',3,'" & 0 &
                         "',1,'0',1," & Prm(komut1, sqlkmt10("FATFISANADEPO").ToString.Trim) &
                         ",'" & Program.KULKOD &
                         "'," & vbCrLf & "'','" & Program.ParamCarKod & "'," & Prm(komut1, sqlkmt10("FATFISCARUNVAN").ToString.Trim) &
                         "," & vbCrLf & "'0',''," & "''," & vbCrLf & "'','','','','','','','" & Now.ToString("HH:mm") &
                         "',''," & vbCrLf & "'Z-' + '" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "','Z RAPORU','','','Z RAPORU','',''," & vbCrLf &
                         "'" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                         "'," & vbCrLf & "'','" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                         "'," & vbCrLf & "'','" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                         "'," & vbCrLf & "'','0','" & Isl.rakamcevir(sqlkmt10("FATFISMALTOP").ToString.Trim) &
                         "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISBRUTTOPLAM").ToString.Trim) & "','" & Isl.rakamcevir(sqlkmt10("FATFISKDVMATRAHI").ToString.Trim) &
                         "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISKDVTUTARI").ToString.Trim) &
                         "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISARATOPLAM").ToString.Trim) & "','" & Isl.rakamcevir(sqlkmt10("FATFISGENTOPLAM").ToString.Trim) & "','1'," & vbCrLf &
                         Prm(komut1, sqlkmt10("FATFISISYKOD").ToString.Trim) & ",'','" & 3 & "','" & StkRef & "','" & 0 & "')"
                        ' Prm is used only for the depot, customer title and ISYKOD in the Z
                        ' header, so the collection holds @p0 to @p2 before it is cleared.
                        komut1.ExecuteNonQuery()
                        komut1.Parameters.Clear()
                        ' The reader is closed here, before komut3 gets the line query. The Close
                        ' after End If then acts on a reader that is already closed.
                        sqlkmt10.Close()

                        ' ROW_NUMBER renumbers the merged lines from 1 to n, so line numbers are
                        ' unique inside the one Z invoice. The subquery carries each line's own
                        ' source receipt number into FATHARACIKLAMA.
                        komut3.CommandText = "select FATHARTAR, FATHARREFNO, FATHARTIPI, FATHARGCFLAG, FATHARKAYONC, FATHARIPTALFLAG," & vbCrLf &
                            "FATHARKAYNAK, FATHARIADE, FATHARCARKOD,ROW_NUMBER() OVER(ORDER BY FATHARREFNO) FATHARSIRANO, FATHARKODTIP, FATHARSTKKOD, FATHARSTKCINS," & vbCrLf &
                            "FATHARSTKBRM, FATHARDEPOKOD, FATHARBARKOD, FATHAROZDESKOD, FATHARBENZERKOD, FATHARMIKTAR,FATHARFIYTIP, FATHARFIYAT, FATHARTUTAR," & vbCrLf &
                            "FATHAROZKOD,(SELECT top 1 FATFISEVRAKNO1 FROM FATFIS WITH(NOLOCK) WHERE FATFISREFNO=FATHARREFNO) FATHARACIKLAMA, FATHARKDVYUZ, FATHARISKYUZ1, FATHARISKYUZ2, FATHARISKYUZ3, FATHARISKYUZ4, FATHARISKYUZ5, FATHARISKYTUT1,FATHARTOPLAMIND," & vbCrLf &
                            "FATHARKDVMATRAH, FATHARKDVTUTAR, FATHARTOPLAMTUT, FATHARVADETAR, FATHARACIKLAMA1, FATHARACIKLAMA2, FATHARACIKLAMA3," & vbCrLf &
                            "FATHARMASMER,FATHARSATKOD,FATHARNETTUTAR, FATHARNETFIYAT,FATHAROTVMATRAH, FATHAROTVORAN, FATHAROTVFIYAT, FATHARTOPOTV,FATHAREFATFLAG from FATHAR WITH(NOLOCK) WHERE FATHARREFNO IN (SELECT FATFISREFNO FROM FATFIS WHERE FATFISREFNO IN (" & ReflistValue & ") AND FATFISTRNREFNO=0)"
                        ' sda5 is created on komut3 and kept. Later in this block its
                        ' SelectCommand is switched to komut1 for the stock code query.
                        Dim sda5 As New SqlDataAdapter(komut3)
                        Dim dt5 As New DataTable
                        sda5.Fill(dt5)

                        ' Lines from every merged receipt go under the one FatRef. For example,
                        ' two receipts with 3 and 4 lines give 7 FATHAR rows numbered 1 to 7.
                        For jj = 0 To dt5.Rows.Count - 1

                            komut1.CommandText = "INSERT INTO FATHAR(FATHARTAR, FATHARREFNO, FATHARTIPI, FATHARGCFLAG, FATHARKAYONC, FATHARIPTALFLAG," & vbCrLf &
                                "FATHARKAYNAK, FATHARIADE, FATHARCARKOD, FATHARSIRANO, FATHARKODTIP, FATHARSTKKOD, FATHARSTKCINS," & vbCrLf &
                                "FATHARSTKBRM, FATHARDEPOKOD, FATHARBARKOD, FATHAROZDESKOD, FATHARBENZERKOD, FATHARMIKTAR,FATHARFIYTIP, FATHARFIYAT, FATHARTUTAR," & vbCrLf &
                                "FATHAROZKOD, FATHARACIKLAMA, FATHARKDVYUZ, FATHARISKYUZ1,FATHARISKYTUT1,FATHARTOPLAMIND," & vbCrLf &
                                "FATHARKDVMATRAH, FATHARKDVTUTAR, FATHARTOPLAMTUT, FATHARVADETAR," & vbCrLf &
                                "FATHARACIKLAMA1, FATHARACIKLAMA2, FATHARACIKLAMA3," & vbCrLf &
                                "FATHARMASMER,FATHARSATKOD,FATHARNETTUTAR," & vbCrLf &
                                "FATHARNETFIYAT,FATHAREFATFLAG)" & vbCrLf &
                                "VALUES('" & CDate(dt5.Rows(jj)("FATHARTAR")).ToString("yyyyMMdd") &
                                "','" & FatRef &
                                "'," & Prm(komut1, dt5(jj)("FATHARTIPI").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARGCFLAG").ToString.Trim) &
                                "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARKAYONC").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARIPTALFLAG").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARKAYNAK").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARIADE").ToString.Trim) &
                                "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARCARKOD").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARSIRANO").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARKODTIP").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARSTKKOD").ToString.Trim) &
                                "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARSTKCINS").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARSTKBRM").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARDEPOKOD").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARBARKOD").ToString.Trim) &
                                "," & vbCrLf & Prm(komut1, dt5(jj)("FATHAROZDESKOD").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARBENZERKOD").ToString.Trim) &
                                ",'" & Isl.rakamcevir(dt5(jj)("FATHARMIKTAR").ToString.Trim) &
                                "'," & Prm(komut1, dt5(jj)("FATHARFIYTIP").ToString.Trim) &
                                "," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARFIYAT").ToString.Trim) &
                                "','" & Isl.rakamcevir(dt5(jj)("FATHARTUTAR").ToString.Trim) &
                                "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHAROZKOD").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARACIKLAMA").ToString.Trim) &
                                ",'" & Isl.rakamcevir(dt5(jj)("FATHARKDVYUZ").ToString.Trim) &
                                "','" & Isl.rakamcevir(dt5(jj)("FATHARISKYUZ1").ToString.Trim) &
                                "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARISKYTUT1").ToString.Trim) &
                                "','" & Isl.rakamcevir(dt5(jj)("FATHARTOPLAMIND").ToString.Trim) &
                                "','" & Isl.rakamcevir(dt5(jj)("FATHARKDVMATRAH").ToString.Trim) &
                                "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARKDVTUTAR").ToString.Trim) &
                                "','" & Isl.rakamcevir(dt5(jj)("FATHARTOPLAMTUT").ToString.Trim) &
                                "','" & CDate(dt5.Rows(jj)("FATHARVADETAR")).ToString("yyyyMMdd") &
                                "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHARACIKLAMA1").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARACIKLAMA2").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARACIKLAMA3").ToString.Trim) &
                                "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARMASMER").ToString.Trim) &
                                "," & Prm(komut1, dt5(jj)("FATHARSATKOD").ToString.Trim) &
                                ",'" & Isl.rakamcevir(dt5(jj)("FATHARNETTUTAR").ToString.Trim) &
                                "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARNETFIYAT").ToString.Trim) &
                                "'," & Prm(komut1, dt5(jj)("FATHAREFATFLAG").ToString.Trim) & ")"
                            komut1.ExecuteNonQuery()
                            komut1.Parameters.Clear()
                        Next

                        ' The Z invoice was written with GCFLAG 2 and customer ParamCarKod, so
                        ' this stock slip carries both. Its number StkRef was already stored in
                        ' the Z header's FATFISSTKREFNO.
                        komut1.CommandText = "INSERT INTO STKFIS(STKFISTAR,STKFISREFNO,STKFISTIPI,STKFISGCFLAG,STKFISKAYONC,STKFISKAYNAK,STKFISCARKOD,STKFISANADEPO,STKFISOZKOD1,STKFISOZKOD2,STKFISOZKOD3,STKFISACIKLAMA1,STKFISACIKLAMA2,STKFISACIKLAMA3," & vbCrLf &
                              "STKFISEVRAKNO1,STKFISEVRAKNO2,STKFISEVRAKNO3,STKFISMASMER,STKFISTOPBTUT,STKFISTOPNTUT,STKFISTOPKDV,STKFISTOPKTUT,STKFISSEVNO,STKFISISYKOD,STKFISTOPOTUT)" & vbCrLf &
                              "SELECT FATFISTAR," & StkRef & ",3,FATFISGCFLAG,FATFISKAYONC,FATFISKAYNAK,FATFISCARKOD,FATFISANADEPO,FATFISOZKOD1,FATFISOZKOD2,FATFISOZKOD3,FATFISACIKLAMA1,FATFISACIKLAMA2,FATFISACIKLAMA3," & vbCrLf &
                              "FATFISEVRAKNO1,FATFISEVRAKNO1,FATFISEVRAKNO3,FATFISMASMER,FATFISKDVMATRAHI FATFISTOPBTUT,FATFISKDVMATRAHI FATFISTOPNTUT,FATFISKDVTUTARI FATFISTOPKDV,FATFISGENTOPLAM FATFISTOPKTUT,FATFISSEVNO,FATFISISYKOD,FATFISKDVMATRAHI FATFISTOPOTUT" & vbCrLf &
                              "FROM FATFIS WHERE FATFISREFNO='" & FatRef & "'"
                        komut1.ExecuteNonQuery()

                        ' Here the unit price is FATHARNETFIYAT as stored, so no division takes
                        ' place.
                        komut1.CommandText = "INSERT INTO STKHAR(STKHARTAR,STKHARREFNO,STKHARTIPI,STKHARGCFLAG,STKHARKAYONC,STKHARKAYNAK,STKHARCARKOD,STKHARANADEPO,STKHARSTKKOD,STKHARSTKCINS,STKHARSTKBRM,STKHARBARKOD,STKHARMIKTAR,STKHARFIYAT,STKHARTUTAR,STKHAROZKOD,STKHARKDVYUZ,STKHARKDVMATRAH,STKHARKDVTUTAR,STKHARTOPLAMTUT,STKHARSIRANO,STKHARNETTUTAR,STKHARNETFIYAT,STKHAROTVMATRAH,STKHAROTVTUTAR)" & vbCrLf &
                              "SELECT FATHARTAR,'" & StkRef & "' FATHARREFNO,3 FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARKAYNAK,FATHARCARKOD,FATHARDEPOKOD,FATHARSTKKOD,FATHARSTKCINS,FATHARSTKBRM,FATHARBARKOD,FATHARMIKTAR,FATHARNETFIYAT,FATHARNETTUTAR FATHARTUTAR,FATHAROZKOD,FATHARKDVYUZ,FATHARKDVMATRAH,FATHARKDVTUTAR,FATHARTOPLAMTUT," & vbCrLf &
                              "FATHARSIRANO,FATHARNETTUTAR,FATHARNETFIYAT,FATHAROTVMATRAH,FATHAROTVTUTAR" & vbCrLf &
                              "FROM FATHAR WHERE FATHARREFNO=" & FatRef & ""
                        ' Because the unit price is taken straight from FATHARNETFIYAT, a
                        ' zero-quantity line goes through here without error, unlike the other
                        ' stock line copies.
                        komut1.ExecuteNonQuery()

                        ' The cash entry carries the full cash total of the selected rows as a
                        ' debit, with KAYNAK 38 and cash desk MARKET. Its document number is the
                        ' same "Z-" value as the invoice. Replace turns the culture's decimal
                        ' comma into the dot SQL expects; for example, 1234,50 becomes 1234.50.
                        komut1.CommandText = "INSERT INTO KASAFIS(KASFISTAR, KASFISREFNO, KASFISTIPI, KASFISKAYONC, KASFISOZELFIS," & vbCrLf &
                              "KASFISKAYNAK, KASFISGCFLAG,KASFISKASKOD, KASFISKASADI,KASFISOZKOD1,KASFISACIKLAMA1,KASFISEVRAKNO1," & vbCrLf &
                              "KASFISBORCTOP, KASFISALACAKTOP,KASFISHAZKOD, KASFISHAZTAR, KASFISHAZNOT, KASFISKONTKOD, KASFISKONTTAR, KASFISKONTNOT," & vbCrLf &
                              "KASFISONAYKOD, KASFISONAYTAR, KASFISONAYNOT, KASFISMASMER,KASFISSEVNO, KASFISISYKOD)" & vbCrLf &
                              "VALUES('" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                              "','" & KasRef &
                              "','2',1,0,38,1,'MARKET','MARKET KASA','Z RAPORU'," & vbCrLf &
                              "'" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z','" & "Z-" &
                              CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "'," & vbCrLf &
                              "'" & Replace(TotalNakitAmount.ToString, ",", ".") & "',0,'" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                              "',''," & vbCrLf &
                              "'" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") & "','','" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                              "','','',0,'MERKEZ')"
                        ' Decimal.ToString adds no group separators, so the only character to
                        ' replace is the decimal comma. The header fills the HAZ, KONT and ONAY
                        ' code, date and note with Program.KULKOD, today's date and an empty note.
                        ' KASFISALACAKTOP is 0 and KASFISISYKOD is MERKEZ.
                        komut1.ExecuteNonQuery()

                        ' The single cash line is number 1, with ISTIPNO 1 and ISTIPKOD FATURA. It
                        ' repeats the header's KasRef, date, document number and amount, so header
                        ' and line match.
                        komut1.CommandText = "INSERT INTO KASAHAR(KASHARTAR, KASHARREFNO, KASHARTIPI,KASHARKAYONC,KASHARKAYNAK," & vbCrLf &
                              "KASHARGCFLAG,KASHARKASKOD,KASHARKASADI,KASHARSIRANO, KASHARISTIPNO, KASHARISTIPKOD,KASHAREVRAKNO," & vbCrLf &
                              "KASHARACIKLAMA,KASHARTUTAR,KASHAROZKOD, KASHARACIKLAMA1, KASHARMASMER,KASHARTOPREFNO, KASHARNETTUTAR)" & vbCrLf &
                              "VALUES('" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                              "','" & KasRef &
                              "','2',1,38,1,'MARKET','MARKET KASA',1,1," & vbCrLf &
                              "'FATURA','" & "Z-" &
                              CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "'," & vbCrLf &
                              "'" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z'," & vbCrLf &
                              "'" & Replace(TotalNakitAmount.ToString, ",", ".") & "','Z RAPORU','" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z','',"
                        ' The last two values, KASHARTOPREFNO and KASHARNETTUTAR, are appended as
                        ' a separate piece. Any column added to the list above must be matched
                        ' here in the same order.
                        komut1.CommandText += vbCrLf & "'" & KasRef & "','" & Replace(TotalNakitAmount.ToString, ",", ".") &
                            "')"
                        komut1.ExecuteNonQuery()

                        ' The bank entry carries the full card total with KAYNAK 39. In this block
                        ' it is written even when the total is zero, unlike the waybill block,
                        ' which checks for zero first.
                        komut1.CommandText = "INSERT INTO BANKAFIS(BANFISTAR,BANFISREFNO,BANFISTIPI, BANFISKAYONC, BANFISOZELFIS, BANFISKAYNAK, BANFISGCFLAG," & vbCrLf &
                            "BANFISHESKOD, BANFISHESADI,BANFISOZKOD1,BANFISACIKLAMA1,BANFISEVRAKNO1,BANFISBORCTOP," & vbCrLf &
                            "BANFISHAZKOD, BANFISHAZTAR, BANFISHAZNOT, BANFISKONTKOD, BANFISKONTTAR," & vbCrLf &
                            "BANFISKONTNOT, BANFISONAYKOD, BANFISONAYTAR,BANFISONAYNOT,BANFISMASMER,BANFISSEVNO, BANFISISYKOD)" & vbCrLf &
                            "VALUES('" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                            "','" & BanRef &
                            "',2,1,0,39,1,'" & BankaAnaHesKod &
                            "','" & BankaAnaHesAcik &
                            "','Z Raporu'," & vbCrLf &
                            "'" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z','" & "Z-" &
                            CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "'," & vbCrLf &
                            "'" & Replace(TotalBankaAmount.ToString, ",", ".") &
                            "','" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") & "','',"
                        ' The three appended pieces fill the HAZ, KONT and ONAY triples in that
                        ' order, each with Program.KULKOD, today's date and an empty note. The
                        ' last piece also closes with MASMER, SEVNO 0 and ISYKOD MERKEZ.
                        komut1.CommandText += vbCrLf &
                            "'" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") & "','',"
                        komut1.CommandText += vbCrLf &
                            "'" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                            "','','',0,'MERKEZ')"
                        komut1.ExecuteNonQuery()

                        komut1.CommandText = "INSERT INTO BANKAHAR(BANHARTAR, BANHARREFNO, BANHARTIPI, BANHARKAYONC,BANHARKAYNAK, BANHARGCFLAG," & vbCrLf &
                            "BANHARHESKOD, BANHARHESADI,BANHARSIRANO, BANHARISTIPNO, BANHARISTIPKOD,BANHAREVRAKNO, BANHARACIKLAMA," & vbCrLf &
                            "BANHARTUTAR,BANHAROZKOD, BANHARACIKLAMA1,BANHARMASMER,BANHARNETTUTAR)" & vbCrLf &
                            "VALUES('" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                            "','" & BanRef &
                            "','2',1,39,1,'" & BankaAnaHesKod &
                            "','" & BankaAnaHesAcik &
                            "',1,1,'FATURA'," & vbCrLf &
                            "'" & "Z-" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                            "','" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") &
                            " Tarihli Z'," & vbCrLf &
                            "'" & Replace(TotalBankaAmount.ToString, ",", ".") & "','Z RAPORU','" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z','','" & Replace(TotalBankaAmount.ToString, ",", ".") & "')"
                        komut1.ExecuteNonQuery()

                        komut1.CommandText = "SELECT STKHARSTKKOD FROM STKHAR WITH(NOLOCK) WHERE STKHARREFNO='" & StkRef &
                                "' GROUP BY STKHARSTKKOD  ORDER BY STKHARSTKKOD"
                        ' This adapter now runs komut1, which carries tran, so the query sees the
                        ' STKHAR rows inserted a few statements earlier in this same uncommitted
                        ' transaction. GROUP BY returns each stock code once, so the stock ledger
                        ' statement runs once per code.
                        sda5.SelectCommand = komut1
                        Dim dt10 As New DataTable
                        sda5.Fill(dt10)
                        For s = 0 To dt10.Rows.Count - 1
                            komut1.CommandText = Program.MizanDegerleri.Stok(dt10(s).Item(0).ToString.Trim)
                            komut1.ExecuteNonQuery()
                        Next
                        ' The code passed in must match KASFISKASKOD, so the ledger statement
                        ' covers the entry just written.
                        komut1.CommandText = Program.MizanDegerleri.Kasa("MARKET")
                        komut1.ExecuteNonQuery()

                        ' The bank ledger statement runs after both bank rows exist and uses the
                        ' account code they were written under.
                        komut1.CommandText = Program.MizanDegerleri.Banka(BankaAnaHesKod)
                        komut1.ExecuteNonQuery()

                        ' Every receipt merged into the Z invoice is marked with the same FatRef.
                        ' That single invoice number then stands for all of them.
                        komut3.CommandText = "update FATFIS SET FATFISTRNREFNO='" & FatRef & "' WHERE FATFISREFNO IN (" & ReflistValue.ToString & ") AND FATFISTRNREFNO=0"
                        Isaretler.Add(komut3.CommandText)

                        ' This block writes no customer slip, so CarRef is not advanced.
                        FatRef += 1
                        ' StkRef moves on because a stock slip was written. KasRef and BanRef move
                        ' on without a check because, inside this branch, both entries are always
                        ' written.
                        StkRef += 1
                        KasRef += 1
                        BanRef += 1
                        ' With cash of 200 posted here, the waybill block then sees 0 and writes
                        ' no cash entry of its own.
                        TotalNakitAmount = 0
                        TotalBankaAmount = 0
                    End If
                    ' When Read found no row, this is the only Close; after a successful Read, the
                    ' reader was already closed above.
                    sqlkmt10.Close()
                End If

                ' Waybills are written one per receipt under IrsRef, each with a stock slip. The
                ' first waybill written also carries any cash and card totals not yet posted.
                If IrsalyeReflist.Count = 0 Then
                Else
                    For i = 0 To IrsalyeReflist.Count - 1
                        komut3.CommandText = "select * FROM FATFIS WITH(NOLOCK) WHERE FATFISREFNO='" & IrsalyeReflist(i) & "'"
                        Dim EvrakNo As String = ""
                        Dim CarKod As String = ""

                        Dim sqlkmt10 As SqlDataReader = komut3.ExecuteReader
                        If sqlkmt10.Read Then

                            ' As in the sale block, a receipt already transferred or no longer
                            ' present is passed over without consuming IrsRef or StkRef.
                            If sqlkmt10("FATFISTRNREFNO").ToString.Trim = "0" Then

                                Dim kdvflag As Integer = 0
                                ' CarKod is read here, but the waybill is written to ParamCarKod
                                ' and no customer ledger statement runs in this block.
                                EvrakNo = sqlkmt10("FATFISEVRAKNO1").ToString.Trim
                                CarKod = sqlkmt10("FATFISCARKOD").ToString.Trim
                                ' The waybill gets IrsRef and KAYNAK 6, and its customer is always
                                ' ParamCarKod. EVRAKNO1 holds the source receipt number, and
                                ' IRSFISSTKREFNO is filled in only after the stock slip is
                                ' written.
                                komut1.CommandText = "INSERT INTO IRSFIS(IRSFISTAR,IRSFISREFNO,IRSFISTIPI,IRSFISGCFLAG," & vbCrLf &
                                                     "IRSFISKAYONC,IRSFISIPTALFLAG,IRSFISKAYNAK,IRSFISKAPFLAG,IRSFISBASFLAG,IRSFISIADEFLAG," & vbCrLf &
                                                     "IRSFISKDVDAHILFLAG,IRSFISANADEPO,IRSFISSATKOD," & vbCrLf &
                                                     "IRSFISMASMER,IRSFISCARKOD,IRSFISCARUNVAN," & vbCrLf &
                                                     "IRSFISADRESNO,IRSFISADRES1,IRSFISADRES2," & vbCrLf &
                                                     "IRSFISADRES3,IRSFISPOSTAKOD,IRSFISULKE," & vbCrLf &
                                                     "IRSFISIL,IRSFISILCE,IRSFISVERDAIRE," & vbCrLf &
                                                     "IRSFISVERHESNO,IRSFISSAAT,IRSFISVADETAR," & vbCrLf &
                                                     "IRSFISEVRAKNO1,IRSFISOZKOD1,IRSFISOZKOD2," & vbCrLf &
                                                     "IRSFISOZKOD3,IRSFISACIKLAMA1,IRSFISACIKLAMA2," & vbCrLf &
                                                     "IRSFISACIKLAMA3,IRSFISHAZKOD,IRSFISHAZTAR," & vbCrLf &
                                                     "IRSFISHAZNOT,IRSFISKONTKOD,IRSFISKONTTAR," & vbCrLf &
                                                     "IRSFISKONTNOT,IRSFISONAYKOD,IRSFISONAYTAR," & vbCrLf &
                                                     "IRSFISONAYNOT,IRSFISKDVORANI,IRSFISMALTOP," & vbCrLf &
                                                     "IRSFISBRUTTOPLAM,IRSFISKDVMATRAHI,IRSFISKDVTUTARI," & vbCrLf &
                                                     "IRSFISARATOPLAM,IRSFISGENTOPLAM,IRSFISSEVNO," & vbCrLf &
                                                     "IRSFISISYKOD,IRSFISTCKIMLIKNO,IRSFISEFATFLAG) values('" & CDate(sqlkmt10("FATFISTAR")).ToString("yyyyMMdd") & "'," & vbCrLf &
                                                     "'" & IrsRef &
                                                     "','" & Program.ParamFisTip &
                                                     "',2," & vbCrLf &
                                                     "1,'0',6,'" & 0 &
                                                     "',1,'0',1," & Prm(komut1, sqlkmt10("FATFISANADEPO").ToString.Trim) &
                                                     ",'" & Program.KULKOD &
                                                     "'," & vbCrLf & "'','" & Program.ParamCarKod & "'," & Prm(komut1, sqlkmt10("FATFISCARUNVAN").ToString.Trim) &
                                                     "," & vbCrLf & "'0',''," & "''," & vbCrLf & "'','','','','','','','" & Now.ToString("HH:mm") &
                                                     "',''," & vbCrLf & "'" & IrsalyeReflist(i).ToString & "','BİLGİ FİŞİ','','','BİLGİ FİŞİ','',''," & vbCrLf & "'" & Program.KULKOD &
                                                     "','" & Now.ToString("yyyyMMdd") & "'," & vbCrLf & "'','" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & "'','" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & "'','0','" &
                                                     Isl.rakamcevir(sqlkmt10("FATFISMALTOP").ToString.Trim) &
                                                     "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISBRUTTOPLAM").ToString.Trim) & "','" & Isl.rakamcevir(sqlkmt10("FATFISKDVMATRAHI").ToString.Trim) &
                                                     "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISKDVTUTARI").ToString.Trim) &
                                                     "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISARATOPLAM").ToString.Trim) & "','" & Isl.rakamcevir(sqlkmt10("FATFISGENTOPLAM").ToString.Trim) & "','0'," & vbCrLf &
                                                     Prm(komut1, sqlkmt10("FATFISISYKOD").ToString.Trim) & ",'','" & 0 & "')"
                                ' Prm covers only the depot, customer title and ISYKOD; everything
                                ' else is a literal. IRSFISEVRAKNO1 is built from the integer
                                ' source reference.
                                komut1.ExecuteNonQuery()
                                komut1.Parameters.Clear()
                                ' The reader must be closed before komut3 is used for the line
                                ' query on the same connection.
                                sqlkmt10.Close()

                                ' KAYNAK is overridden to 6 in the query, so the copied lines
                                ' match the waybill header's source.
                                komut3.CommandText = "select FATHARTAR, FATHARREFNO, FATHARTIPI, FATHARGCFLAG, FATHARKAYONC, FATHARIPTALFLAG," & vbCrLf &
                            "6 FATHARKAYNAK, FATHARIADE, FATHARCARKOD, FATHARSIRANO, FATHARKODTIP, FATHARSTKKOD, FATHARSTKCINS," & vbCrLf &
                            "FATHARSTKBRM, FATHARDEPOKOD, FATHARBARKOD, FATHAROZDESKOD, FATHARBENZERKOD, FATHARMIKTAR,FATHARFIYTIP, FATHARFIYAT, FATHARTUTAR," & vbCrLf &
                            "FATHAROZKOD, FATHARACIKLAMA, FATHARKDVYUZ, FATHARISKYUZ1, FATHARISKYUZ2, FATHARISKYUZ3, FATHARISKYUZ4, FATHARISKYUZ5, FATHARISKYTUT1,FATHARTOPLAMIND," & vbCrLf &
                            "FATHARKDVMATRAH, FATHARKDVTUTAR, FATHARTOPLAMTUT, FATHARVADETAR, FATHARACIKLAMA1, FATHARACIKLAMA2, FATHARACIKLAMA3," & vbCrLf &
                            "FATHARMASMER,FATHARSATKOD,FATHARNETTUTAR, FATHARNETFIYAT,FATHAROTVMATRAH, FATHAROTVORAN, FATHAROTVFIYAT, FATHARTOPOTV,FATHAREFATFLAG from FATHAR WITH(NOLOCK) WHERE FATHARREFNO='" & IrsalyeReflist(i).ToString & "'"
                                Dim sda5 As New SqlDataAdapter(komut3)
                                Dim dt5 As New DataTable
                                ' dt5 holds this receipt's lines. It drives both the IRSHAR
                                ' inserts and the stock ledger loop further down.
                                sda5.Fill(dt5)

                                For jj = 0 To dt5.Rows.Count - 1

                                    ' Each line is written into IRSHAR under IrsRef. FATHARKAYNAK
                                    ' already reads 6 from the query, and IRSHARACIKLAMA takes
                                    ' EvrakNo, as the sale block does.
                                    komut1.CommandText = "INSERT INTO IRSHAR(IRSHARTAR, IRSHARREFNO, IRSHARTIPI, IRSHARGCFLAG, IRSHARKAYONC, IRSHARIPTALFLAG," & vbCrLf &
                                        "IRSHARKAYNAK, IRSHARIADE, IRSHARCARKOD, IRSHARSIRANO, IRSHARKODTIP, IRSHARSTKKOD, IRSHARSTKCINS," & vbCrLf &
                                        "IRSHARSTKBRM, IRSHARDEPOKOD, IRSHARBARKOD, IRSHAROZDESKOD, IRSHARBENZERKOD, IRSHARMIKTAR,IRSHARFIYTIP, IRSHARFIYAT, IRSHARTUTAR," & vbCrLf &
                                        "IRSHAROZKOD, IRSHARACIKLAMA, IRSHARKDVYUZ, IRSHARISKYUZ1,IRSHARISKYTUT1,IRSHARTOPLAMIND," & vbCrLf &
                                        "IRSHARKDVMATRAH, IRSHARKDVTUTAR, IRSHARTOPLAMTUT, IRSHARVADETAR," & vbCrLf &
                                        "IRSHARACIKLAMA1, IRSHARACIKLAMA2, IRSHARACIKLAMA3," & vbCrLf &
                                        "IRSHARMASMER,IRSHARSATKOD,IRSHARNETTUTAR," & vbCrLf &
                                        "IRSHARNETFIYAT,IRSHAREFATFLAG)" & vbCrLf &
                                        "VALUES('" & CDate(dt5.Rows(jj)("FATHARTAR")).ToString("yyyyMMdd") &
                                        "','" & IrsRef &
                                        "'," & Prm(komut1, dt5(jj)("FATHARTIPI").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARGCFLAG").ToString.Trim) &
                                        "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARKAYONC").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARIPTALFLAG").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARKAYNAK").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARIADE").ToString.Trim) &
                                        "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARCARKOD").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARSIRANO").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARKODTIP").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARSTKKOD").ToString.Trim) &
                                        "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARSTKCINS").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARSTKBRM").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARDEPOKOD").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARBARKOD").ToString.Trim) &
                                        "," & vbCrLf & Prm(komut1, dt5(jj)("FATHAROZDESKOD").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARBENZERKOD").ToString.Trim) &
                                        ",'" & Isl.rakamcevir(dt5(jj)("FATHARMIKTAR").ToString.Trim) &
                                        "'," & Prm(komut1, dt5(jj)("FATHARFIYTIP").ToString.Trim) &
                                        "," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARFIYAT").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARTUTAR").ToString.Trim) &
                                        "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHAROZKOD").ToString.Trim) &
                                        "," & Prm(komut1, EvrakNo) &
                                        ",'" & Isl.rakamcevir(dt5(jj)("FATHARKDVYUZ").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARISKYUZ1").ToString.Trim) &
                                        "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARISKYTUT1").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARTOPLAMIND").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARKDVMATRAH").ToString.Trim) &
                                        "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARKDVTUTAR").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARTOPLAMTUT").ToString.Trim) &
                                        "','" & CDate(dt5.Rows(jj)("FATHARVADETAR")).ToString("yyyyMMdd") &
                                        "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHARACIKLAMA1").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARACIKLAMA2").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARACIKLAMA3").ToString.Trim) &
                                        "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARMASMER").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARSATKOD").ToString.Trim) &
                                        ",'" & Isl.rakamcevir(dt5(jj)("FATHARNETTUTAR").ToString.Trim) &
                                        "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARNETFIYAT").ToString.Trim) &
                                        "'," & Prm(komut1, dt5(jj)("FATHAREFATFLAG").ToString.Trim) & ")"

                                    komut1.ExecuteNonQuery()
                                    komut1.Parameters.Clear()
                                Next

                                ' The stock slip's header is read from IRSFIS, where the waybill was written above.
                                komut1.CommandText = "INSERT INTO STKFIS(STKFISTAR,STKFISREFNO,STKFISTIPI,STKFISGCFLAG,STKFISKAYONC,STKFISKAYNAK,STKFISCARKOD,STKFISANADEPO,STKFISOZKOD1,STKFISOZKOD2,STKFISOZKOD3,STKFISACIKLAMA1,STKFISACIKLAMA2,STKFISACIKLAMA3," & vbCrLf &
                      "STKFISEVRAKNO1,STKFISEVRAKNO2,STKFISEVRAKNO3,STKFISMASMER,STKFISTOPBTUT,STKFISTOPNTUT,STKFISTOPKDV,STKFISTOPKTUT,STKFISSEVNO,STKFISISYKOD,STKFISTOPOTUT)" & vbCrLf &
                      "SELECT IRSFISTAR," & StkRef & ",3,IRSFISGCFLAG,IRSFISKAYONC,IRSFISKAYNAK,IRSFISCARKOD,IRSFISANADEPO,IRSFISOZKOD1,IRSFISOZKOD2,IRSFISOZKOD3,IRSFISACIKLAMA1,IRSFISACIKLAMA2,IRSFISACIKLAMA3," & vbCrLf &
                      "IRSFISEVRAKNO1,IRSFISEVRAKNO1,IRSFISEVRAKNO3,IRSFISMASMER,IRSFISKDVMATRAHI IRSFISTOPBTUT,IRSFISKDVMATRAHI IRSFISTOPNTUT,IRSFISKDVTUTARI IRSFISTOPKDV,IRSFISGENTOPLAM IRSFISTOPKTUT,IRSFISSEVNO,IRSFISISYKOD,IRSFISKDVMATRAHI IRSFISTOPOTUT" & vbCrLf &
                      "FROM IRSFIS WHERE IRSFISREFNO='" & IrsRef & "'"
                                ' The header is found by IrsRef in IRSFIS, so the stock slip takes
                                ' the waybill's ParamCarKod, KAYNAK 6 and GCFLAG 2. STKFISEVRAKNO1
                                ' holds the source reference stored in IRSFISEVRAKNO1.
                                komut1.ExecuteNonQuery()

                                ' The same NETTUTAR / MIKTAR division applies as in the sale
                                ' block, so a zero-quantity waybill line also stops the transfer
                                ' with a rollback.
                                komut1.CommandText = "INSERT INTO STKHAR(STKHARTAR,STKHARREFNO,STKHARTIPI,STKHARGCFLAG,STKHARKAYONC,STKHARKAYNAK,STKHARCARKOD,STKHARANADEPO,STKHARSTKKOD,STKHARSTKCINS,STKHARSTKBRM,STKHARBARKOD,STKHARMIKTAR,STKHARFIYAT,STKHARTUTAR,STKHAROZKOD,STKHARKDVYUZ,STKHARKDVMATRAH,STKHARKDVTUTAR,STKHARTOPLAMTUT,STKHARSIRANO,STKHARNETTUTAR,STKHARNETFIYAT,STKHAROTVMATRAH,STKHAROTVTUTAR)" & vbCrLf &
                      "SELECT IRSHARTAR,'" & StkRef & "' IRSHARREFNO,3 IRSHARTIPI,IRSHARGCFLAG,IRSHARKAYONC,IRSHARKAYNAK,IRSHARCARKOD,IRSHARDEPOKOD,IRSHARSTKKOD,IRSHARSTKCINS,IRSHARSTKBRM,IRSHARBARKOD,IRSHARMIKTAR,IRSHARNETTUTAR/IRSHARMIKTAR,IRSHARNETTUTAR IRSHARTUTAR,IRSHAROZKOD,IRSHARKDVYUZ,IRSHARKDVMATRAH,IRSHARKDVTUTAR,IRSHARTOPLAMTUT," & vbCrLf &
                      "IRSHARSIRANO,IRSHARNETTUTAR,IRSHARNETFIYAT,IRSHAROTVMATRAH,IRSHAROTVTUTAR" & vbCrLf &
                      "FROM IRSHAR WHERE IRSHARREFNO=" & IrsRef & ""
                                komut1.ExecuteNonQuery()

                                ' dt5 is cleared only after this loop, because the loop still
                                ' needs the line stock codes.
                                For s = 0 To dt5.Rows.Count - 1
                                    komut1.CommandText = Program.MizanDegerleri.Stok(dt5(s).Item("FATHARSTKKOD").ToString.Trim)
                                    komut1.ExecuteNonQuery()
                                Next
                                ' sda5 stays bound to komut3 after this, and the CEK query below
                                ' reuses it.
                                dt5.Rows.Clear()
                                ' A waybill writes a cash entry only when the selection's cash
                                ' total is not yet posted and not zero.
                                If TotalNakitAmount <> 0 Then
                                    ' This cash entry has the same shape as the Z block's,
                                    ' including the Z- document number from txtTarih, but it uses
                                    ' the current KasRef.
                                    komut1.CommandText = "INSERT INTO KASAFIS(KASFISTAR, KASFISREFNO, KASFISTIPI, KASFISKAYONC, KASFISOZELFIS," & vbCrLf &
                                  "KASFISKAYNAK, KASFISGCFLAG,KASFISKASKOD, KASFISKASADI,KASFISOZKOD1,KASFISACIKLAMA1,KASFISEVRAKNO1," & vbCrLf &
                                  "KASFISBORCTOP, KASFISALACAKTOP,KASFISHAZKOD, KASFISHAZTAR, KASFISHAZNOT, KASFISKONTKOD, KASFISKONTTAR, KASFISKONTNOT," & vbCrLf &
                                  "KASFISONAYKOD, KASFISONAYTAR, KASFISONAYNOT, KASFISMASMER,KASFISSEVNO, KASFISISYKOD)" & vbCrLf &
                                  "VALUES('" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                                  "','" & KasRef &
                                  "','2',1,0,38,1,'MARKET','MARKET KASA','Z RAPORU'," & vbCrLf &
                                  "'" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z','" & "Z-" &
                                  CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "'," & vbCrLf &
                                  "'" & Replace(TotalNakitAmount.ToString, ",", ".") & "',0,'" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                                  "',''," & vbCrLf &
                                  "'" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") & "','','" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                                  "','','',0,'MERKEZ')"
                                    komut1.ExecuteNonQuery()

                                    komut1.CommandText = "INSERT INTO KASAHAR(KASHARTAR, KASHARREFNO, KASHARTIPI,KASHARKAYONC,KASHARKAYNAK," & vbCrLf &
                                          "KASHARGCFLAG,KASHARKASKOD,KASHARKASADI,KASHARSIRANO, KASHARISTIPNO, KASHARISTIPKOD,KASHAREVRAKNO," & vbCrLf &
                                          "KASHARACIKLAMA,KASHARTUTAR,KASHAROZKOD, KASHARACIKLAMA1, KASHARMASMER,KASHARTOPREFNO, KASHARNETTUTAR)" & vbCrLf &
                                          "VALUES('" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                                          "','" & KasRef &
                                          "','2',1,38,1,'MARKET','MARKET KASA',1,1," & vbCrLf &
                                          "'FATURA','" & "Z-" &
                                          CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "'," & vbCrLf &
                                          "'" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z'," & vbCrLf &
                                          "'" & Replace(TotalNakitAmount.ToString, ",", ".") & "','Z RAPORU','" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z','',"
                                    komut1.CommandText += vbCrLf & "'" & KasRef & "','" & Replace(TotalNakitAmount.ToString, ",", ".") &
                                        "')"
                                    komut1.ExecuteNonQuery()

                                    ' The MARKET cash ledger statement runs only when a cash entry
                                    ' was written just above.
                                    komut1.CommandText = Program.MizanDegerleri.Kasa("MARKET")
                                    komut1.ExecuteNonQuery()
                                End If

                                ' Card amounts follow the same rule: a zero total means no bank
                                ' slip, no bank line and no bank ledger statement.
                                If TotalBankaAmount <> 0 Then
                                    komut1.CommandText = "INSERT INTO BANKAFIS(BANFISTAR,BANFISREFNO,BANFISTIPI, BANFISKAYONC, BANFISOZELFIS, BANFISKAYNAK, BANFISGCFLAG," & vbCrLf &
                              "BANFISHESKOD, BANFISHESADI,BANFISOZKOD1,BANFISACIKLAMA1,BANFISEVRAKNO1,BANFISBORCTOP," & vbCrLf &
                              "BANFISHAZKOD, BANFISHAZTAR, BANFISHAZNOT, BANFISKONTKOD, BANFISKONTTAR," & vbCrLf &
                              "BANFISKONTNOT, BANFISONAYKOD, BANFISONAYTAR,BANFISONAYNOT,BANFISMASMER,BANFISSEVNO, BANFISISYKOD)" & vbCrLf &
                              "VALUES('" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                              "','" & BanRef &
                              "',2,1,0,39,1,'" & BankaAnaHesKod &
                              "','" & BankaAnaHesAcik &
                              "','Z Raporu'," & vbCrLf &
                              "'" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z','" & "Z-" &
                              CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "'," & vbCrLf &
                              "'" & Replace(TotalBankaAmount.ToString, ",", ".") &
                              "','" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") & "','',"
                                    komut1.CommandText += vbCrLf &
                              "'" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") & "','',"
                                    komut1.CommandText += vbCrLf &
                              "'" & Program.KULKOD & "','" & Now.ToString("yyyyMMdd") &
                              "','','',0,'MERKEZ')"
                                    komut1.ExecuteNonQuery()

                                    komut1.CommandText = "INSERT INTO BANKAHAR(BANHARTAR, BANHARREFNO, BANHARTIPI, BANHARKAYONC,BANHARKAYNAK, BANHARGCFLAG," & vbCrLf &
                              "BANHARHESKOD, BANHARHESADI,BANHARSIRANO, BANHARISTIPNO, BANHARISTIPKOD,BANHAREVRAKNO, BANHARACIKLAMA," & vbCrLf &
                              "BANHARTUTAR,BANHAROZKOD, BANHARACIKLAMA1,BANHARMASMER,BANHARNETTUTAR)" & vbCrLf &
                              "VALUES('" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                              "','" & BanRef &
                              "','2',1,39,1,'" & BankaAnaHesKod &
                              "','" & BankaAnaHesAcik &
                              "',1,1,'FATURA'," & vbCrLf &
                              "'" & "Z-" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") &
                              "','" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") &
                              " Tarihli Z'," & vbCrLf &
                              "'" & Replace(TotalBankaAmount.ToString, ",", ".") & "','Z RAPORU','" & CDate(txtTarih.EditValue).ToString("dd.MM.yyyy") & " Tarihli Z','','" & Replace(TotalBankaAmount.ToString, ",", ".") & "')"
                                    komut1.ExecuteNonQuery()

                                    komut1.CommandText = Program.MizanDegerleri.Banka(BankaAnaHesKod)
                                    komut1.ExecuteNonQuery()
                                End If

                                ' dt7 is a new table for this receipt's CEK rows; an empty result
                                ' copies nothing.
                                Dim dt7 As New DataTable
                                ' Only FATFISTOPLAM rows of kind CEK for this receipt are copied,
                                ' through the adapter bound to komut3. Each copy is linked to the
                                ' new waybill through FTIRSREFNO. FTTUTAR goes through the same
                                ' comma-to-dot replacement as the cash amounts.
                                komut3.CommandText = "SELECT * FROM FATFISTOPLAM WHERE FTREFNO='" & IrsalyeReflist(i).ToString & "' AND FTISLKOD='CEK'"
                                ' sda5 still has komut3 as its SelectCommand, so changing
                                ' komut3.CommandText is enough for this Fill.
                                sda5.Fill(dt7)
                                For ss = 0 To dt7.Rows.Count - 1
                                    ' The target table is named through the database in
                                    ' Program.AnaObredexName. It is still written through komut1,
                                    ' so the rows belong to tran.
                                    komut1.CommandText = "INSERT INTO " & Program.AnaObredexName & "..HEDFISTOPLAM(FTREFNO, FTISLTIP, FTTUTAR, FTISLKOD, FTKARTACIK, FTKARTKOD, FTIRSREFNO)" & vbCrLf &
                                        "VALUES(" & Prm(komut1, dt7(ss).Item("FTREFNO").ToString.Trim) & "," & Prm(komut1, dt7(ss).Item("FTISLTIP").ToString.Trim) & "," & vbCrLf &
                                        "'" & Replace(dt7(ss).Item("FTTUTAR").ToString.Trim, ",", ".") & "'," & Prm(komut1, dt7(ss).Item("FTISLKOD").ToString.Trim) & vbCrLf &
                                        "," & Prm(komut1, dt7(ss).Item("FTKARTACIK").ToString.Trim) &
                                        "," & Prm(komut1, dt7(ss).Item("FTKARTKOD").ToString.Trim) &
                                        ",'" & IrsRef & "')"
                                    ' Each copy keeps the source FTREFNO and adds the new IrsRef
                                    ' as FTIRSREFNO. For example, source 57 copied as waybill 900
                                    ' keeps 57 and gets 900.
                                    komut1.ExecuteNonQuery()
                                    komut1.Parameters.Clear()
                                Next

                                komut1.CommandText = "UPDATE IRSFIS SET " &
                                                     " IRSFISSTKREFNO='" & StkRef & "' WHERE IRSFISREFNO='" & IrsRef & "'"
                                komut1.ExecuteNonQuery()

                                ' The source receipt is marked with IrsRef rather than a FatRef,
                                ' so its FATFISTRNREFNO holds a waybill number.
                                komut3.CommandText = "update FATFIS SET FATFISTRNREFNO='" & IrsRef & "' WHERE FATFISREFNO='" & IrsalyeReflist(i).ToString.Trim & "'"
                                Isaretler.Add(komut3.CommandText)

                                ' KasRef and BanRef move on only when an entry was actually
                                ' written above. A waybill with a zero total does not use up a
                                ' number.
                                If TotalNakitAmount <> 0 Then KasRef += 1
                                If TotalBankaAmount <> 0 Then BanRef += 1
                                ' Zeroing the totals here means later waybills in the same run
                                ' write no cash or card entries. With three waybills and a cash
                                ' total of 300, only the first gets a cash slip, for 300.
                                TotalNakitAmount = 0
                                TotalBankaAmount = 0

                                ' Only IrsRef and StkRef advance; FatRef and CarRef stay put,
                                ' because a waybill writes no invoice or customer slip.
                                IrsRef += 1
                                StkRef += 1
                            End If
                            sqlkmt10.Close()
                        Else
                            sqlkmt10.Close()
                        End If

                    Next

                End If

                ' Returns use FatRef and CarRef after the numbers taken by the sale and Z blocks.
                ' Each return gets a customer slip and a type 10 stock slip.
                If IadeReflist.Count = 0 Then
                Else
                    For i = 0 To IadeReflist.Count - 1
                        komut3.CommandText = "select * FROM FATFIS WITH(NOLOCK) WHERE FATFISREFNO='" & IadeReflist(i) & "'"
                        Dim EvrakNo As String = ""
                        Dim CarKod As String = ""

                        Dim sqlkmt10 As SqlDataReader = komut3.ExecuteReader
                        If sqlkmt10.Read Then

                            ' A return already transferred, or no longer present, consumes no
                            ' invoice, customer or stock number.
                            If sqlkmt10("FATFISTRNREFNO").ToString.Trim = "0" Then

                                Dim kdvflag As Integer = 0
                                EvrakNo = sqlkmt10("FATFISEVRAKNO1").ToString.Trim
                                ' CarKod picks the customer ledger statement run for this return
                                ' after its customer rows are written.
                                CarKod = sqlkmt10("FATFISCARKOD").ToString.Trim
                                ' A return is forced to type ParamIadeFatFisTip, with GCFLAG 1 and
                                ' IADEFLAG 1, whatever the source row says. The lines below get
                                ' the same type and return flag.
                                komut1.CommandText = "INSERT INTO FATFIS(FATFISTAR,FATFISREFNO,FATFISTIPI,FATFISGCFLAG," & vbCrLf &
                                                     "FATFISKAYONC,FATFISIPTALFLAG,FATFISKAYNAK,FATFISKAPFLAG,FATFISBASFLAG,FATFISIADEFLAG," & vbCrLf &
                                                     "FATFISKDVDAHILFLAG,FATFISANADEPO,FATFISSATKOD," & vbCrLf &
                                                     "FATFISMASMER,FATFISCARKOD,FATFISCARUNVAN," & vbCrLf &
                                                     "FATFISADRESNO,FATFISADRES1,FATFISADRES2," & vbCrLf &
                                                     "FATFISADRES3,FATFISPOSTAKOD,FATFISULKE," & vbCrLf &
                                                     "FATFISIL,FATFISILCE,FATFISVERDAIRE," & vbCrLf &
                                                     "FATFISVERHESNO,FATFISSAAT,FATFISVADETAR," & vbCrLf &
                                                     "FATFISEVRAKNO1,FATFISOZKOD1,FATFISOZKOD2," & vbCrLf &
                                                     "FATFISOZKOD3,FATFISACIKLAMA1,FATFISACIKLAMA2," & vbCrLf &
                                                     "FATFISACIKLAMA3,FATFISHAZKOD,FATFISHAZTAR," & vbCrLf &
                                                     "FATFISHAZNOT,FATFISKONTKOD,FATFISKONTTAR," & vbCrLf &
                                                     "FATFISKONTNOT,FATFISONAYKOD,FATFISONAYTAR," & vbCrLf &
                                                     "FATFISONAYNOT,FATFISKDVORANI,FATFISMALTOP," & vbCrLf &
                                                     "FATFISBRUTTOPLAM,FATFISKDVMATRAHI,FATFISKDVTUTARI," & vbCrLf &
                                                     "FATFISARATOPLAM,FATFISGENTOPLAM,FATFISSEVNO," & vbCrLf &
                                                     "FATFISISYKOD,FATFISTCKIMLIKNO,FATFISEFATFLAG) values('" & CDate(sqlkmt10("FATFISTAR")).ToString("yyyyMMdd") &
                                                     "','" & FatRef &
                                                     "','" & Program.ParamIadeFatFisTip &
                                                     "','" & 1 &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISKAYONC").ToString.Trim) &
                                                     ",'0',3,'" & kdvflag &
                                                     "',1,'" & 1 &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISKDVDAHILFLAG").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISANADEPO").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISSATKOD").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISMASMER").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISCARKOD").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISCARUNVAN").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISADRESNO").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISADRES1").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISADRES2").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISADRES3").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISPOSTAKOD").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISULKE").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISIL").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISILCE").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISVERDAIRE").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISVERHESNO").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISSAAT").ToString.Trim) &
                                                     ",'" & CDate(sqlkmt10("FATFISVADETAR").ToString.Trim).ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISEVRAKNO1").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISOZKOD1").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISOZKOD2").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISOZKOD3").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISACIKLAMA1").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISACIKLAMA2").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISACIKLAMA3").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISHAZKOD").ToString.Trim) &
                                                     ",'" & CDate(sqlkmt10("FATFISHAZTAR").ToString.Trim).ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISHAZNOT").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISKONTKOD").ToString.Trim) &
                                                     ",'" & CDate(sqlkmt10("FATFISKONTTAR").ToString.Trim).ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISKONTNOT").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISONAYKOD").ToString.Trim) &
                                                     ",'" & CDate(sqlkmt10("FATFISONAYTAR").ToString.Trim).ToString("yyyyMMdd") &
                                                     "'," & vbCrLf & Prm(komut1, sqlkmt10("FATFISONAYNOT").ToString.Trim) &
                                                     ",'" & Isl.rakamcevir(sqlkmt10("FATFISKDVORANI").ToString.Trim) &
                                                     "','" & Isl.rakamcevir(sqlkmt10("FATFISMALTOP").ToString.Trim) &
                                                     "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISBRUTTOPLAM").ToString.Trim) & "','" & Isl.rakamcevir(sqlkmt10("FATFISKDVMATRAHI").ToString.Trim) &
                                                     "','" & Isl.rakamcevir(sqlkmt10("FATFISKDVTUTARI").ToString.Trim) &
                                                     "'," & vbCrLf & "'" & Isl.rakamcevir(sqlkmt10("FATFISARATOPLAM").ToString.Trim) &
                                                     "','" & Isl.rakamcevir(sqlkmt10("FATFISGENTOPLAM").ToString.Trim) &
                                                     "'," & Prm(komut1, sqlkmt10("FATFISSEVNO").ToString.Trim) &
                                                     "," & vbCrLf & Prm(komut1, sqlkmt10("FATFISISYKOD").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISTCKIMLIKNO").ToString.Trim) &
                                                     "," & Prm(komut1, sqlkmt10("FATFISEFATFLAG").ToString.Trim) & ")"
                                ' Because the return header draws from the same FatRef counter as
                                ' sales, return invoices follow this run's sale invoices without a
                                ' gap.
                                komut1.ExecuteNonQuery()
                                komut1.Parameters.Clear()
                                sqlkmt10.Close()

                                komut3.CommandText = "select FATHARTAR,FATHARREFNO,FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARIPTALFLAG," & vbCrLf &
                            "FATHARKAYNAK,FATHARIADE,FATHARCARKOD,FATHARSIRANO,FATHARKODTIP,FATHARSTKKOD,FATHARSTKCINS," & vbCrLf &
                            "FATHARSTKBRM,FATHARDEPOKOD,FATHARBARKOD,FATHAROZDESKOD,FATHARBENZERKOD,FATHARMIKTAR,FATHARFIYTIP,FATHARFIYAT,FATHARTUTAR," & vbCrLf &
                            "FATHAROZKOD,FATHARACIKLAMA,FATHARKDVYUZ,FATHARISKYUZ1,FATHARISKYUZ2,FATHARISKYUZ3,FATHARISKYUZ4,FATHARISKYUZ5,FATHARISKYTUT1,FATHARTOPLAMIND," & vbCrLf &
                            "FATHARKDVMATRAH,FATHARKDVTUTAR,FATHARTOPLAMTUT,FATHARVADETAR,FATHARACIKLAMA1,FATHARACIKLAMA2,FATHARACIKLAMA3," & vbCrLf &
                            "FATHARMASMER,FATHARSATKOD,FATHARNETTUTAR, FATHARNETFIYAT,FATHAROTVMATRAH,FATHAROTVORAN,FATHAROTVFIYAT,FATHARTOPOTV,FATHAREFATFLAG from FATHAR WITH(NOLOCK) " & vbCrLf &
                            "WHERE FATHARREFNO='" & IadeReflist(i).ToString & "'"
                                Dim sda5 As New SqlDataAdapter(komut3)
                                Dim dt5 As New DataTable
                                ' dt5 feeds both the return line inserts and the stock ledger loop
                                ' below.
                                sda5.Fill(dt5)

                                For jj = 0 To dt5.Rows.Count - 1

                                    komut1.CommandText = "INSERT INTO FATHAR(FATHARTAR,FATHARREFNO,FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARIPTALFLAG," & vbCrLf &
                                        "FATHARKAYNAK,FATHARIADE,FATHARCARKOD,FATHARSIRANO,FATHARKODTIP,FATHARSTKKOD,FATHARSTKCINS," & vbCrLf &
                                        "FATHARSTKBRM,FATHARDEPOKOD,FATHARBARKOD,FATHAROZDESKOD,FATHARBENZERKOD,FATHARMIKTAR,FATHARFIYTIP,FATHARFIYAT,FATHARTUTAR," & vbCrLf &
                                        "FATHAROZKOD,FATHARACIKLAMA,FATHARKDVYUZ,FATHARISKYUZ1,FATHARISKYTUT1,FATHARTOPLAMIND," & vbCrLf &
                                        "FATHARKDVMATRAH,FATHARKDVTUTAR,FATHARTOPLAMTUT,FATHARVADETAR," & vbCrLf &
                                        "FATHARACIKLAMA1,FATHARACIKLAMA2,FATHARACIKLAMA3," & vbCrLf &
                                        "FATHARMASMER,FATHARSATKOD,FATHARNETTUTAR," & vbCrLf &
                                        "FATHARNETFIYAT,FATHAREFATFLAG)" & vbCrLf &
                                        "VALUES('" & CDate(dt5.Rows(jj)("FATHARTAR")).ToString("yyyyMMdd") &
                                        "','" & FatRef &
                                        "','" & Program.ParamIadeFatFisTip &
                                        "','" & 1 &
                                        "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHARKAYONC").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARIPTALFLAG").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARKAYNAK").ToString.Trim) &
                                        ",'" & 1 &
                                        "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHARCARKOD").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARSIRANO").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARKODTIP").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARSTKKOD").ToString.Trim) &
                                        "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARSTKCINS").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARSTKBRM").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARDEPOKOD").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARBARKOD").ToString.Trim) &
                                        "," & vbCrLf & Prm(komut1, dt5(jj)("FATHAROZDESKOD").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARBENZERKOD").ToString.Trim) &
                                        ",'" & Isl.rakamcevir(dt5(jj)("FATHARMIKTAR").ToString.Trim) &
                                        "'," & Prm(komut1, dt5(jj)("FATHARFIYTIP").ToString.Trim) &
                                        "," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARFIYAT").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARTUTAR").ToString.Trim) &
                                        "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHAROZKOD").ToString.Trim) &
                                        "," & Prm(komut1, EvrakNo) &
                                        ",'" & Isl.rakamcevir(dt5(jj)("FATHARKDVYUZ").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARISKYUZ1").ToString.Trim) &
                                        "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARISKYTUT1").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARTOPLAMIND").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARKDVMATRAH").ToString.Trim) &
                                        "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARKDVTUTAR").ToString.Trim) &
                                        "','" & Isl.rakamcevir(dt5(jj)("FATHARTOPLAMTUT").ToString.Trim) &
                                        "','" & CDate(dt5.Rows(jj)("FATHARVADETAR")).ToString("yyyyMMdd") &
                                        "'," & vbCrLf & Prm(komut1, dt5(jj)("FATHARACIKLAMA1").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARACIKLAMA2").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARACIKLAMA3").ToString.Trim) &
                                        "," & vbCrLf & Prm(komut1, dt5(jj)("FATHARMASMER").ToString.Trim) &
                                        "," & Prm(komut1, dt5(jj)("FATHARSATKOD").ToString.Trim) &
                                        ",'" & Isl.rakamcevir(dt5(jj)("FATHARNETTUTAR").ToString.Trim) &
                                        "'," & vbCrLf & "'" & Isl.rakamcevir(dt5(jj)("FATHARNETFIYAT").ToString.Trim) &
                                        "'," & Prm(komut1, dt5(jj)("FATHAREFATFLAG").ToString.Trim) & ")"
                                    ' FATHARGCFLAG is also forced to 1 on every return line,
                                    ' matching the header.
                                    komut1.ExecuteNonQuery()
                                    komut1.Parameters.Clear()
                                Next

                                komut1.CommandText = "INSERT INTO CARFIS(CARFISTAR,CARFISREFNO,CARFISTIPI,CARFISKAYONC,CARFISOZELFIS,CARFISKAYNAK,CARFISCARKOD,CARFISCARUNVAN,CARFISOZKOD1,CARFISOZKOD2,CARFISOZKOD3," & vbCrLf &
                        "CARFISACIKLAMA1,CARFISACIKLAMA2,CARFISACIKLAMA3,CARFISEVRAKNO1,CARFISEVRAKNO2,CARFISEVRAKNO3,CARFISBORCTOP,CARFISHAZKOD,CARFISHAZTAR,CARFISHAZNOT," & vbCrLf &
                        "CARFISKONTKOD,CARFISKONTTAR,CARFISKONTNOT,CARFISONAYKOD,CARFISONAYTAR,CARFISONAYNOT,CARFISMASMER,CARFISSEVNO,CARFISISYKOD)" & vbCrLf &
                        "SELECT FATFISTAR," & CarRef & " CARREF,4 FISTIP,FATFISKAYONC,FATFISOZELFIS,FATFISKAYNAK,FATFISCARKOD,FATFISCARUNVAN,FATFISOZKOD1,FATFISOZKOD2,FATFISOZKOD3," & vbCrLf &
                        "FATFISACIKLAMA1,FATFISACIKLAMA2,FATFISACIKLAMA3,'" & IadeReflist(i) & "',FATFISEVRAKNO1,FATFISEVRAKNO2,FATFISGENTOPLAM,FATFISHAZKOD,FATFISHAZTAR,FATFISHAZNOT," & vbCrLf &
                        "FATFISKONTKOD,FATFISKONTTAR,FATFISKONTNOT,FATFISONAYKOD,FATFISONAYTAR,FATFISONAYNOT,FATFISMASMER,FATFISSEVNO,FATFISISYKOD FROM FATFIS WHERE FATFISREFNO=" & FatRef & ""
                                ' The return's customer slip is built like a sale's: type 4,
                                ' numbered CarRef, with CARFISEVRAKNO1 holding the source
                                ' reference.
                                komut1.ExecuteNonQuery()

                                ' A return always posts CARHARGCFLAG 2 and IADEFLAG 1, instead of
                                ' deriving them from the invoice as the sale block does.
                                komut1.CommandText = "INSERT INTO CARHAR(CARHARTAR,CARHARREFNO,CARHARTIPI,CARHARKAYONC,CARHARKAYNAK,CARHARCARKOD,CARHARCARUNVAN,CARHARSIRANO,CARHARISTIPNO," & vbCrLf &
                        "CARHARISTIPKOD,CARHARACIKLAMA,CARHARACIKLAMA1,CARHARGCFLAG,CARHARTUTAR,CARHARODENDI,CARHARIADEFLAG,CARHARKDVTUTAR)" & vbCrLf &
                        "SELECT FATFISTAR,'" & CarRef & "' FATFISREFNO,4 FISTIPI,FATFISKAYONC,FATFISKAYNAK,FATFISCARKOD,FATFISCARUNVAN,1 SIRANO,1 FATFISISTIPNO,'FATURA' FATFISISTIPKOD," & vbCrLf &
                        "FATFISEVRAKNO1 + 'NL MARKET FT',FATFISACIKLAMA1,2,FATFISGENTOPLAM,2,1,FATFISKDVTUTARI FROM FATFIS WHERE FATFISREFNO='" & FatRef & "'"
                                komut1.ExecuteNonQuery()

                                ' Return stock slips are type 10 with GCFLAG fixed at 1, and the
                                ' lines below use the same values.
                                komut1.CommandText = "INSERT INTO STKFIS(STKFISTAR,STKFISREFNO,STKFISTIPI,STKFISGCFLAG,STKFISKAYONC,STKFISKAYNAK,STKFISCARKOD,STKFISANADEPO,STKFISOZKOD1,STKFISOZKOD2,STKFISOZKOD3,STKFISACIKLAMA1,STKFISACIKLAMA2,STKFISACIKLAMA3," & vbCrLf &
                                          "STKFISEVRAKNO1,STKFISEVRAKNO2,STKFISEVRAKNO3,STKFISMASMER,STKFISTOPBTUT,STKFISTOPNTUT,STKFISTOPKDV,STKFISTOPKTUT,STKFISSEVNO,STKFISISYKOD,STKFISTOPOTUT)" & vbCrLf &
                                          "SELECT FATFISTAR," & StkRef & ",10,1,FATFISKAYONC,FATFISKAYNAK,FATFISCARKOD,FATFISANADEPO,FATFISOZKOD1,FATFISOZKOD2,FATFISOZKOD3,FATFISACIKLAMA1,FATFISACIKLAMA2,FATFISACIKLAMA3," & vbCrLf &
                                          "FATFISEVRAKNO1,FATFISEVRAKNO1,FATFISEVRAKNO3,FATFISMASMER,FATFISKDVMATRAHI FATFISTOPBTUT,FATFISKDVMATRAHI FATFISTOPNTUT,FATFISKDVTUTARI FATFISTOPKDV,FATFISGENTOPLAM FATFISTOPKTUT,FATFISSEVNO,FATFISISYKOD,FATFISKDVMATRAHI FATFISTOPOTUT" & vbCrLf &
                                          "FROM FATFIS WHERE FATFISREFNO='" & FatRef & "'"
                                komut1.ExecuteNonQuery()

                                komut1.CommandText = "INSERT INTO STKHAR(STKHARTAR,STKHARREFNO,STKHARTIPI,STKHARGCFLAG,STKHARKAYONC,STKHARKAYNAK,STKHARCARKOD,STKHARANADEPO,STKHARSTKKOD,STKHARSTKCINS,STKHARSTKBRM,STKHARBARKOD,STKHARMIKTAR,STKHARFIYAT,STKHARTUTAR,STKHAROZKOD,STKHARKDVYUZ,STKHARKDVMATRAH,STKHARKDVTUTAR,STKHARTOPLAMTUT,STKHARSIRANO,STKHARNETTUTAR,STKHARNETFIYAT,STKHAROTVMATRAH,STKHAROTVTUTAR)" & vbCrLf &
                                          "SELECT FATHARTAR,'" & StkRef & "' FATHARREFNO,10 FATHARTIPI,1,FATHARKAYONC,FATHARKAYNAK,FATHARCARKOD,FATHARDEPOKOD,FATHARSTKKOD,FATHARSTKCINS,FATHARSTKBRM,FATHARBARKOD,FATHARMIKTAR,FATHARNETTUTAR/FATHARMIKTAR,FATHARNETTUTAR FATHARTUTAR,FATHAROZKOD,FATHARKDVYUZ,FATHARKDVMATRAH,FATHARKDVTUTAR,FATHARTOPLAMTUT," & vbCrLf &
                                          "FATHARSIRANO,FATHARNETTUTAR,FATHARNETFIYAT,FATHAROTVMATRAH,FATHAROTVTUTAR" & vbCrLf &
                                          "FROM FATHAR WHERE FATHARREFNO=" & FatRef & ""
                                ' Return stock lines divide NETTUTAR by MIKTAR like the sale
                                ' lines, so a zero-quantity line fails the transfer here too.
                                komut1.ExecuteNonQuery()

                                komut1.CommandText = Program.MizanDegerleri.Cari(CarKod)
                                ' This customer ledger statement runs after the return's CARFIS
                                ' and CARHAR rows are in the transaction, matching the order of
                                ' the sale block.
                                komut1.ExecuteNonQuery()

                                For s = 0 To dt5.Rows.Count - 1
                                    komut1.CommandText = Program.MizanDegerleri.Stok(dt5(s).Item("FATHARSTKKOD").ToString.Trim)
                                    komut1.ExecuteNonQuery()
                                Next

                                ' As for sales, the return invoice is linked to CarRef and StkRef
                                ' only once both slips exist.
                                komut1.CommandText = "UPDATE FATFIS SET FATFISCARREFNO='" & CarRef & "',FATFISSTKREFNO='" & StkRef & "' WHERE FATFISREFNO='" & FatRef & "'"
                                komut1.ExecuteNonQuery()

                                komut3.CommandText = "update FATFIS SET FATFISTRNREFNO='" & FatRef & "' WHERE FATFISREFNO='" & IadeReflist(i).ToString.Trim & "'"
                                Isaretler.Add(komut3.CommandText)

                                FatRef += 1
                                CarRef += 1
                                StkRef += 1
                            End If
                            sqlkmt10.Close()
                        Else
                            sqlkmt10.Close()
                        End If

                    Next

                End If


                ' Each counter already points one past the last number used. Starting at 100 with
                ' two invoices written, 100 and 101 are used and 102 is stored. Only the invoice
                ' (3), waybill (6) and stock (1) counters are written back here. CarRef, KasRef
                ' and BanRef are not stored by this method.
                komut1.CommandText = "UPDATE HARREFNO SET HARREFDEGER='" & FatRef & "' WHERE HARREFMODUL=" & 3
                ' HARREFDEGER is written as a quoted string of the next free number. These updates
                ' run inside tran, so a rollback leaves the stored counters as they were.
                komut1.ExecuteNonQuery()

                komut1.CommandText = "UPDATE HARREFNO SET HARREFDEGER='" & IrsRef & "' WHERE HARREFMODUL=" & 6
                komut1.ExecuteNonQuery()

                komut1.CommandText = "UPDATE HARREFNO SET HARREFDEGER='" & StkRef & "' WHERE HARREFMODUL=" & 1
                komut1.ExecuteNonQuery()


                ' These inserts restore the LOCKTABLE rows deleted at the start, each with 0.
                ' Because they run inside tran, the deletes and inserts become visible together at
                ' the commit.
                komut1.CommandText = "INSERT INTO LOCKTABLE VALUES(1,0)"
                komut1.ExecuteNonQuery()


                komut1.CommandText = "INSERT INTO LOCKTABLE VALUES(2,0)"
                komut1.ExecuteNonQuery()


                komut1.CommandText = "INSERT INTO LOCKTABLE VALUES(3,0)"
                komut1.ExecuteNonQuery()

                komut1.CommandText = "INSERT INTO LOCKTABLE VALUES(6,0)"
                komut1.ExecuteNonQuery()

                komut1.CommandText = "INSERT INTO LOCKTABLE VALUES(38,0)"
                komut1.ExecuteNonQuery()

                komut1.CommandText = "INSERT INTO LOCKTABLE VALUES(39,0)"
                komut1.ExecuteNonQuery()

                ' The commit covers only the komut1 work on AnaBaglan; the documents are then
                ' marked transferred in the POS database.
                tran.Commit()
                ' Each marker runs as its own statement on komut3 and Program.baglan, in the order
                ' the documents were written.
                For Each isaret In Isaretler
                    komut3.CommandText = isaret
                    komut3.ExecuteNonQuery()
                Next

                ' Both connections are closed before the success message, so neither stays open
                ' while it is shown.
                If AnaBaglan.State = ConnectionState.Open Then AnaBaglan.Close()
                If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                Msg.Mesaj("Kayıtlar Başarıyla Aktarıldı ...", False)

                ' The other button's handler is reused, and only after a successful commit.
                SimpleButton2_Click(sender, e)
            Catch ex As Exception
                ' Rollback sits inside its own Try, because it can throw if the connection is
                ' broken or the transaction has already ended. Swallowing that error keeps the
                ' original exception for the message below.
                Try
                    tran.Rollback()
                Catch ex1 As Exception

                End Try
                ' Closing both connections here matches what the start of this method expects,
                ' since it opens them again on the next run.
                If AnaBaglan.State = ConnectionState.Open Then AnaBaglan.Close()
                If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                Msg.Mesaj(ex.Message & vbCrLf & ex.StackTrace, True)
            End Try
        Catch ex As Exception
            ' The outer Catch handles failures before tran exists, such as cell conversion or
            ' opening a connection. There is nothing to roll back there, so the handler only
            ' closes the connections and reports.
            If AnaBaglan.State = ConnectionState.Open Then AnaBaglan.Close()
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Msg.Mesaj(ex.Message & vbCrLf & ex.StackTrace, True)
        End Try
    End Sub

    Private Shared Function Prm(komut As SqlCommand, deger As String) As String
        Dim ad As String = "@p" & komut.Parameters.Count
        komut.Parameters.AddWithValue(ad, deger)
        Return ad
    End Function

End Class
