' Stand-in for the e-invoice integrator's IntegrationService: a SOAP 1.1 server on 127.0.0.1 for the client in
' src/DaldefenEFat. It answers DGNLogin, DGNGetEArchiveInvoiceList, DGNMarkEArchiveInvoice and DGNLogout from
' Faturalar.xml; marks and sessions live while it runs. An unknown session or operation gets a SOAP fault.
Imports System.Net
Imports System.Xml.Linq

Public Module Program
    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly Ns As XNamespace = "http://schemas.doganedonusum.com/"
    Private Veri As XElement
    Private ReadOnly Oturumlar As New Dictionary(Of String, String)
    Private ReadOnly Okunan As New HashSet(Of String)

    Public Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8089)
        Veri = XElement.Load(IO.Path.Combine(AppContext.BaseDirectory, "Faturalar.xml"))
        Dim dinleyici As New HttpListener()
        dinleyici.Prefixes.Add("http://127.0.0.1:" & port & "/")
        dinleyici.Start()
        Console.WriteLine("e-invoice service stand-in on http://127.0.0.1:" & port & "/IntegrationService.asmx")
        Do
            ' Requests are accepted on every path and with any HTTP method, and the operation is
            ' taken only from the local name of the first element in the SOAP body, with the
            ' SOAPAction header never read; a real .asmx endpoint answers only at its own path.
            Dim ctx = dinleyici.GetContext()
            Dim durum = 200
            Dim cevap As XElement
            Try
                Dim istek = XDocument.Load(ctx.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
                cevap = Yanitla(istek)
            Catch ex As Exception
                durum = 500
                cevap = New XElement(Soap + "Fault", New XElement("faultcode", "s:Client"), New XElement("faultstring", ex.Message))
            End Try
            Dim govde = Text.Encoding.UTF8.GetBytes(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "s", Soap.NamespaceName),
                                                                New XElement(Soap + "Body", cevap)).ToString(SaveOptions.DisableFormatting))
            ctx.Response.StatusCode = durum
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.OutputStream.Write(govde, 0, govde.Length)
            ctx.Response.Close()
        Loop
    End Sub

    Private Function Yanitla(istek As XElement) As XElement
        Dim islem = istek.Name.LocalName
        Dim sonuc As New XElement(Ns + (islem & "Result"))
        If islem = "DGNLogin" Then
            Dim k = Veri.Element("Kullanici")
            If istek.Element(Ns + "Username_")?.Value <> k.@Ad OrElse istek.Element(Ns + "Password_")?.Value <> k.@Sifre Then
                Throw New Exception("Kullanıcı adı veya şifre hatalı.")
            End If
            Dim oturum = Guid.NewGuid().ToString()
            Oturumlar(oturum) = k.@Ad
            sonuc.Add(New XElement(Ns + "SessionID", oturum))
        Else
            Dim oturum = istek.Element(Ns + "SessionID_")?.Value
            If oturum Is Nothing OrElse Not Oturumlar.ContainsKey(oturum) Then Throw New Exception("Geçersiz oturum: " & oturum)
            Dim req = istek.Element(Ns + "Req_")
            Select Case islem
                Case "DGNLogout"
                    Oturumlar.Remove(oturum)
                Case "DGNGetEArchiveInvoiceList"
                    Dim bas = CDate(req.Element(Ns + "StartDate")).Date, bit = CDate(req.Element(Ns + "EndDate")).Date
                    Dim okunanlarDa = req.Element(Ns + "ReadIncluded").Value = "Y"
                    Dim limit = CInt(req.Element(Ns + "Limit"))
                    Dim liste = Veri.Elements("EArchiveInvoice").Where(
                        Function(f) CDate(f.Element("IssueDate")) >= bas AndAlso CDate(f.Element("IssueDate")) <= bit AndAlso
                                    (okunanlarDa OrElse Not Okunan.Contains(f.Element("UUID").Value)))
                    If limit > 0 Then liste = liste.Take(limit)
                    sonuc.Add(New XElement(Ns + "Result", liste.Select(Function(f) Ad(f))))
                Case "DGNMarkEArchiveInvoice"
                    For Each u In req.Descendants(Ns + "UUID")
                        If req.Element(Ns + "MarkValue").Value = "Y" Then Okunan.Add(u.Value) Else Okunan.Remove(u.Value)
                    Next
                Case Else
                    Throw New Exception("Bu işlem desteklenmiyor: " & islem)
            End Select
        End If
        Return New XElement(Ns + (islem & "Response"), sonuc)
    End Function

    ' The data file's element with the service's namespace on it and its children.
    Private Function Ad(e As XElement) As XElement
        Return New XElement(Ns + e.Name.LocalName, e.Attributes(), e.Nodes().Select(Function(n) If(TypeOf n Is XElement, Ad(CType(n, XElement)), n)))
    End Function
End Module
