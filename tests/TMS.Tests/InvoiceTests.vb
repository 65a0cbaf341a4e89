''' <summary>
''' Saves a carrier, an invoice and two payment lines first, then adds two orders that point at the
''' already saved invoice in a second save. It reads the invoice back through a fresh workspace to
''' check the total, the carrier link and both child collections.
''' </summary>
Public Class InvoiceTests

    <Fact>
    Public Sub InvoiceKeepsItsCarrierOrdersAndPaymentLines()
        Dim data = NewWorkspace().ApplicationData
        Dim carrier = data.Carriers.AddNew()
        carrier.RegistrationNumber = Unique("KL")
        Dim invoice = data.InvoiceHeaders.AddNew()
        invoice.InvoiceDate = Date.Today
        invoice.Carrier = carrier
        For Each paid In {120D, 75.5D}
            Dim line = data.InvoiceDetails.AddNew()
            line.PaidDate = Date.Today
            line.PaidAmount = paid
            line.InvoiceHeader = invoice
        Next
        data.SaveChanges()
        For i = 1 To 2
            Dim order = data.OrderHeaders.AddNew()
            order.InvoiceHeader = invoice
        Next
        data.SaveChanges()

        ' Loading from a new workspace sees only stored state, so PaidAmount must come from the
        ' saved lines, 120 + 75.5 = 195.5, and the carrier number returns upper-cased.
        Dim saved = NewWorkspace().ApplicationData.InvoiceHeaders_Single(invoice.Id)
        Assert.Equal(195.5D, saved.PaidAmount)
        Assert.Equal(carrier.RegistrationNumber.ToUpper(), saved.Carrier.RegistrationNumber)
        Assert.Equal(2, saved.OrderHeaders.Count())
        Assert.Equal(2, saved.InvoiceDetails.Count())
    End Sub

End Class
