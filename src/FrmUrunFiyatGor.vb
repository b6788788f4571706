' Looks up a product from a code entered in the code box and shows its stock code, name, VAT rate,
' balance with unit, and its price under price number 1. Pressing Enter drives the whole flow. The
' entry is first tried as a barcode to find a stock code. If no barcode matches, the same entry is
' tried directly as a stock code on the stock card table. Either way, the price row for that stock
' code is then read, showing zero and a message when none exists. The shared connection baglan is
' opened for each lookup, and one SqlCommand is reused, with its parameters changed between
' queries.
Imports ObredexHizliSatisResources
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon.Obredex.Editors
Imports ObredexHizliSatisLibrary.Program

Public Class FrmUrunFiyatGor
    ''' <summary>
    ''' isl is used only for kdvoran, which turns the card's STKGENKDVNO value into what the VAT
    ''' field shows.
    ''' </summary>
    Dim isl As New ObredexHizliSatisLibrary.Program
    ''' <summary>
    ''' Msg shows the not-found and missing-price messages and reports caught exceptions.
    ''' </summary>
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    Private Sub txtBarKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarKod.KeyDown
        Try
            ' Blank or whitespace-only entries are ignored, and so is any key other than Enter.
            If e.KeyCode = Keys.Enter And txtBarKod.Text.Trim <> "" Then
                ' Closing first means Open always starts from a closed connection, even if an
                ' earlier lookup ended in an exception and left it open.
                If baglan.State = ConnectionState.Open Then baglan.Close()
                baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = baglan
                ' The entry is trimmed and uppercased, so " abc12 " is searched as "ABC12" for
                ' both the barcode and the stock-code fallback.
                Dim StkBarKod As String = txtBarKod.Text.Trim.ToUpper
                cmd.CommandText = "select TOP 1 STKBARSTKKOD from STKBARKOD WITH(NOLOCK) WHERE STKBARKOD=@kod"
                cmd.Parameters.AddWithValue("@kod", StkBarKod)
                Dim sdr As SqlClient.SqlDataReader = cmd.ExecuteReader
                Dim Fiyatno As String = ""
                If sdr.Read = True Then
                    Dim StkStkKod As String = sdr("STKBARSTKKOD").ToString.Trim
                    ' The reader is closed before the next query, because the connection allows
                    ' only one open DataReader by default.
                    sdr.Close()
                    cmd.CommandText = "select top 1 * from STKKART WITH(NOLOCK) WHERE STKKOD=@kod"
                    ' The @kod parameter is reused, with the barcode swapped for the stock code it
                    ' points to.
                    cmd.Parameters("@kod").Value = StkStkKod
                    sdr = cmd.ExecuteReader
                    If sdr.Read = True Then
                        Fiyatno = "1"
                        txtStkKod.Text = sdr("STKKOD").ToString.Trim
                        txtStkCins.Text = sdr("STKCINSI").ToString.Trim
                        ' The code box is cleared only when a product is found, so an unmatched
                        ' entry stays visible.
                        txtBarKod.Text = ""
                        txtKdvOrani.EditValue = isl.kdvoran(sdr("STKGENKDVNO").ToString.Trim)
                        ' The balance is parsed and shown with two decimals in the current
                        ' culture, then the unit: balance 12.5 with unit AD gives "12.50 AD" in an
                        ' en-US culture.
                        txtBakiye.Text = CDec(sdr("STKBAKIYE").ToString.Trim).ToString("N2") & " " & sdr("STKBIRIM").ToString.Trim
                        sdr.Close()
                        If Fiyatno <> "" Then
                            cmd.CommandText = "select TOP 1 STKFIYTUTAR from STKFIYAT WHERE STKFIYNO=@fiyno AND STKFIYSTKKOD=@kod"
                            ' A new command is built on every Enter press, so @fiyno is added only
                            ' once per command.
                            cmd.Parameters.AddWithValue("@fiyno", Fiyatno)
                            ' The price is looked up by the stock code just shown, not by the
                            ' typed barcode.
                            cmd.Parameters("@kod").Value = txtStkKod.Text.Trim
                            sdr = cmd.ExecuteReader
                            If sdr.Read = True Then
                                txtFiyat.EditValue = CDec(sdr("STKFIYTUTAR").ToString.Trim)
                                sdr.Close()
                            Else
                                sdr.Close()
                                txtFiyat.EditValue = 0D
                                Msg.Mesaj("Ürüne Ait Fiyat Tanımlanmamış ...", True)
                            End If
                        Else
                            txtFiyat.EditValue = 0D
                            Msg.Mesaj("Ürüne Ait Otomatik Satış Fiyat No Tanımlanmamış ...", True)
                        End If
                        If baglan.State = ConnectionState.Open Then baglan.Close()
                    Else
                        sdr.Close()
                        Msg.Mesaj("Ürün Bulunamadı ...", True)
                        If baglan.State = ConnectionState.Open Then baglan.Close()
                    End If
                Else
                    ' With no barcode match, @kod still holds the uppercased entry, so it is used
                    ' as the stock code itself.
                    sdr.Close()
                    cmd.CommandText = "select top 1 * from STKKART WITH(NOLOCK) WHERE STKKOD=@kod"
                    sdr = cmd.ExecuteReader
                    If sdr.Read = True Then
                        Fiyatno = "1"
                        txtStkKod.Text = sdr("STKKOD").ToString.Trim
                        txtStkCins.Text = sdr("STKCINSI").ToString.Trim
                        txtBarKod.Text = ""
                        txtKdvOrani.EditValue = isl.kdvoran(sdr("STKGENKDVNO").ToString.Trim)
                        txtBakiye.Text = CDec(sdr("STKBAKIYE").ToString.Trim).ToString("N2") & " " & sdr("STKBIRIM").ToString.Trim
                        sdr.Close()
                        If Fiyatno <> "" Then
                            cmd.CommandText = "select TOP 1 STKFIYTUTAR from STKFIYAT WHERE STKFIYNO=@fiyno AND STKFIYSTKKOD=@kod"
                            cmd.Parameters.AddWithValue("@fiyno", Fiyatno)
                            cmd.Parameters("@kod").Value = txtStkKod.Text.Trim
                            sdr = cmd.ExecuteReader
                            If sdr.Read = True Then
                                txtFiyat.EditValue = CDec(sdr("STKFIYTUTAR").ToString.Trim)
                                sdr.Close()
                            Else
                                sdr.Close()
                                txtFiyat.EditValue = 0D
                                Msg.Mesaj("Ürüne Ait Fiyat Tanımlanmamış ...", True)
                            End If
                        Else
                            txtFiyat.EditValue = 0D
                            Msg.Mesaj("Ürüne Ait Otomatik Satış Fiyat No Tanımlanmamış ...", True)
                        End If
                        If baglan.State = ConnectionState.Open Then baglan.Close()

                    Else
                        sdr.Close()

                        Msg.Mesaj("Ürün Bulunamadı ...", True)

                        If baglan.State = ConnectionState.Open Then baglan.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Database errors and CDec failures on non-numeric balance or price text all end up
            ' here.
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The form is closed, and any exception is swallowed.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmUrunFiyatGor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TxtBarKod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtBarKod.ButtonClick
        Try
            ' Button index 0 does nothing, and any other button clears the code box.
            If e.Button.Index = 0 Then

            Else
                txtBarKod.Text = ""
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
