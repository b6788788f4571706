''' <summary>The bridge the forms take: the fiscal register and a log file.</summary>
Public Class Kopru
    Implements IBridge
    ''' <summary>
    ''' The register is fixed at construction and handed back unchanged by Printer, so every caller
    ''' of this bridge shares the same device object.
    ''' </summary>
    Private ReadOnly okc As Hugin.POS.CompactPrinter.FP300.ICompactPrinter
    Private ReadOnly logDosya As String

    Public Sub New(fprinter As Hugin.POS.CompactPrinter.FP300.ICompactPrinter, flogDosya As String)
        okc = fprinter
        logDosya = flogDosya
    End Sub

    Public ReadOnly Property Printer As Hugin.POS.CompactPrinter.FP300.ICompactPrinter Implements IBridge.Printer
        Get
            Return okc
        End Get
    End Property

    Public Sub Log(text As String) Implements IBridge.Log
        ' Each call opens, appends one line to and closes the file, creating it if absent; the
        ' prefix is a year-first, 24-hour timestamp to the second.
        File.AppendAllText(logDosya, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text & Environment.NewLine)
    End Sub
End Class
