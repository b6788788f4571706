Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class FrmIadeFatura
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Finds the barcode (or stock code) of txtbarkod among the receipt's lines ("Seçim Listesi")
    ''' and puts that line in the entry fields, its sold quantity as the most that can be returned.
    ''' </summary>
    Sub KalemGetir()
        Dim kod As String = txtbarkod.Text.Trim
        Dim bulunan As DataRow = Nothing
        Dim satis As DataTable = TryCast(GridControl2.DataSource, DataTable)
        If satis IsNot Nothing Then
            For Each r As DataRow In satis.Rows
                If r("FATHARBARKOD").ToString.Trim = kod Or r("FATHARSTKKOD").ToString.Trim = kod Then
                    bulunan = r
                    Exit For
                End If
            Next
        End If
        yenikalem(False)
        If bulunan Is Nothing Then
            Msg.Mesaj("Ürün Satış Belgesinde Bulunamadı ...", True)
            Exit Sub
        End If
        txtStkCins.Text = bulunan("FATHARSTKCINS").ToString.Trim
        txtBarKod2.Text = bulunan("FATHARBARKOD").ToString.Trim
        txtBirim.Text = bulunan("FATHARSTKBRM").ToString.Trim
        txtKdvYuz.EditValue = CDec(bulunan("FATHARKDVYUZ"))
        txtFiyat.EditValue = CDec(bulunan("FATHARFIYAT"))
        txtMiktar.Properties.MaxValue = CDec(bulunan("FATHARMIKTAR"))
        txtMiktar.EditValue = CDec(bulunan("FATHARMIKTAR"))
        ' Set last: the stock code enables "Ekle".
        txtStkKod.Text = bulunan("FATHARSTKKOD").ToString.Trim
    End Sub

    Private Sub txtbarkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtbarkod.KeyDown
        Try
            If e.KeyCode = Keys.Return And txtbarkod.Text.Trim <> "" Then KalemGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton15_Click(sender As Object, e As EventArgs) Handles SimpleButton15.Click
        Try
            If txtbarkod.Text.Trim <> "" Then KalemGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>Adds the entry fields' line to the return lines, in the column order of dt.</summary>
    Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
        Try
            If CDec(txtMiktar.EditValue) <= 0 Then
                Msg.Mesaj("Lütfen Miktar Girişi Yapınız ...", True)
                Exit Sub
            End If
            dt.Rows.Add(txtStkKod.Text.Trim, txtStkCins.Text.Trim, txtBarKod2.Text.Trim, txtBirim.Text.Trim, CDec(txtMiktar.EditValue),
                        CDec(txtTutar.EditValue), CDec(txtFiyat.EditValue), CDec(txtKdvYuz.EditValue), 1)
            yenikalem(False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>A line of the receipt picked from the selection list is returned through FrmUrunDegistir's return mode.</summary>
    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        Try
            If GridView2.FocusedRowHandle >= 0 Then
                Dim frm As New FrmUrunDegistir(GridView2.GetDataRow(GridView2.FocusedRowHandle), dt)
                frm.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>A line is added only from a loaded receipt, and the return saved only against one.</summary>
    Private Sub txtStkKod_TextChanged(sender As Object, e As EventArgs) Handles txtStkKod.TextChanged, txtCarKod.TextChanged, txtRefNo.TextChanged
        Try
            btnEkle.Enabled = txtRefNo.Text.Trim <> "" And txtStkKod.Text.Trim <> ""
            SimpleButton12.Enabled = txtRefNo.Text.Trim <> "" And txtCarKod.Text.Trim <> ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The first line can't move up nor the last down; with no line nothing is deleted. Also run
    ''' when lines come or go, as the focused line's place among them changes.
    ''' </summary>
    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As EventArgs) Handles GridView1.FocusedRowObjectChanged, GridView1.RowCountChanged
        Try
            Dim satir As Integer = GridView1.FocusedRowHandle
            btnsil.Enabled = satir >= 0
            btnyukari.Enabled = satir > 0
            btnasagi.Enabled = satir >= 0 And satir < GridView1.DataRowCount - 1
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnyukari.Click, btnasagi.Click, btnsil.Click
        Try
            Dim satir As Integer = GridView1.FocusedRowHandle
            Select Case TryCast(sender, SimpleButton).Name
                Case NameOf(btnsil)
                    ' A delete raises no RowChanged, so the totals are recomputed here.
                    GridView1.DeleteRow(satir)
                    AltToplam(dt, Nothing)
                Case NameOf(btnasagi)
                    GridView1.FocusedRowHandle = satir + 1
                Case NameOf(btnyukari)
                    GridView1.FocusedRowHandle = satir - 1
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the return lines as a document of the return type ParamIadeFatFisTip, as the sale is
    ''' saved: the FATFIS header (in, return flag set, the receipt's customer, the next invoice
    ''' number of TANIM), FATHAR lines and the amount on the customer's open account in
    ''' FATFISTOPLAM, in one transaction. Its reference number goes to txtIadeRefNo for "Yazdır".
    ''' </summary>
    Private Sub SimpleButton12_Click(sender As Object, e As EventArgs) Handles SimpleButton12.Click
        Try
            If dt.Rows.Count = 0 Or dtfis.Rows.Count = 0 Then
                Msg.Mesaj("Lütfen İade Edilecek Ürünleri Seçiniz ...", True)
                Exit Sub
            End If
            Dim baglan As SqlConnection = ObredexHizliSatisLibrary.Program.baglan
            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()
            Dim cmd As New SqlCommand With {.Connection = baglan, .Transaction = baglan.BeginTransaction()}
            Try
                Dim nw As DateTime = Now
                Dim refno As Integer = ParamFatFisRefNo
                Dim f As DataRow = dtfis(0)
                Dim p = Sub(ad As String, deger As Object) cmd.Parameters.AddWithValue(ad, deger)
                p("@tar", nw.Date)
                p("@refno", refno)
                p("@tip", ParamIadeFatFisTip)
                p("@carkod", txtCarKod.Text.Trim)
                p("@depo", ParamDepkod)
                p("@kulkod", KULKOD)
                p("@gentop", CDec(txtGenelTop2.EditValue))
                For Each ad As String In {"FATFISCARUNVAN", "FATFISADRES1", "FATFISADRES2", "FATFISADRES3", "FATFISVERDAIRE", "FATFISVERHESNO", "FATFISTCKIMLIKNO"}
                    p("@" & ad, f(ad).ToString.Trim)
                Next
                cmd.CommandText = "INSERT INTO " & ObredexName.Trim & "..FATFIS(FATFISTAR, FATFISREFNO, FATFISTIPI, FATFISGCFLAG,
