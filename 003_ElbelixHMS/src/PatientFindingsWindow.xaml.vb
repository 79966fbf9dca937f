Imports System.Collections.ObjectModel
Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Picks findings for a visit. findingList holds the picked items; it stays Nothing when the
''' window is closed without a pick.
''' </summary>
Public Class PatientFindingsWindow

    Public Property findingList As List(Of PatientExamFinding)
    Dim picked As New ObservableCollection(Of PatientExamFinding)

    Private Sub PatientFindingsWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        CategoryComboBox.ItemsSource = New MasterDataLayer().GetLookupList(LookupTypes.FindingCategory)
        PickedDataGrid.ItemsSource = picked
    End Sub

    Private Sub CategoryComboBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles CategoryComboBox.SelectionChanged
        If CategoryComboBox.SelectedValue Is Nothing Then Exit Sub
        FindingComboBox.ItemsSource = New MasterDataLayer().GetFindingsCategoryList(CInt(CategoryComboBox.SelectedValue))
    End Sub

    Private Sub AddButton_Click(sender As Object, e As RoutedEventArgs) Handles AddButton.Click
        If FindingComboBox.SelectedValue Is Nothing Then
            CommonMessages.ShowValidationMsg("Please select finding!")
            Exit Sub
        End If
        picked.Add(New PatientExamFinding With {.findCategory = CInt(CategoryComboBox.SelectedValue), .findCategoryName = CategoryComboBox.Text,
                                                .findings = CInt(FindingComboBox.SelectedValue), .findingsName = FindingComboBox.Text})
    End Sub

    Private Sub OKButton_Click(sender As Object, e As RoutedEventArgs) Handles OKButton.Click
        findingList = picked.ToList()
        Close()
    End Sub

End Class
