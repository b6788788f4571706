Imports SyvaTo.DaldefenEFat

''' <summary>The e-invoice integrator's client (src/DaldefenEFat) against its stand-in stubs/EFatura, through the program's configuration.</summary>
Public Class EFaturaTest

    <Fact>
    Public Sub GirisListeIsaretVeCikis()
        Dim c As New IntegrationServiceSoapClient()
        Dim oturum = c.DGNLogin("SYVATO", "1234").SessionID
        Dim istek As New DGNGetEArchiveInvoiceListRequestType With {.StartDate = #3/1/2026#, .EndDate = #3/31/2026#, .Limit = 10, .ReadIncluded = Flag.Y}
        Dim liste = c.DGNGetEArchiveInvoiceList(oturum, istek).Result
        Assert.Equal({"EAR2026000000011", "EAR2026000000012"}, liste.Select(Function(f) f.ID).ToArray())
        ' Marked as read, the first one is left out of the unread list.
        c.DGNMarkEArchiveInvoice(oturum, New DGNMarkEArchiveInvoiceRequestType With {.InvoiceList = {liste(0)}, .MarkValue = Flag.Y})
        istek.ReadIncluded = Flag.N
        Assert.Equal({"EAR2026000000012"}, c.DGNGetEArchiveInvoiceList(oturum, istek).Result.Select(Function(f) f.ID).ToArray())
        c.DGNLogout(oturum)
        Dim hata = Assert.Throws(Of ServiceModel.FaultException)(Sub() c.DGNGetEArchiveInvoiceList(oturum, istek))
        Assert.Contains("oturum", hata.Message)
    End Sub
End Class
