Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media

''' <summary>
''' A dashboard tile: the module's icon over its title. The title is the module's HMSFormName.
''' </summary>
Public Class Tile
    Inherits UserControl
    Public ReadOnly Property TileIcon As New Image With {.Width = 64, .Height = 64}
    Public ReadOnly Property TileTxtBlck As New TextBlock With {.Foreground = Brushes.White, .TextWrapping = TextWrapping.Wrap, .Margin = New Thickness(6)}

    Public Sub New()
        Width = 110
        Height = 110
        Background = Brushes.SteelBlue
        Cursor = Input.Cursors.Hand
        Dim panel As New StackPanel With {.VerticalAlignment = VerticalAlignment.Center}
        panel.Children.Add(TileIcon)
        panel.Children.Add(TileTxtBlck)
        Content = panel
    End Sub
End Class

''' <summary>
''' Where each letter's tiles begin on the dashboard, by horizontal offset.
''' </summary>
Public Class QuickJumper
    Public Shared WrapPanelDi As New Dictionary(Of String, Double)
End Class

''' <summary>
''' The box that heads every find panel and holds its results grid as content.
''' </summary>
Public Class SearchBox
    Inherits ContentControl
    Public Shared ReadOnly CaptionTextProperty As DependencyProperty = DependencyProperty.Register("CaptionText", GetType(String), GetType(SearchBox))
    Public Shared ReadOnly SearchFilterProperty As DependencyProperty = DependencyProperty.Register("SearchFilter", GetType(String), GetType(SearchBox))

    Public Property CaptionText As String
        Get
            Return GetValue(CaptionTextProperty)
        End Get
        Set(value As String)
            SetValue(CaptionTextProperty, value)
        End Set
    End Property

    Public Property SearchFilter As String
        Get
            Return GetValue(SearchFilterProperty)
        End Get
        Set(value As String)
            SetValue(SearchFilterProperty, value)
        End Set
    End Property
End Class

''' <summary>
''' Declared as a resource by the forms; it passes values through unchanged.
''' </summary>
Public Class MessageTypeValueConverter
    Implements Data.IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements Data.IValueConverter.Convert
        Return value
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements Data.IValueConverter.ConvertBack
        Return value
    End Function
End Class
