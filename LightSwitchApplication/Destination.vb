Partial Public Class Destination

    ''' <summary>
    ''' The handler called within the Compute call for Destination.DestinationDetail.
    ''' </summary>
    Private Sub DestinationDetail_Compute(ByRef result As String)
        ' Set result to the desired field value
        result = Me.DestinationCompany + " " + Me.CityLists?.City
    End Sub

    ''' <summary>
    ''' Runs from the generated value-changed hook each time CityLists gets a new value.
    ''' </summary>
    Private Sub CityLists_Changed()
    End Sub

End Class
