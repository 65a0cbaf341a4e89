' A Silverlight user control whose content is loaded from XAML.
Imports System.Windows
Imports System.Windows.Controls

Partial Public Class CalculateButton
    Inherits UserControl

    ''' <summary>
    ''' InitializeComponent builds that XAML content when the control is constructed.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
