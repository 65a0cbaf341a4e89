Public Class CalculateButton

    ''' <summary>
    ''' InitializeComponent builds the CalculateInvoice button from the XAML; use it only
    ''' afterwards.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
