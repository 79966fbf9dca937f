' Stand-in for WpfCheckListBox's CheckedListBox: a ListBox (exposed as ListBox) whose items,
' CheckedListBoxItem, each show as a check box with their Text, checked as IsChecked says.

Public Class CheckedListBoxItem
    Public Property Text As String
    Public Property Value As String
    Public Property IsChecked As Boolean

    Public Sub New(text As String, value As String, isChecked As Boolean)
        Me.Text = text
        Me.Value = value
        Me.IsChecked = isChecked
    End Sub
End Class

Public Class CheckedListBox
    Inherits UserControl

    Public ReadOnly Property ListBox As New Controls.ListBox

    Public Sub New()
        Dim check As New FrameworkElementFactory(GetType(CheckBox))
        check.SetBinding(CheckBox.ContentProperty, New Binding("Text"))
        check.SetBinding(CheckBox.IsCheckedProperty, New Binding("IsChecked"))
        ListBox.ItemTemplate = New DataTemplate With {.VisualTree = check}
        Content = ListBox
    End Sub
End Class
