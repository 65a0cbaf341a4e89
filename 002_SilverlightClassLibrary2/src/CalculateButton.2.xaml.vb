Imports System.Windows
Imports System.Windows.Controls

Partial Public Class CalculateButton
    Inherits UserControl
    ''' <summary>
    ''' InitializeComponent loads the markup; CalculateInvoice stays Nothing until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


End Class
