' Stand-in for the Gat.Controls WPF message box (not served): a view that holds its "ViewModel"
' resource, and a view model whose Show hands on to System.Windows.MessageBox.
Imports System.Windows

Public Enum MessageBoxButton
    OK
End Enum

Public Class MessageBoxView
    Inherits FrameworkElement

    Public Sub New()
        Resources.Add("ViewModel", New MessageBoxViewModel())
    End Sub
End Class

Public Class MessageBoxViewModel
    Public Property Caption As String = String.Empty

    Public Function Show(message As String, button As MessageBoxButton) As MessageBoxResult
        Return MessageBox.Show(message, Caption, CType(button, System.Windows.MessageBoxButton))
    End Function
End Class
