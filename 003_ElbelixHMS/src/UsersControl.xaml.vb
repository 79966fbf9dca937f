Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media.Animation
Imports Microsoft.Windows.Controls
Imports System.Linq
Imports HMSDataLayer
Imports HMSLibrary
Imports System.Windows.Controls.DataVisualization.Charting


Public Class UsersControl
    Implements IHMSData

    Public Property ID As Integer Implements IHMSData.ID

    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim isValid As Boolean = False
        Try
            If Trim(NameTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter name!")
                Exit Try
            ElseIf PasswordTextBox.Password.Trim = "" Then
                CommonMessages.ShowValidationMsg("Please enter password!")
                Exit Try
            End If
            If ActionMode = FormAction.ADD Then
                Dim SQL As String = "SELECT  [UserId] FROM dbo.SecurityMaster WHERE  ([UserName] = @UserName) "
                Dim cmd = db.GetSqlStringCommand(SQL)
                db.AddInParameter(cmd, "@UserName", DbType.String, NameTextBox.Text.Trim)
                Dim no = Nothing
                no = db.ExecuteScalar(cmd)
                If no IsNot Nothing Then
                    If Not IsDBNull(no) Then
                        CommonMessages.ShowValidationMsg("User already exist!")
                        Exit Try
                    End If
                End If
            End If
            isValid = True
        Catch ex As Exception
            LogError(ex)
        End Try
        Return isValid
    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements IHMSData.LoadData
        Me.ActionMode = FormAction.EDIT
    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If DataValidation() = False Then
            Return False
        End If
        Dim MasterDataLayer As New MasterDataLayer
        Dim User_Obj As New Users()
        User_Obj.Name = NameTextBox.Text
        Dim hms_Security_Obj As New HMS_Security

        User_Obj.Password = hms_Security_Obj.setEncrypt(PasswordTextBox.Password)
        User_Obj.ProfileID = UserProfileComboBox.SelectedValue
        User_Obj.IsSuperUser = IsSuperUserCheckBox.IsChecked
        If MasterDataLayer.SaveUsers(User_Obj, ActionMode) = False Then
        Else
            Return True
        End If
    End Function

    Public Property ActionMode As FormAction Implements IHMSData.ActionMode

    Private Sub UsersControl_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        AddNew()
        Dim MasterDataLayer As New MasterDataLayer
        UserProfileComboBox.ItemsSource = MasterDataLayer.GetUserProfile()
    End Sub

    Public Sub AddNew() Implements IHMSData.AddNew
        Me.ActionMode = FormAction.ADD
        NameTextBox.Text = String.Empty
        PasswordTextBox.Password = String.Empty
        UserProfileComboBox.SelectedIndex = -1
        IsSuperUserCheckBox.IsChecked = False
    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Visibility.Visible

        Dim MasterDataLayer As New MasterDataLayer
        SearchDataGrid.ItemsSource = MasterDataLayer.GetUsersList()
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs)

    End Sub

End Class
