Imports HMSLibrary

''' <summary>
''' Shows the program and its licence, and registers a licence key: a key from
''' Licence.getLicenceKey marks the program registered, here and in the registry key that
''' AppCommon.RegisterMe reads (values led and lto).
''' </summary>
Public Class AboutUsWindow

    Private Sub AboutUsWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        Title = HMSFormName.aboutUs
        ProductTextBlock.Text = My.Application.Info.ProductName
        VersionTextBlock.Text = "Version " & My.Application.Info.Version.ToString()
        CompanyTextBlock.Text = My.Application.Info.CompanyName
        ShowLicence()
    End Sub

    Private Sub ShowLicence()
        If AppCommon.IsRegsiter Then
            LicenseTextBlock.Text = "Licensed to " & AppCommon.LicenseTo
            RegisterPanel.Visibility = Visibility.Collapsed
        Else
            LicenseTextBlock.Text = "Trial version"
        End If
    End Sub

    Private Sub RegisterButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles RegisterButton.Click
        If Trim(LicenseeTextBox.Text) = "" Then
            CommonMessages.ShowValidationMsg("Please enter the licensee's name!")
            Exit Sub
        End If
        If Not Licence.getLicenceKey().Contains(Trim(LicenceKeyTextBox.Text).ToUpper()) Then
            CommonMessages.ShowValidationMsg("Invalid licence key!")
            Exit Sub
        End If
        AppCommon.IsRegsiter = True
        AppCommon.LicenseTo = Trim(LicenseeTextBox.Text)
        Using key = My.Computer.Registry.CurrentUser.CreateSubKey(String.Format("Software\{0}", My.Application.Info.CompanyName))
            key.SetValue("led", True)
            key.SetValue("lto", AppCommon.LicenseTo)
        End Using
        ShowLicence()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles CloseButton.Click
        Close()
    End Sub

End Class
