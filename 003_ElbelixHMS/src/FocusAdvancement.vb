''' <summary>
''' Attached property AdvancesByEnterKey: when True, Enter in the element moves the focus on to the
''' next control, as Tab does.
''' </summary>
Public Class FocusAdvancement

    Public Shared ReadOnly AdvancesByEnterKeyProperty As DependencyProperty =
        DependencyProperty.RegisterAttached("AdvancesByEnterKey", GetType(Boolean), GetType(FocusAdvancement),
                                            New UIPropertyMetadata(False, AddressOf OnAdvancesByEnterKeyChanged))

    Public Shared Function GetAdvancesByEnterKey(ByVal obj As DependencyObject) As Boolean
        Return CBool(obj.GetValue(AdvancesByEnterKeyProperty))
    End Function

    Public Shared Sub SetAdvancesByEnterKey(ByVal obj As DependencyObject, ByVal value As Boolean)
        obj.SetValue(AdvancesByEnterKeyProperty, value)
    End Sub

    Private Shared Sub OnAdvancesByEnterKeyChanged(ByVal d As DependencyObject, ByVal e As DependencyPropertyChangedEventArgs)
        Dim element = TryCast(d, UIElement)
        If element Is Nothing Then Return
        If CBool(e.NewValue) Then
            AddHandler element.KeyDown, AddressOf Element_KeyDown
        Else
            RemoveHandler element.KeyDown, AddressOf Element_KeyDown
        End If
    End Sub

    Private Shared Sub Element_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.Key <> Key.Enter Then Return
        Dim element = TryCast(e.OriginalSource, UIElement)
        If element IsNot Nothing Then
            element.MoveFocus(New TraversalRequest(FocusNavigationDirection.Next))
            e.Handled = True
        End If
    End Sub

End Class
