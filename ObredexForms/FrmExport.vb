Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexForms

    ''' <summary>
    ''' Export dialog for a grid view: writes the view's visible columns (in their on-screen order)
    ''' and its rows, as displayed, to a CSV or HTML file the user picks.
    ''' </summary>
    Public Class FrmExport
        Inherits Form

        ''' <summary>
        ''' Export format picked in the dialog and passed to Yaz: Csv writes CsvMetni's text and
        ''' Html writes HtmlMetni's text.
        ''' </summary>
        Public Enum Bicim
            Csv = 0
            Html = 1
        End Enum

        ''' <summary>
        ''' Only the view reference is kept, so columns and rows are read when Yaz runs: an export
        ''' shows the view's state at that moment, not at construction.
        ''' </summary>
        Private ReadOnly _view As GridView
        Private ReadOnly _name As String
        ''' <summary>
        ''' Checked by default, so Aktar_Click exports CSV unless the HTML button is chosen; the two
        ''' buttons share one panel, so checking one clears the other.
        ''' </summary>
        Private ReadOnly rbCsv As New RadioButton() With {.Text = "CSV (Excel, ';' ayraçlı)", .Checked = True, .AutoSize = True}
        Private ReadOnly rbHtml As New RadioButton() With {.Text = "HTML tablo", .AutoSize = True}
        Private ReadOnly btnAktar As New Button() With {.Text = "Dışa Aktar", .Width = 100}
        ''' <summary>
        ''' Its DialogResult of Cancel closes a modally shown dialog without any click handler.
        ''' </summary>
        Private ReadOnly btnKapat As New Button() With {.Text = "Kapat", .Width = 100, .DialogResult = DialogResult.Cancel}

        Public Sub New(ByVal view As GridView, ByVal name As String)
            _view = view
            ' The trimmed name, or "Liste" when blank, is the title suffix, the suggested file
            ' name and the HTML title.
            _name = If(String.IsNullOrWhiteSpace(name), "Liste", name.Trim())
            Text = "Dışa Aktar - " & _name
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(300, 130)

            Dim panel As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(12)}
            panel.Controls.Add(New Label() With {.Text = "Biçim:", .AutoSize = True})
            panel.Controls.Add(rbCsv)
            panel.Controls.Add(rbHtml)
            Dim buttons As New FlowLayoutPanel() With {.AutoSize = True, .FlowDirection = FlowDirection.LeftToRight}
            buttons.Controls.Add(btnAktar)
            buttons.Controls.Add(btnKapat)
            panel.Controls.Add(buttons)
            Controls.Add(panel)
            ' Enter starts an export and Esc closes the dialog.
            AcceptButton = btnAktar
            CancelButton = btnKapat
            AddHandler btnAktar.Click, AddressOf Aktar_Click
        End Sub

        Private Sub Aktar_Click(sender As Object, e As EventArgs)
            Dim bicimi As Bicim = If(rbHtml.Checked, Bicim.Html, Bicim.Csv)
            Using dlg As New SaveFileDialog()
                dlg.FileName = _name & If(bicimi = Bicim.Html, ".html", ".csv")
                dlg.Filter = If(bicimi = Bicim.Html, "HTML (*.html)|*.html", "CSV (*.csv)|*.csv") & "|Tüm dosyalar (*.*)|*.*"
                ' Cancelling the file dialog returns and leaves this dialog open.
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                ' On success the dialog closes with OK; on a write error the message is shown and
                ' the dialog stays open for another try.
                Try
                    Yaz(dlg.FileName, bicimi)
                    DialogResult = DialogResult.OK
                    Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        End Sub

        ''' <summary>Writes the view to path (UTF-8) in the given format.</summary>
        Public Sub Yaz(ByVal path As String, ByVal bicimi As Bicim)
            ' UTF8Encoding(True) writes a byte-order mark, so readers can tell the text is UTF-8,
            ' which keeps Turkish characters intact.
            File.WriteAllText(path, If(bicimi = Bicim.Html, HtmlMetni(), CsvMetni()), New UTF8Encoding(True))
        End Sub

        ''' <summary>Visible columns in on-screen order.</summary>
        Private Function Sutunlar() As List(Of GridColumn)
            Dim list As New List(Of GridColumn)
            ' Columns are in collection order, so the visible ones are sorted by VisibleIndex.
            ' Example: A (VisibleIndex 2), B (0) and hidden C give [B, A].
            For Each c As GridColumn In _view.Columns
                If c.Visible Then list.Add(c)
            Next
            Return list.OrderBy(Function(c) c.VisibleIndex).ToList()
        End Function

        Private Shared Function Baslik(ByVal c As GridColumn) As String
            ' A column with no caption is headed by its field name.
            Return If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption)
        End Function

        ''' <summary>CSV with ';' separators (the list separator of Turkish Excel), header row first.</summary>
        Private Function CsvMetni() As String
            Dim cols As List(Of GridColumn) = Sutunlar()
            Dim sb As New StringBuilder()
            sb.AppendLine(String.Join(";", cols.Select(Function(c) CsvAlan(Baslik(c)))))
            ' Row handles 0 to DataRowCount - 1 are the data rows in the view's current sort and
            ' filter order, so the file follows the screen.
            For row As Integer = 0 To _view.DataRowCount - 1
                ' String.Join runs the lambda at once, so each line reads the current row.
                Dim r As Integer = row
                sb.AppendLine(String.Join(";", cols.Select(Function(c) CsvAlan(_view.GetRowCellDisplayText(r, c)))))
            Next
            Return sb.ToString()
        End Function

        Private Shared Function CsvAlan(ByVal t As String) As String
            t = If(t, "")
            ' A field with ';', a quote or a line break is quoted and its quotes doubled. Example:
            ' 5"; a becomes "5""; a".
            If t.IndexOfAny({";"c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
                Return """" & t.Replace("""", """""") & """"
            End If
            Return t
        End Function

        Private Function HtmlMetni() As String
            Dim cols As List(Of GridColumn) = Sutunlar()
            Dim sb As New StringBuilder()
            sb.AppendLine("<!DOCTYPE html>")
            ' The meta charset matches the UTF-8 encoding Yaz writes with.
            sb.AppendLine("<html><head><meta charset=""utf-8""><title>" & WebUtility.HtmlEncode(_name) & "</title>")
            sb.AppendLine("<style>table{border-collapse:collapse}th,td{border:1px solid #999;padding:2px 6px}</style></head><body>")
            sb.AppendLine("<table>")
            sb.Append("<tr>")
            For Each c In cols
                sb.Append("<th>").Append(WebUtility.HtmlEncode(Baslik(c))).Append("</th>")
            Next
            sb.AppendLine("</tr>")
            For row As Integer = 0 To _view.DataRowCount - 1
                sb.Append("<tr>")
                For Each c In cols
                    ' A missing display text becomes an empty cell, and markup is encoded, so <b>
                    ' becomes &lt;b&gt; rather than a tag.
                    sb.Append("<td>").Append(WebUtility.HtmlEncode(If(_view.GetRowCellDisplayText(row, c), ""))).Append("</td>")
                Next
                sb.AppendLine("</tr>")
            Next
            sb.AppendLine("</table></body></html>")
            Return sb.ToString()
        End Function

    End Class

End Namespace
