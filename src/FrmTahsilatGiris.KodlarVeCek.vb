Imports DevExpress.XtraEditors

Partial Public Class FrmTahsilatGiris
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtkaskod_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles txtkaskod.ButtonClick
        Try
            Using frm As New FrmOdemTipList(FrmOdemTipList.OdemTip.Nakit)
                If frm.ShowDialog = DialogResult.OK Then
                    ' Only the first selected row is used.
                    txtkaskod.Text = frm.Result(0).ODETIPKOD
                    txtkasadi.Text = frm.Result(0).ODETIPACIKLAMA
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Sub OdenenToplam()
        Try
            Dim Toplam As Decimal = 0
            Dim HediyeCekiVarSayisi As Integer = 0
            For i As Integer = 0 To GridView1.DataRowCount - 1
                ' A row whose FTISLTIP is "4" marks a gift voucher. The flag is set if at least
                ' one such row exists.
                If GridView1.GetRowCellValue(i, "FTISLTIP").ToString.Trim = "4" Then
                    HediyeCekiVarSayisi = HediyeCekiVarSayisi + 1
                End If
                ' A null or non-numeric amount cell throws here. The Catch then reports the error;
                ' the total and the gift-voucher flag stay as they were before this call.
                Toplam = Toplam + CDec(GridView1.GetRowCellValue(i, "FTTUTAR").ToString.Trim)
            Next
            If HediyeCekiVarSayisi = 0 Then
                HediyeCekiVarFlag = False
            Else
                HediyeCekiVarFlag = True
            End If

            txtOdenenTutar.EditValue = Toplam
            If txttutar.Text.Trim = "" Then
                ' An amount is proposed only when the box is blank and the change is zero or
                ' negative. A positive change never fills it.
                If CDec(txtParaUstu.EditValue) <= 0 Then
                    txttutar.Text = CDec(txtParaUstu.EditValue).ToString("n2")
                End If
            End If

        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    Private Sub txtBanKod_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles txtBanKod.ButtonClick
        Try
            Using frm As New FrmOdemTipList(FrmOdemTipList.OdemTip.KrediKartı)
                If frm.ShowDialog = DialogResult.OK Then
                    txtBanKod.Text = frm.Result(0).ODETIPKOD
                    txtBanAciklama.Text = frm.Result(0).ODETIPACIKLAMA
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>The gift voucher checked on the voucher tab ("" when none): its number and amount.</summary>
    Dim CekNo As String = ""
    Dim CekTutar As Decimal = 0

    Private Function CekTablo(ByVal sql As String, ByVal ParamArray degerler As Object()) As DataTable
        Dim cmd As New SqlClient.SqlCommand(sql, baglan)
        For i As Integer = 0 To degerler.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, degerler(i))
        Next
        Dim tablo As New DataTable
        Dim sadp As New SqlClient.SqlDataAdapter(cmd)
        sadp.Fill(tablo)
        Return tablo
    End Function

    ''' <summary>
    ''' The voucher's customer: the code in txtCarKod2 (the sale's customer when empty) from CARKART;
    ''' then the voucher number is asked.
    ''' </summary>
    Private Sub CekMusteriSec(sender As Object, e As EventArgs) Handles txtCarKod2.ButtonClick, SimpleButton21.Click
        Try
            If txtCarKod2.Text.Trim = "" Then txtCarKod2.Text = frm.txtcarkod.Text.Trim
            Dim cari = CekTablo("select CARUNVAN from CARKART WITH(NOLOCK) WHERE CARKOD=@p0", txtCarKod2.Text.Trim)
            Dim bulundu As Boolean = cari.Rows.Count > 0
            txtCarUnvan2.Text = If(bulundu, cari.Rows(0)("CARUNVAN").ToString.Trim, "")
            lblCekMesaj.Text = "* Müşteri Bulunamadı ."
            lblCekMesaj.Visible = Not bulundu
            lblcek.Visible = bulundu
            txtCekNo.Visible = bulundu
            txtCekNo.Text = ""
            lblceknogir.Visible = bulundu
            If bulundu Then txtCekNo.Select()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>While the voucher number is typed, Enter checks it instead of finishing the sale.</summary>
    Private Sub txtCekNo_Enter(sender As Object, e As EventArgs) Handles txtCekNo.Enter
        AcceptButton = Nothing
    End Sub

    Private Sub txtCekNo_Leave(sender As Object, e As EventArgs) Handles txtCekNo.Leave
        AcceptButton = btnok
    End Sub

    Private Sub txtCekNo_TextChanged(sender As Object, e As EventArgs) Handles txtCekNo.TextChanged
        ' The box shows the checked number grouped ("1.010") once it loses the focus: still the same voucher.
        If CekNo <> "" And txtCekNo.Text.Replace(".", "").Trim = CekNo Then Exit Sub
        CekNo = ""
        pnlCekButtons.Visible = False
        lblceknogir.Visible = txtCekNo.Visible And txtCekNo.Text.Trim = ""
    End Sub

    ''' <summary>
    ''' Enter checks the number against the customer's vouchers (HEDIYE: HEDBASKOD to HEDBITKOD, valid
    ''' until HEDGECTAR) and the vouchers already taken (FATFISTOPLAM type 4, or this payment's); a good one
    ''' shows "Ekle".
    ''' </summary>
    Private Sub txtCekNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCekNo.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Try
            Dim no As Decimal
            If Not Decimal.TryParse(txtCekNo.Text.Replace(".", "").Trim, no) Then Exit Sub
            Dim cek = CekTablo("select HEDBASKOD,HEDBITKOD,HEDGECTAR,HEDTUTAR from HEDIYE WITH(NOLOCK) WHERE HEDCARKOD=@p0", txtCarKod2.Text.Trim).AsEnumerable.FirstOrDefault(Function(r) CDec(r("HEDBASKOD")) <= no And no <= CDec(r("HEDBITKOD")))
            Dim mesaj As String = ""
            If cek Is Nothing Then
                mesaj = "* Çek Bulunamadı ."
            ElseIf Not IsDBNull(cek("HEDGECTAR")) AndAlso CDate(cek("HEDGECTAR")) < Today Then
                mesaj = "* Çekin Süresi Dolmuş ."
            ElseIf dt.Select("FTISLTIP=4 AND FTKARTKOD='" & no.ToString & "'").Length > 0 OrElse CInt(CekTablo("select COUNT(*) from FATFISTOPLAM WITH(NOLOCK) WHERE FTISLTIP=4 AND FTKARTKOD=@p0", no.ToString).Rows(0)(0)) > 0 Then
                mesaj = "* Çek Daha Önce Kullanılmış ."
            End If
            lblCekMesaj.Text = mesaj
            lblCekMesaj.Visible = mesaj <> ""
            If mesaj <> "" Then Exit Sub
            CekNo = no.ToString
            CekTutar = CDec(cek("HEDTUTAR"))
            txttutar.Text = CekTutar.ToString("n2")
            lblceknogir.Visible = False
            pnlCekButtons.Visible = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