FATFISKAYONC, FATFISIPTALFLAG, FATFISKAYNAK, FATFISSTKREFNO, FATFISCARREFNO, FATFISMUHREFNO, FATFISKASREFNO, FATFISBANREFNO, FATFISKAPFLAG, FATFISBASFLAG, FATFISOZELFIS,
FATFISDEPOFLAG, FATFISIADEFLAG, FATFISKDVDAHILFLAG, FATFISANADEPO, FATFISSATKOD, FATFISCARKOD, FATFISCARUNVAN, FATFISADRESNO, FATFISADRES1, FATFISADRES2, FATFISADRES3,
FATFISVERDAIRE, FATFISVERHESNO, FATFISSAAT, FATFISEVRAKNO1, FATFISEVRAKNO2, FATFISEVRAKNO3, FATFISOZKOD1, FATFISOZKOD2, FATFISOZKOD3, FATFISHAZKOD, FATFISHAZTAR, FATFISHAZNOT,
FATFISMALTOP, FATFISBRUTTOPLAM, FATFISKDVMATRAHI, FATFISKDVTUTARI, FATFISARATOPLAM, FATFISGENTOPLAM, FATFISSEVNO, FATFISISYKOD, FATFISTCKIMLIKNO, FATFISEFATFLAG, FATFISACIKLAMA1, FATFISACIKLAMA2)
VALUES(@tar, @refno, @tip, 1, 1, 0, 3, @stkref, @carref, 0, 0, 0, 1, 1, 0, 0, 1, 1, @depo, @kulkod, @carkod, @FATFISCARUNVAN, 1, @FATFISADRES1, @FATFISADRES2, @FATFISADRES3,
@FATFISVERDAIRE, @FATFISVERHESNO, @saat, @evrakno, @giderno, @satisrefno, 'OBREDEX', '', '', @kulkod, @haztar, @kuladi,
@maltop, @gentop, @maltop, @kdvtop, @gentop, @gentop, 5, @depo, @FATFISTCKIMLIKNO, 0, @neden, '')"
                p("@stkref", ParamStkFisRefNo)
                p("@carref", ParamCarFisRefNo)
                p("@saat", nw.ToString("HH:mm"))
                ' The next paper invoice number: the prefix and the counter padded with zeros.
                p("@evrakno", ParamEvrOnTaki & ParamEvrNo.ToString.PadLeft(ParamEvrHaneBoy, "0"c))
                p("@giderno", txtGiderNo.Text.Trim)
                p("@satisrefno", txtRefNo.Text.Trim)
                p("@haztar", nw)
                p("@kuladi", KULADI)
                p("@maltop", CDec(txtMalTop.EditValue))
                p("@kdvtop", CDec(txtKdvTop.EditValue))
                p("@neden", txtneden.Text.Trim)
                cmd.ExecuteNonQuery()
                ' As in the sale: KDVMATRAH and NETTUTAR hold the amount without VAT, NETFIYAT the unit
                ' price without VAT, KDVTUTAR the VAT.
                For i As Integer = 0 To dt.Rows.Count - 1
                    Dim r As DataRow = dt(i)
                    Dim matrah As Decimal = CDec(r("FATHARTUTAR")) / (1 + CDec(r("FATHARKDVYUZ")) / 100)
                    cmd.Parameters.Clear()
                    p("@tar", nw.Date)
                    p("@refno", refno)
                    p("@tip", ParamIadeFatFisTip)
                    p("@carkod", txtCarKod.Text.Trim)
                    p("@sira", i + 1)
                    p("@depo", ParamDepkod)
                    p("@kulkod", KULKOD)
                    p("@matrah", matrah)
                    p("@kdv", CDec(r("FATHARTUTAR")) - matrah)
                    p("@netfiyat", CDec(r("FATHARFIYAT")) / (1 + CDec(r("FATHARKDVYUZ")) / 100))
                    For Each ad As String In {"FATHARSTKKOD", "FATHARSTKCINS", "FATHARSTKBRM", "FATHARBARKOD", "FATHARMIKTAR", "FATHARFIYTIP", "FATHARFIYAT", "FATHARTUTAR", "FATHARKDVYUZ"}
                        p("@" & ad, r(ad))
                    Next
                    cmd.CommandText = "INSERT INTO " & ObredexName.Trim & "..FATHAR(FATHARTAR,FATHARREFNO,
