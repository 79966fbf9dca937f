Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Takes user, password and financial year, checks them with MasterDataLayer.ValidateUser, keeps
''' the session in AppCommon and opens the main window.
''' </summary>
Public Class LoginWindow

    Private Sub LoginWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        FinYearComboBox.ItemsSource = New MasterDataLayer().GetFinYearList()
        FinYearComboBox.SelectedIndex = 0
        UserNameTextBox.Focus()
    End Sub

    Private Sub LoginButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles LoginButton.Click
        If Trim(UserNameTextBox.Text) = "" Then
            CommonMessages.ShowValidationMsg("Please enter user name!")
            Exit Sub
        End If
        If FinYearComboBox.SelectedItem Is Nothing Then
            CommonMessages.ShowValidationMsg("Please select financial year!")
            Exit Sub
        End If

        ' Nothing: the user is locked (the data layer has said so).
        Dim info As LoginInfo = New MasterDataLayer().ValidateUser(Trim(UserNameTextBox.Text), UserPasswordBox.Password)
        If info Is Nothing Then Exit Sub
        If info.UserID = 0 Then
            ' A wrong password has had the data layer's message already (the stored password was
            ' read); only an unknown user name needs one here.
            If info.Password = "" Then CommonMessages.ShowValidationMsg("Invalid user name or password!")
            Exit Sub
        End If

        info.UserName = Trim(UserNameTextBox.Text)
        AppCommon.loginInfo = info
        AppCommon.FinYearID = CInt(FinYearComboBox.SelectedValue)
        AppCommon.FinYear = CType(FinYearComboBox.SelectedItem, FinancialYear).Name

        Dim main As New MainWindow
        main.Show()
        Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles CancelButton.Click
        Close()
    End Sub

End Class
