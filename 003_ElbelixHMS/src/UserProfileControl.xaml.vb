' Edits a user profile, made up of a name and a per-module permission grid, as a WPF control
' behind IHMSData. AddNew, which also runs on Loaded, creates a fresh UserProfile in UPro, fills
' its ModulesList from the data layer and binds the grid to that same list. The row checkboxes and
' select-all buttons therefore change the objects that SaveData later sends. ActionMode is set to
' Saving by AddNew and to Updating by LoadData. It decides whether DataValidation checks for a
' duplicate name and is passed to the save call.
Imports System.Windows.Controls
Imports System.Windows
Imports HMSLibrary

Public Class UserProfileControl
    Implements IHMSData
    Public Property ID As Integer Implements IHMSData.ID
    ''' <summary>
    ''' Holds the profile being edited; AddNew creates it, so it exists only once Loaded has run,
    ''' and its ModulesList is the grid's item source.
    ''' </summary>
    Private UPro As HMSLibrary.UserProfile

    ''' <summary>
    ''' Returns False with a message for an empty name or, in Saving mode, for a name that already
    ''' exists; exceptions are logged and also give False.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim result As Boolean = False
        Try
            If Trim(Me.NameTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter profile name!")
                Exit Function
            End If

            If Me.ActionMode = FormAction.Saving Then
                Dim Sql As String = "SELECT  [ProfileID] FROM dbo.UserProfile WHERE  ([ProfileName] = @ProfileName) "
                Dim Command As System.Data.Common.DbCommand = AppCommon.db.GetSqlStringCommand(Sql)
                AppCommon.db.AddInParameter(Command, "@ProfileName", DbType.String, Me.NameTextBox.Text.Trim)

                Dim ReturnedID As Object = Nothing
                ReturnedID = AppCommon.db.ExecuteScalar(Command)
                ' Nothing or DBNull means no profile with that name was found.
                If ReturnedID IsNot Nothing Then
                    If Not IsDBNull(ReturnedID) Then
                        CommonMessages.ShowValidationMsg("Profile name already exist!")
                        Exit Function
                    End If
                End If

            End If

            result = True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try
        Return result
    End Function

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData
        Me.ActionMode = FormAction.Updating
    End Sub

    ''' <summary>
    ''' Copies the trimmed name onto UPro and returns the data layer's success flag; permissions
    ''' need no copying because the grid edits UPro's module objects directly.
    ''' </summary>
    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If DataValidation() = False Then
            Return False
        End If
        Dim dl As New HMSDataLayer.MasterDataLayer


        Me.UPro.Name = Me.NameTextBox.Text.Trim
        If dl.SaveUserProfile(Me.UPro, Me.ActionMode) Then
            Return True
        Else
            Return False

        End If

    End Function

    Public Property ActionMode As FormAction Implements IHMSData.ActionMode
    ''' <summary>
    ''' Running AddNew on load makes UPro and its module list exist before any button handler reads
    ''' UPro.ModulesList.
    ''' </summary>
    Private Sub UserProfileControl_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        Me.AddNew()
    End Sub

    Public Sub AddNew() Implements IHMSData.AddNew
        Me.NameTextBox.Text = String.Empty
        Me.UPro = New HMSLibrary.UserProfile
        Me.ActionMode = FormAction.Saving
        Dim dl As New HMSDataLayer.MasterDataLayer
        ' Stores the list returned by GetModuleList(0) on the new profile before binding, so grid
        ' edits land on UPro itself.
        UPro.ModulesList = dl.GetModuleList(0)
        Me.UserProfileDataGrid.ItemsSource = Me.UPro.ModulesList
    End Sub

    Private Sub SelectAllButton_Click(sender As Object, e As RoutedEventArgs)
        Me.SetPermissionValue(True)
    End Sub

    Private Sub UnselectAllButton_Click(sender As Object, e As RoutedEventArgs)

        Me.SetPermissionValue(False)

    End Sub

    ''' <summary>
    ''' Sets all five permission flags on every module to the same value; the select and unselect
    ''' buttons differ only in the value passed.
    ''' </summary>
    Private Sub SetPermissionValue(ByVal value As Boolean)
        For Each Permission As HMSLibrary.ModulePermissions In UPro.ModulesList
            Permission.Add = value
            Permission.Delete = value
            Permission.Edit = value
            Permission.Print = value
            Permission.View = value
        Next
    End Sub

    Private Sub SelectRowCheckBox_Click(sender As Object, e As RoutedEventArgs)

        ' sender is typed Object, so DataContext is resolved at run time; a row whose data context
        ' is not a ModulePermissions is left unchanged.
        Dim Permission As HMSLibrary.ModulePermissions = TryCast(sender.DataContext, HMSLibrary.ModulePermissions)
        If Permission IsNot Nothing Then
            ' GetValueOrDefault treats an indeterminate (null) state as unchecked, which clears
            ' all five flags.
            If CType(sender, CheckBox).IsChecked.GetValueOrDefault Then
                Permission.Add = True
                Permission.Delete = True
                Permission.Edit = True
                Permission.Print = True
                Permission.View = True
            Else
                Permission.Add = False
                Permission.Delete = False
                Permission.Edit = False
                Permission.Print = False
                Permission.View = False

            End If
        End If
        
    End Sub

    ''' <summary>
    ''' Hides the edit grid and shows the search panel with the profiles from the data layer;
    ''' BackView restores the edit grid.
    ''' </summary>
    Public Sub FindData() Implements IHMSData.FindData
        Me.MainGrid.Visibility = Windows.Visibility.Collapsed
        Me.FindStackPanel.Visibility = Windows.Visibility.Visible


        Dim dl As New HMSDataLayer.MasterDataLayer

        'get data for finding
        Me.SearchDataGrid.ItemsSource = dl.GetUserProfile()
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        Me.MainGrid.Visibility = Windows.Visibility.Visible
        Me.FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As RoutedEventArgs)
    End Sub
End Class
