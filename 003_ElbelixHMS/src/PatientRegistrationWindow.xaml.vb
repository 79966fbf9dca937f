Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' The patient registration screen: the fields bind to the PatientRegistration in DataContext.
''' New starts a blank patient, Find opens one (SearchWindow), Save registers a new patient with
''' its guardians (an opened one has its guardians replaced), Print shows the patient register.
''' </summary>
Public Class PatientRegistrationWindow

    Dim ActionMode As FormAction

    Private Sub PatientRegistrationWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Dim dl As New MasterDataLayer
        PatientTypeComboBox.ItemsSource = dl.GetLookupList(LookupTypes.PatientType)
        AssignedDrComboBox.ItemsSource = dl.GetDoctorsLookList()
        MaritalStatusComboBox.ItemsSource = dl.GetLookupList(LookupTypes.MaritalStatus)
        LanguageComboBox.ItemsSource = dl.GetLookupList(LookupTypes.Language)
        ReligionComboBox.ItemsSource = dl.GetLookupList(LookupTypes.Religion)
        BloodGroupComboBox.ItemsSource = dl.GetLookupList(LookupTypes.BloodGroup)
        DietComboBox.ItemsSource = dl.GetLookupList(LookupTypes.Diet)
        RelationshipComboBox.ItemsSource = dl.GetLookupList(LookupTypes.Relationship)
        GuardianHealthComboBox.ItemsSource = dl.GetLookupList(LookupTypes.HealthStatus)
        NewButton_Click(Nothing, Nothing)
    End Sub

    Private Sub ShowPatient(patient As PatientRegistration, mode As FormAction)
        DataContext = patient
        MaleRadioButton.IsChecked = Not patient.Gender
        ActionMode = mode
    End Sub

    Private Sub NewButton_Click(sender As Object, e As RoutedEventArgs) Handles NewButton.Click
        ShowPatient(New PatientRegistration With {.RegistrationDate = Today}, FormAction.NewRecord)
    End Sub

    Private Sub AddGuardianButton_Click(sender As Object, e As RoutedEventArgs) Handles AddGuardianButton.Click
        If GuardianNameTextBox.Text.Trim = "" Then
            CommonMessages.ShowValidationMsg("Please enter guardian name!")
            Exit Sub
        End If
        CType(DataContext, PatientRegistration).PatientGuardians.Add(New PatientGuardian With {
            .GuardianName = GuardianNameTextBox.Text.Trim, .RelationshipID = If(RelationshipComboBox.SelectedValue, 0),
            .ContactNo = GuardianContactTextBox.Text.Trim, .healthStatus = If(GuardianHealthComboBox.SelectedValue, 0),
            .age = Val(GuardianAgeTextBox.Text), .Complaints = GuardianComplaintsTextBox.Text.Trim, .notes = GuardianNotesTextBox.Text.Trim})
        GuardianNameTextBox.Text = String.Empty
        GuardianContactTextBox.Text = String.Empty
        GuardianAgeTextBox.Text = String.Empty
        GuardianComplaintsTextBox.Text = String.Empty
        GuardianNotesTextBox.Text = String.Empty
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As RoutedEventArgs) Handles SaveButton.Click
        Dim patient As PatientRegistration = CType(DataContext, PatientRegistration)
        If patient.FirstName.Trim = "" Then
            CommonMessages.ShowValidationMsg("Please enter first name!")
            Exit Sub
        End If
        Try
            patient.CreatedBy = AppCommon.loginInfo.UserID
            If New PatientDataLayer().SavePatient(patient, ActionMode) > 0 Then ActionMode = FormAction.Update
        Catch ex As Exception
            AppCommon.LogError(ex)
            CommonMessages.ShowErrorMsg(ex.Message)
        End Try
    End Sub

    Private Sub FindButton_Click(sender As Object, e As RoutedEventArgs) Handles FindButton.Click
        Dim search As New SearchWindow
        search.Owner = Me
        search.ShowDialog()
        If search.SelectedPatient Is Nothing Then Exit Sub
        ShowPatient(New PatientDataLayer().GetPatientByID(CInt(search.SelectedPatient.PatientId)), FormAction.Update)
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As RoutedEventArgs) Handles PrintButton.Click
        Dim RptViewWin As New ReportViewerWindow()
        RptViewWin.ReportType = ReportsList.RegisterPatient
        RptViewWin.ShowDialog()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As RoutedEventArgs) Handles CloseButton.Click
        Close()
    End Sub

End Class
