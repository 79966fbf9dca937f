''' <summary>
''' The splash window: loads the skin, runs the trial/licence check and opens the login.
''' </summary>
Public Class StartWindow

    Private Sub StartWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        ProductTextBlock.Text = My.Application.Info.ProductName
        LoadSkin()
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

End Class
