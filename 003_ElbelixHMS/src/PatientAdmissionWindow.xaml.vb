Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Admits a patient to a department, ward and room with complaints, and takes an advance
''' payment; the advance receipt can be printed once the payment is saved.
''' </summary>
Public Class PatientAdmissionWindow

    Dim payID As Integer
    Dim paidPatientID As Integer

    Private Sub PatientAdmissionWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Dim dl As New MasterDataLayer
        DepartmentComboBox.ItemsSource = dl.GetDepartmentsList()
        WardComboBox.ItemsSource = dl.GetWardsList()
        RoomComboBox.ItemsSource = dl.GetRoomsLookupList()
        PayModeComboBox.ItemsSource = dl.GetLookupList(LookupTypes.PaymentMode)
        BankComboBox.ItemsSource = dl.GetBanksList()
        AdmissionDatePicker.SelectedDate = Today
        PatientControl.LoadData(False)
    End Sub

    Private Sub PatientControl_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
        SaveButton.IsEnabled = True
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As RoutedEventArgs) Handles SaveButton.Click
        Dim patientID As Integer = CInt(PatientControl.SelectedItem.Id)
        If patientID = 0 Then
            CommonMessages.ShowValidationMsg("Please select patient!")
            Exit Sub
        ElseIf RoomComboBox.SelectedValue Is Nothing Then
            CommonMessages.ShowValidationMsg("Please select room!")
            Exit Sub
        End If
        Try
            Dim dl As New PatientDataLayer
            dl.SavePatientAdmission(patientID, New PatientAddmissionInfo With {
                .AdminssionDate = If(AdmissionDatePicker.SelectedDate, Today), .DepartmentID = If(DepartmentComboBox.SelectedValue, 0),
                .WardID = If(WardComboBox.SelectedValue, 0), .RoomID = RoomComboBox.SelectedValue,
                .Complaints = ComplaintsTextBox.Text.Trim, .Remarks = RemarksTextBox.Text.Trim})
            If Val(AmountTextBox.Text) > 0 Then
                payID = dl.SavePaymentDetails(patientID, AppCommon.loginInfo.UserID, FormAction.NewRecord, New BillPayDetails With {
                    .PayMode = If(PayModeComboBox.SelectedValue, 0), .BankID = If(BankComboBox.SelectedValue, 0),
                    .Cheque_CC_No = ChequeNoTextBox.Text.Trim, .ChequeDate = ChequeDatePicker.SelectedDate, .Amount = Val(AmountTextBox.Text)})
                paidPatientID = patientID
                PrintButton.IsEnabled = True
            End If
            ' Saved once: a second admission needs the patient picked again.
            SaveButton.IsEnabled = False
            CommonMessages.ShowGeneralMsg("Patient admitted!", "HMS")
        Catch ex As Exception
            AppCommon.LogError(ex)
            CommonMessages.ShowErrorMsg(ex.Message)
        End Try
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As RoutedEventArgs) Handles PrintButton.Click
        Dim RptViewWin As New ReportViewerWindow()
        RptViewWin.ReportType = ReportsList.AdvPayReceipt
        RptViewWin.ID = payID
        RptViewWin.PatientID = paidPatientID
        RptViewWin.ShowDialog()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As RoutedEventArgs) Handles CloseButton.Click
        Close()
    End Sub

End Class
