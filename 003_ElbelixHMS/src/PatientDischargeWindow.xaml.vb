Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Lists admitted patients; the chosen one shows its admission, payments and the advance left.
''' Discharge saves the discharge bill (the advance set against it, the rest paid now), which
''' closes the admission.
''' </summary>
Public Class PatientDischargeWindow

    Dim billID As Integer
    Dim advance As Double

    Private Sub PatientDischargeWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        PayModeComboBox.ItemsSource = New MasterDataLayer().GetLookupList(LookupTypes.PaymentMode)
        DischargeDatePicker.SelectedDate = Today
        AdmittedDataGrid.ItemsSource = New PatientDataLayer().GetIPDPatientList()
    End Sub

    Private Sub AdmittedDataGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles AdmittedDataGrid.SelectionChanged
        Dim admitted As AdmissionDisplay = TryCast(AdmittedDataGrid.SelectedItem, AdmissionDisplay)
        DischargeButton.IsEnabled = admitted IsNot Nothing
        If admitted Is Nothing Then Exit Sub
        Dim info As PatientAddmissionInfo = New PatientDataLayer().GetIPDPatientByID(CInt(admitted.PatientId))
        AdmissionTextBlock.Text = String.Format("{0} {1}, admitted {2:d}, room {3}", admitted.FirstName, admitted.LastName, info.AdminssionDate, admitted.Room)
        PayHistoryDataGrid.ItemsSource = info.PayHistory
        advance = New BillingDataLayer().GetPatientAdvAmt(admitted.PatientId)
        AdvanceTextBlock.Text = advance
    End Sub

    Private Sub DischargeButton_Click(sender As Object, e As RoutedEventArgs) Handles DischargeButton.Click
        Dim admitted As AdmissionDisplay = CType(AdmittedDataGrid.SelectedItem, AdmissionDisplay)
        Dim amount As Double = Val(BillAmountTextBox.Text)
        Try
            Dim bill As New Billing With {.BillDate = Today, .PatientID = admitted.PatientId, .Remarks = RemarksTextBox.Text.Trim,
                .SubTotal = amount, .NetAmt = amount, .CreatedBy = AppCommon.loginInfo.UserID, .AdvReceived = Math.Min(advance, amount),
                .IsDischargedBill = True, .DischargeDate = If(DischargeDatePicker.SelectedDate, Today),
                .BillPaymentDetails = New BillPayDetails With {.PayMode = If(PayModeComboBox.SelectedValue, 0), .Amount = Math.Max(amount - advance, 0)}}
            billID = New BillingDataLayer().PatientBill(bill, FormAction.ADD)
            PrintButton.IsEnabled = billID > 0
            AdmittedDataGrid.ItemsSource = New PatientDataLayer().GetIPDPatientList()
        Catch ex As Exception
            AppCommon.LogError(ex)
            CommonMessages.ShowErrorMsg(ex.Message)
        End Try
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As RoutedEventArgs) Handles PrintButton.Click
        Dim RptViewWin As New ReportViewerWindow()
        RptViewWin.ReportType = ReportsList.BillCumReceipt
        RptViewWin.ID = billID
        RptViewWin.ShowDialog()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As RoutedEventArgs) Handles CloseButton.Click
        Close()
    End Sub

End Class
