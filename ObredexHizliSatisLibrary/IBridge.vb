Namespace ObredexHizliSatisLibrary

    ''' <summary>
    ''' Link to the fiscal cash register (ÖKC): the device's command interface and a log for
    ''' EFT / report details. The host creates the implementation and passes it to the sale forms.
    ''' </summary>
    Public Interface IBridge
        ReadOnly Property Printer As Hugin.POS.CompactPrinter.FP300.ICompactPrinter
        Sub Log(ByVal text As String)
    End Interface

End Namespace