FATHARTIPI,FATHARGCFLAG,FATHARKAYONC,FATHARIPTALFLAG,FATHARKAYNAK,
FATHARIADE,FATHARCARKOD,FATHARSIRANO,FATHARKODTIP,FATHARSTKKOD,FATHARSTKCINS,FATHARSTKBRM,FATHARDEPOKOD,
FATHARBARKOD,FATHARMIKTAR,FATHARFIYTIP,FATHARFIYAT,FATHARTUTAR,FATHARACIKLAMA,FATHARKDVYUZ,FATHARKDVMATRAH,
FATHARKDVTUTAR,FATHARTOPLAMTUT,FATHARSATKOD,FATHARNETTUTAR,FATHARNETFIYAT,FATHAREFATFLAG)
VALUES(@tar, @refno, @tip, 1, 1, 0, 3, 1, @carkod, @sira, 1, @FATHARSTKKOD, @FATHARSTKCINS, @FATHARSTKBRM, @depo,
@FATHARBARKOD, @FATHARMIKTAR, @FATHARFIYTIP, @FATHARFIYAT, @FATHARTUTAR, '', @FATHARKDVYUZ, @matrah,
@kdv, @FATHARTUTAR, @kulkod, @matrah, @netfiyat, 0)"
                    cmd.ExecuteNonQuery()
                Next
                ' The return is owed to the receipt's customer: an open-account row, as the
                ' checkout writes one (which is why "Yazdır" prints form type 2).
                cmd.Parameters.Clear()
                p("@refno", refno)
                p("@tutar", CDec(txtGenelTop2.EditValue))
                p("@carkod", txtCarKod.Text.Trim)
                p("@carunvan", f("FATFISCARUNVAN").ToString.Trim)
                cmd.CommandText = "INSERT INTO FATFISTOPLAM(FTREFNO,FTISLTIP,FTTUTAR,FTISLKOD,FTKARTACIK,FTKARTKOD) VALUES(@refno, 1, @tutar, @carkod, @carunvan, @carkod)"
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                p("@kulkod", KULKOD.Trim)
                cmd.CommandText = "UPDATE TANIM SET TANFATNO=TANFATNO+1 WHERE TANKULKOD=@kulkod"
                cmd.ExecuteNonQuery()
                cmd.Transaction.Commit()
                If baglan.State = ConnectionState.Open Then baglan.Close()
                ParamEvrNo = ParamEvrNo + 1
                ParamFatFisRefNo = ParamFatFisRefNo + 1
                txtIadeRefNo.Text = CStr(refno)
                ' The saved lines are cleared, as the sale screen starts a new receipt.
                yenikalem(False)
                dt.Rows.Clear()
                AltToplam(dt, Nothing)
            Catch ex2 As Exception
                Try
                    cmd.Transaction.Rollback()
                Catch ex3 As Exception
                End Try
                If baglan.State = ConnectionState.Open Then baglan.Close()
                Msg.Hata(ex2)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
