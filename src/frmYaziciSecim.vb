' Printer chooser: on load it lists every installed printer in txtyazici and preselects the
' default one. OK stores the trimmed selection in the public yazici field.
Imports DevExpress.Utils
Imports System.Drawing.Printing

Public Class FrmYaziciSecim
    Public yazici As String

    Private Sub FrmYaziciSecim_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            txtyazici.Properties.Items.Clear()
            'Tüm kurulu yazıcıların isimlerini alalım
            For Each kuruluYazici As Object In PrinterSettings.InstalledPrinters
                'Bu adları bir liste kutusuna aktaralım.
                txtyazici.Properties.Items.Add(kuruluYazici)
            Next
            ' A new PrinterSettings reports the default printer's name, which is selected in the
            ' list.
            Dim myprinter As New PrinterSettings
            txtyazici.SelectedItem = myprinter.PrinterName
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btniptal_Click(sender As Object, e As EventArgs) Handles btniptal.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btntamam_Click(sender As Object, e As EventArgs) Handles btntamam.Click
        Try
            ' With nothing selected, SelectedItem is Nothing and ToString throws. The empty Catch
            ' then leaves yazici unchanged and the form open.
            yazici = txtyazici.SelectedItem.ToString.Trim
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

End Class
