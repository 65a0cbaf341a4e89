' Upper-cases a carrier's registration number during validation of its registered RTO property, so
' the stored number is always capitalised.
Imports Microsoft.LightSwitch

Partial Public Class Carrier

    Private Sub RegistrationNumber_Changed()
    End Sub
    Private Sub RegisteredRTO_Validate(results As EntityValidationResultsBuilder)
        ' The Nothing check stops ToUpper from throwing when no registration number has been
        ' entered.
        If Not Me.RegistrationNumber Is Nothing Then
            Me.RegistrationNumber = Me.RegistrationNumber.ToUpper
        End If
    End Sub
    Private Sub RegistrationNumber_Validate(results As EntityValidationResultsBuilder)
    End Sub
End Class
