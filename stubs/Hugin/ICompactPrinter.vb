' Stand-in for the Hugin fiscal printer SDK (Hugin.POS.CompactPrinter.FP300): only the ICompactPrinter interface the forms call.

Namespace Hugin.POS.CompactPrinter.FP300

    ''' <summary>
    ''' Commands of a Hugin compact fiscal cash register (ÖKC). Every call returns the device's
    ''' reply as text "errorCode|statusCode|param1|param2|...", read with
    ''' ObredexHizliSatisLibrary.CPResponse.
    ''' </summary>
    Public Interface ICompactPrinter
        ''' <summary>End-of-day Z report; copy = print target.</summary>
        Function PrintZReport(ByVal copy As Integer) As String
        ''' <summary>Z report that also records returned documents (count, amount) and whether they affect the drawer.</summary>
        Function PrintZReport(ByVal countReturnDoc As Integer, ByVal amountReturnDoc As Decimal, ByVal isAffectDrawer As Boolean) As String
        Function PrintEndDayReport() As String
        Function InterruptReport() As String
        ''' <summary>Reply params: name, department, price, weighable, barcode, subcategory.</summary>
        Function GetProduct(ByVal pluNo As Integer) As String
        Function SaveProduct(ByVal productId As Integer, ByVal productName As String, ByVal deptId As Integer, ByVal price As Decimal, ByVal weighable As Integer, ByVal barcode As String, ByVal subCatId As Integer) As String
        ''' <summary>Reply params: document amount, approval code, paid amount, installments, acquirer id, BIN, issuer id, sub-type, card number, extra.</summary>
        Function GetEFTAuthorisation(ByVal amount As Decimal, ByVal installment As Integer, ByVal cardNumber As String) As String
        Function PrintPayment(ByVal paymentType As Integer, ByVal index As Integer, ByVal paidTotal As Decimal) As String
        Function OpenDrawer() As String
        Function PrintDepartment(ByVal deptId As Integer, ByVal quantity As Decimal, ByVal amount As Decimal, ByVal name As String, ByVal weighable As Integer) As String
        Function PrintDocumentHeader() As String
        ''' <summary>Sells the items of a JSON document {"FiscalItems":[{"Id","Quantity","Price","Name","DeptId","Status","Adj"}]}.</summary>
        Function PrintJSONDocumentDeptOnly(ByVal jsonStr As String) As String
        Function CheckPrinterStatus() As String
        Function VoidReceipt() As String
        Function PrintRemarkLine(ByVal lines As String()) As String
        ''' <summary>Closes the receipt; the first reply param is the receipt number.</summary>
        Function CloseReceipt(ByVal slipCopy As Boolean) As String
    End Interface

End Namespace
