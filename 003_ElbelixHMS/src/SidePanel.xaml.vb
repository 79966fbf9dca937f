' Wraps a panel of action buttons so a hosting window can react to clicks and choose which buttons
' show, without reaching the buttons directly. Each Click handler re-raises a parameterless public
' event, dropping sender and event args. Write-only Boolean properties show or collapse the Save,
' Find, Print, Add and Back buttons; Cancel has none.
Imports System.Windows.Controls

Public Class SidePanel
    Inherits UserControl

    ''' <summary>
    ''' Subscribers get no sender, so a handler attached to several panels cannot tell from the
    ''' event alone which panel was clicked.
    ''' </summary>
    Public Event CancelButtonClickEvent()
    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles CancelButton.Click
        RaiseEvent CancelButtonClickEvent()
    End Sub

    Public Event FindButtonClickEvent()
    Private Sub FindButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles FindButton.Click
        RaiseEvent FindButtonClickEvent()
    End Sub
    Public Event PrintButtonClickEvent()
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles PrintButton.Click
        RaiseEvent PrintButtonClickEvent()
    End Sub
    Public Event SaveButtonClickEvent()
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles SaveButton.Click
        RaiseEvent SaveButtonClickEvent()
    End Sub
    ''' <summary>
    ''' False maps to Collapsed rather than Hidden, so the button gives up its layout space. With no
    ''' getter, callers must track what they set.
    ''' </summary>
    WriteOnly Property SaveVisibility() As Boolean
        Set(ByVal value As Boolean)
            SaveButton.Visibility = If(value, System.Windows.Visibility.Visible, System.Windows.Visibility.Collapsed)
        End Set
    End Property
    WriteOnly Property FindVisibility() As Boolean
        Set(ByVal value As Boolean)
            FindButton.Visibility = If(value, System.Windows.Visibility.Visible, System.Windows.Visibility.Collapsed)
        End Set
    End Property
    WriteOnly Property PrintVisibility() As Boolean
        Set(ByVal value As Boolean)
            PrintButton.Visibility = If(value, System.Windows.Visibility.Visible, System.Windows.Visibility.Collapsed)
        End Set
    End Property
    WriteOnly Property AddVisibility() As Boolean
        Set(ByVal value As Boolean)
            AddButton.Visibility = If(value, System.Windows.Visibility.Visible, System.Windows.Visibility.Collapsed)
        End Set
    End Property
    WriteOnly Property BackVisibility() As Boolean
        Set(ByVal value As Boolean)
            BackButton.Visibility = If(value, System.Windows.Visibility.Visible, System.Windows.Visibility.Collapsed)
        End Set
    End Property
    ''' <summary>
    ''' Add and Back use the same forwarding pattern: each Click handler raises its own
    ''' argument-free event.
    ''' </summary>
    Public Event AddButtonClickEvent()
    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles AddButton.Click
        RaiseEvent AddButtonClickEvent()
    End Sub
    Public Event BackButtonClickEvent()
    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles BackButton.Click
        RaiseEvent BackButtonClickEvent()
    End Sub
End Class
