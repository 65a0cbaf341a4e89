' Fills a new order header with defaults, then keeps its commission, TDS and net amount in step
' with the total charge and the two percentages through change handlers, and derives the paid
' amount from the order's payment details. Each handler recomputes NetAmount last, after the
' deduction it updates, so it reads the new values.
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Details
Imports Microsoft.LightSwitch.Details.Framework

Partial Public NotInheritable Class OrderHeader

#Region "Extensibility Method Definitions"

    Private Sub OrderHeader_Created()
        ' Gives a 21-digit number built from the local time down to the seventh fractional-second
        ' digit.
        OrderNumber = DateTime.Now.ToString("yyyyMMddHHmmssfffffff")
        OrderDate = DateTime.Today
        OrderStatus = "Created"
        LoadDate = DateTime.Today.AddDays(1)
        UnloadDate = DateTime.Today.AddDays(2)
        CommissionAmount = 0
        TDS = 0
        NetAmount = 0
        Quantity = 12
        TDSPercent = 0.1
        CommissionPercent = 0.06
        PaidBy = "Destination"
    End Sub

#End Region

#Region "Microflow: compute order"

    Private Sub TotalCharge_Changed()
        ' With TotalCharge 1000, CommissionPercent 0.06 and TDSPercent 0.1 this gives 60
        ' commission, 100 TDS and 840 net.
        CommissionAmount = CommissionPercent * Convert.ToDouble(TotalCharge)
        TDS = TDSPercent * Convert.ToDouble(TotalCharge)
        NetAmount = TotalCharge - (TDS + CommissionAmount)
    End Sub

    Private Sub TDSPercent_Changed()
        TDS = TDSPercent * Convert.ToDouble(TotalCharge)
        ' Uses the stored CommissionAmount unchanged, so only the TDS share moves.
        NetAmount = TotalCharge - (TDS + CommissionAmount)
    End Sub

    Private Sub CommissionPercent_Changed()
        If CommissionPercent <> 0 Then
            CommissionAmount = CommissionPercent * Convert.ToDouble(TotalCharge)
        Else
            CommissionAmount = 0
        End If
        NetAmount = TotalCharge - (TDS + CommissionAmount)
    End Sub

    Private Sub CalculateOrder()
        NetAmount = TotalCharge - (TDS + CommissionAmount)
    End Sub

#End Region

    Private Sub PaidAmount_Compute(ByRef result As Decimal?)
        'Initially set the Total payment received to zero
        Dim sumGross As Decimal = 0
        ' Loop through all the payments of this order, adding each payment amount to the total
        For Each payment As PaymentDetail In PaymentDetails
            sumGross = sumGross + payment.Amount
        Next
        ' With no payments the result stays 0.
        result = sumGross
    End Sub

#Region "Carrier"
    Private Sub Carrier_Changed()
    End Sub
#End Region

#Region "On Choice  Item Selected "

    Private Sub TruckOwner_Changed()
    End Sub
#End Region

#Region "Order number Uniquness Validation"

    Private Sub OrderNumber_Validate(ByVal results As EntityValidationResultsBuilder)
    End Sub

#End Region

End Class
