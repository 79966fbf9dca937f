Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Finds a registered patient: the list narrows as a name or mobile number is typed; Open (or a
''' double click) puts the chosen patient in SelectedPatient, which stays Nothing otherwise.
''' </summary>
Public Class SearchWindow

    Public Property SelectedPatient As PatientRegistration
    Dim patients As List(Of PatientRegistration)

    Private Sub SearchWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        patients = New PatientDataLayer().GetPatientList()
        PatientsDataGrid.ItemsSource = patients
        SearchTextBox.Focus()
    End Sub

    Private Sub SearchTextBox_TextChanged(sender As Object, e As TextChangedEventArgs) Handles SearchTextBox.TextChanged
        If patients Is Nothing Then Exit Sub
        Dim text As String = SearchTextBox.Text.Trim.ToLower
        PatientsDataGrid.ItemsSource = (From p In patients
                                        Where (p.FirstName & " " & p.LastName & " " & p.SurName).ToLower.Contains(text) OrElse p.MobileNo.Contains(text)
                                        Select p).ToList()
    End Sub

    Private Sub OKButton_Click(sender As Object, e As RoutedEventArgs) Handles OKButton.Click
        SelectedPatient = PatientsDataGrid.SelectedItem
        Close()
    End Sub

    Private Sub PatientsDataGrid_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs) Handles PatientsDataGrid.MouseDoubleClick
        If PatientsDataGrid.SelectedItem Is Nothing Then Exit Sub
        OKButton_Click(Nothing, Nothing)
    End Sub

End Class
