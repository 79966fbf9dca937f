Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Lists the items of one look-up list; OK (or a double click) puts the chosen item in
''' SelectedObject, which stays Nothing when nothing is chosen.
''' </summary>
Public Class LookupsWindow

    Private ReadOnly _list As LookupsList

    Public Property SelectedObject As Object

    Public Sub New(ByVal list As LookupsList)
        InitializeComponent()
        _list = list
    End Sub

    Private Sub LookupsWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        Select Case _list
            Case LookupsList.ItemsServicesList
                ItemsDataGrid.ItemsSource = New MasterDataLayer().GetItemServiceList()
            Case LookupsList.InventoryItemsList
                ItemsDataGrid.ItemsSource = New MasterDataLayer().GetItemList()
        End Select
    End Sub

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles OKButton.Click
        SelectedObject = ItemsDataGrid.SelectedItem
        Close()
    End Sub

    Private Sub ItemsDataGrid_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseButtonEventArgs) Handles ItemsDataGrid.MouseDoubleClick
        If ItemsDataGrid.SelectedItem Is Nothing Then Return
        SelectedObject = ItemsDataGrid.SelectedItem
        Close()
    End Sub

End Class
