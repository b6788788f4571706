Imports DevExpress.XtraEditors

Partial Public Class FrmTahsilatGiris
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtkaskod_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles txtkaskod.ButtonClick
        Try
            Dim frm As New FrmOdemTipList(FrmOdemTipList.OdemTip.Nakit)
            If frm.ShowDialog = DialogResult.OK Then
                ' Only the first selected row is used.
                txtkaskod.Text = frm.Result(0).ODETIPKOD
                txtkasadi.Text = frm.Result(0).ODETIPACIKLAMA
            End If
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
                ' A null or non-numeric amount cell throws here. The empty Catch then leaves the
                ' total and the gift-voucher flag as they were before this call.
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

        End Try
    End Sub

    Private Sub txtBanKod_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles txtBanKod.ButtonClick
        Try
            Dim frm As New FrmOdemTipList(FrmOdemTipList.OdemTip.KrediKartı)
            If frm.ShowDialog = DialogResult.OK Then
                txtBanKod.Text = frm.Result(0).ODETIPKOD
                txtBanAciklama.Text = frm.Result(0).ODETIPACIKLAMA
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
