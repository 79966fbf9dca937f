' Holds one module's title, description and tile image path for binding; setting the title or
' description raises PropertyChanged, while setting tileIconPath raises nothing.
Imports System.ComponentModel

Public Class ModuleInfo
    Implements INotifyPropertyChanged
    Private _ModuleTitle As String = String.Empty
    Private _ModuleDescription As String = String.Empty
    Public Property ModuleTitle() As String
        Get
            Return _ModuleTitle
        End Get

        Set(ByVal value As String)
            _ModuleTitle = value
            NotifyPropertyChanged()
        End Set
    End Property

    Public Property ModuleDescription() As String
        Get
            Return _ModuleDescription
        End Get
        Set(ByVal value As String)
            _ModuleDescription = value
            NotifyPropertyChanged()
        End Set
    End Property
    Public Property tileIconPath As String


    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Always called with no argument, so the event carries a Nothing property name, which WPF
    ''' bindings read as every property having changed.
    ''' </summary>
    Private Sub NotifyPropertyChanged(Optional propertyName As String = Nothing)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
