Imports System.Collections.ObjectModel
Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Picks diagnosis for a visit. DiagnosisList holds the picked items; it stays Nothing when the
''' window is closed without a pick.
''' </summary>
Public Class PatientDiagnosisWindow

    Public Property DiagnosisList As List(Of PatientDiagnosis)
    Dim picked As New ObservableCollection(Of PatientDiagnosis)

    Private Sub PatientDiagnosisWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        DiagnosisTreeView.ItemsSource = New MasterDataLayer().GetDiagnosisList()
        DiagnosisDatePicker.SelectedDate = Today
        PickedDataGrid.ItemsSource = picked
    End Sub

    Private Sub AddButton_Click(sender As Object, e As RoutedEventArgs) Handles AddButton.Click
        Dim item As Diagnosis = TryCast(DiagnosisTreeView.SelectedItem, Diagnosis)
        If item Is Nothing Then
            CommonMessages.ShowValidationMsg("Please select diagnosis!")
            Exit Sub
        End If
        picked.Add(New PatientDiagnosis With {.ID = item.ID, .Name = item.Name,
                                              .diagnosisDateTime = If(DiagnosisDatePicker.SelectedDate, Today),
                                              .status = StatusTextBox.Text.Trim})
    End Sub

    Private Sub OKButton_Click(sender As Object, e As RoutedEventArgs) Handles OKButton.Click
        DiagnosisList = picked.ToList()
        Close()
    End Sub

End Class
