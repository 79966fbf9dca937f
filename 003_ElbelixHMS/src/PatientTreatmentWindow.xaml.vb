Imports System.Collections.ObjectModel
Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Picks treatment for a visit, medicine by medicine or a whole prescription template.
''' PatientPrescriptionList holds the picked items; it stays Nothing when the window is closed
''' without a pick.
''' </summary>
Public Class PatientTreatmentWindow

    Public Property PatientPrescriptionList As List(Of PatientPrescription)
    Dim picked As New ObservableCollection(Of PatientPrescription)

    Private Sub PatientTreatmentWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Dim dl As New MasterDataLayer
        TemplateComboBox.ItemsSource = dl.GetPrescriptionTemplate()
        MedicineComboBox.ItemsSource = dl.GetMedicineLookupItems()
        FrequencyComboBox.ItemsSource = dl.GetLookupList(LookupTypes.MedicineFrequency)
        PeriodComboBox.ItemsSource = dl.GetLookupList(LookupTypes.Periods)
        PickedDataGrid.ItemsSource = picked
    End Sub

    Private Sub AddTemplateButton_Click(sender As Object, e As RoutedEventArgs) Handles AddTemplateButton.Click
        If TemplateComboBox.SelectedValue Is Nothing Then Exit Sub
        For Each item In New MasterDataLayer().GetPrescriptionTemplateItemsList(CInt(TemplateComboBox.SelectedValue))
            picked.Add(item)
        Next
    End Sub

    Private Sub AddButton_Click(sender As Object, e As RoutedEventArgs) Handles AddButton.Click
        If MedicineComboBox.SelectedValue Is Nothing Then
            CommonMessages.ShowValidationMsg("Please select medicine!")
            Exit Sub
        End If
        picked.Add(New PatientPrescription With {.medicineItemID = CInt(MedicineComboBox.SelectedValue), .medicineItem = MedicineComboBox.Text,
            .dosage = Val(DosageTextBox.Text), .frequency = If(FrequencyComboBox.SelectedValue, 0), .frequencyName = FrequencyComboBox.Text,
            .duaration = Val(DurationTextBox.Text), .periods = PeriodComboBox.Text})
    End Sub

    Private Sub OKButton_Click(sender As Object, e As RoutedEventArgs) Handles OKButton.Click
        PatientPrescriptionList = picked.ToList()
        Close()
    End Sub

End Class
