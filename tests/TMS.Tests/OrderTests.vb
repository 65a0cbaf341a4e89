''' <summary>
''' Checks the values a new order starts with, how its commission, TDS and net amount follow the
''' total charge and the rates, and how payments add up into PaidAmount and Advance. Every order
''' comes from its own fresh workspace, and the saved case is read back through another one.
''' </summary>
Public Class OrderTests

    <Fact>
    Public Sub NewOrderGetsItsDefaults()
        Dim order = NewWorkspace().ApplicationData.OrderHeaders.AddNew()
        Assert.Equal("Created", order.OrderStatus)
        Assert.Equal(Date.Today, order.OrderDate)
        Assert.Equal(Date.Today.AddDays(1), order.LoadDate)
        Assert.Equal(Date.Today.AddDays(2), order.UnloadDate)
        Assert.Equal(12, order.Quantity)
        Assert.Equal(0.1D, order.TDSPercent)
        Assert.Equal(0.06D, order.CommissionPercent)
        Assert.Equal("Destination", order.PaidBy)
        ' The number starts with today's date as yyyyMMdd, and orders from two separate workspaces
        ' must still get different numbers.
        Assert.StartsWith(Date.Today.ToString("yyyyMMdd"), order.OrderNumber)
        Assert.NotEqual(order.OrderNumber, NewWorkspace().ApplicationData.OrderHeaders.AddNew().OrderNumber)
    End Sub

    <Fact>
    Public Sub ChargesAreRecomputedWhenTotalOrRatesChange()
        Dim order = NewWorkspace().ApplicationData.OrderHeaders.AddNew()
        ' With the default rates 0.06 and 0.1, commission is 60, TDS is 100 and net is 1000 − 60 −
        ' 100 = 840. Each rate change recomputes all three: TDS 0.2 gives net 740, and commission
        ' 0 gives net 800.
        order.TotalCharge = 1000
        Assert.Equal({60D, 100D, 840D}, {order.CommissionAmount, order.TDS, order.NetAmount})
        order.TDSPercent = 0.2D
        Assert.Equal({60D, 200D, 740D}, {order.CommissionAmount, order.TDS, order.NetAmount})
        order.CommissionPercent = 0.1D
        Assert.Equal({100D, 200D, 700D}, {order.CommissionAmount, order.TDS, order.NetAmount})
        order.CommissionPercent = 0
        Assert.Equal({0D, 200D, 800D}, {order.CommissionAmount, order.TDS, order.NetAmount})
    End Sub

    <Fact>
    Public Sub PaidAmountSumsThePaymentsAndEachPaymentShowsIt()
        Dim data = NewWorkspace().ApplicationData
        Dim order = data.OrderHeaders.AddNew()
        Assert.Equal(0D, order.PaidAmount)
        For Each amount In {200D, 300D}
            Dim payment = data.PaymentDetails.AddNew()
            payment.PaymentDate = Date.Today
            payment.Amount = amount
            payment.OrderHeader = order
        Next
        data.SaveChanges()

        Dim saved = NewWorkspace().ApplicationData.OrderHeaders_Single(order.Id)
        ' The saved payments add up to 200 + 300 = 500. Every payment's Advance shows that same
        ' order total, and a payment with no order shows 0.
        Assert.Equal(500D, saved.PaidAmount)
        Assert.All(saved.PaymentDetails, Sub(p) Assert.Equal(500D, p.Advance))
        Assert.Equal(2, saved.PaymentDetails.Count())
        Assert.Equal(0D, NewWorkspace().ApplicationData.PaymentDetails.AddNew().Advance)
    End Sub

End Class
