' Keeps a line total on the return invoice form and lets the user print a return invoice by
' reference number. The total is recomputed only when the quantity text changes, not when price or
' VAT change. The print button is enabled only while the reference box holds text, and its click
' passes that reference to isl.FaturaYaz.
Partial Public Class FrmIadeFatura
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtMiktar_TextChanged(sender As Object, e As EventArgs) Handles txtMiktar.TextChanged
        Try
            ' If any field is empty or non-numeric, CDec throws and the catch clears txtTutar.
            Dim adet As Decimal = CDec(txtMiktar.EditValue)
            Dim fiyat As Decimal = CDec(txtFiyat.EditValue)
            Dim kdvyuz As Decimal = CDec(txtKdvYuz.EditValue)
            ' For example, quantity 3 and price 12.50 give 37.50, with the VAT percentage left out
            ' of the product.
            Dim tutar As Decimal = adet * fiyat
            txtTutar.EditValue = tutar
        Catch ex As Exception
            ' An invalid field leaves the total blank rather than showing zero.
            txtTutar.EditValue = Nothing
        End Try
    End Sub
    Private Sub txtIadeRefNo_TextChanged(sender As Object, e As EventArgs) Handles txtIadeRefNo.TextChanged
        Try
            ' Whitespace-only text still enables the button, so the click must cope with a
            ' reference that trims to empty.
            If txtIadeRefNo.Text = "" Then
                SimpleButton16.Enabled = False
            Else
                SimpleButton16.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton16_Click(sender As Object, e As EventArgs) Handles SimpleButton16.Click
        Try
            ' A blank or non-numeric reference makes CInt throw, and the catch reports it through
            ' Msg.Hata instead of printing.
            isl.FaturaYaz(CInt(txtIadeRefNo.Text.Trim), "", True, 2, ObredexHizliSatisLibrary.Program.YazdirBelge.IadeFaturasi)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
