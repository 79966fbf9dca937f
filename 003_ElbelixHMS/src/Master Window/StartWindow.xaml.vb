Imports HMSLibrary

''' <summary>
''' The splash window: loads the skin, runs the trial/licence check and opens the login.
''' </summary>
Public Class StartWindow

    Private Sub StartWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        ProductTextBlock.Text = My.Application.Info.ProductName
        LoadSkin()
        CreateTrialKey()
        AppCommon.RegisterMe()
        Dim login As New LoginWindow
        login.Show()
        Close()
    End Sub

    ''' <summary>
    ''' The skin named by My.Settings.SkinPath joins the application's resources.
    ''' </summary>
    Private Sub LoadSkin()
        Dim skin As New ResourceDictionary With {.Source = New Uri("/Elbelix.HMS;component/" & My.Settings.SkinPath, UriKind.Relative)}
        Application.Current.Resources.MergedDictionaries.Add(skin)
    End Sub

    ''' <summary>
    ''' On a fresh install the key RegisterMe reads does not exist yet: it is made with a run-day
    ''' count of zero and no last access date, so the trial count starts at zero.
    ''' </summary>
    Private Sub CreateTrialKey()
        Dim keyPath As String = String.Format("Software\{0}", My.Application.Info.CompanyName)
        Using key = My.Computer.Registry.CurrentUser.OpenSubKey(keyPath)
            If key IsNot Nothing Then Return
        End Using
        Using key = My.Computer.Registry.CurrentUser.CreateSubKey(keyPath)
            key.SetValue("RD", New HMS_Security().setEncrypt("0"))
            key.SetValue("LAD", "")
        End Using
    End Sub

End Class
