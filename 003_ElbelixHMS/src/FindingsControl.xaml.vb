' Edits one finding record, a name plus a category picked from the FindingCategory lookups,
' through the IHMSData members that a host calls. On load the inputs are cleared, the mode is set
' to Create and the category combo is filled. SaveData runs DataValidation first; in Create mode
' this also queries dbo.Findings for the same trimmed name and category before a Finding goes to
' MasterDataLayer. FindData and BackView swap between the edit grid and a search grid listing all
' findings.
Imports HMSLibrary
Imports HMSDataLayer
Imports System.Windows.Controls.Primitives
Imports System.Windows.Media.Animation
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.ComponentModel

Public Class FindingsControl
    Implements IHMSData

    Public Property ID As Integer Implements IHMSData.ID

    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        ' Assigning the function name sets the value returned when the Try block ends through the
        ' Catch, so any exception while validating, such as a database error, is logged and
        ' treated as failed validation.
        DataValidation = False
        Try

            If Trim(findingTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter name!")
                Return False
            End If

            If Trim(findingCategoryComboBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please select finding category!")
                Return False
            End If


            ' The duplicate query runs only in Create mode, so after LoadData switches to Update
            ' an existing name and category pass.
            If ActionMode = FormAction.Create Then
                Dim sql As String = "SELECT  FindingID FROM dbo.Findings WHERE  ([Finding] = @Finding) AND [FindingCategory] = @FindingCategory"
                Dim cmd As DbCommand = AppCommon.db.GetSqlStringCommand(sql)
                AppCommon.db.AddInParameter(cmd, "@Finding", DbType.String, findingTextBox.Text.Trim())
                AppCommon.db.AddInParameter(cmd, "@FindingCategory", DbType.Int32, findingCategoryComboBox.SelectedValue)
                Dim objID As Object = Nothing
                objID = AppCommon.db.ExecuteScalar(cmd)
                ' ExecuteScalar gives Nothing when no row matches and DBNull when the matched
                ' FindingID is null; only a real ID, e.g. 7 for an existing row with this name and
                ' category, blocks the save.
                If objID IsNot Nothing Then
                    If Not IsDBNull(objID) Then
                        CommonMessages.ShowValidationMsg("Finding already exist!")
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try
    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements IHMSData.LoadData
        ' The ID argument is not read; only the mode changes, which turns off the duplicate check
        ' and makes SaveData pass Update to the data layer.
        ActionMode = FormAction.Update
    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If DataValidation() = False Then Return False
        Dim ds As New MasterDataLayer
        Dim newFinding As New Finding
        newFinding.Name = findingTextBox.Text.Trim
        newFinding.findingCategory = findingCategoryComboBox.SelectedValue
        ' When SaveFinding does not return True, the function ends without a Return, so the
        ' Boolean default False is returned.
        If ds.SaveFinding(newFinding, Me.ActionMode) = True Then
            Return True
        End If
    End Function

    Public Property ActionMode As FormAction Implements IHMSData.ActionMode

    Private Sub FindingsControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles MyBase.Loaded
        AddNew()
        Dim ds As HMSDataLayer.MasterDataLayer = New HMSDataLayer.MasterDataLayer
        Dim list As List(Of Lookups) = ds.GetLookupList(HMSDataLayer.LookupTypes.FindingCategory)
        findingCategoryComboBox.ItemsSource = list
    End Sub

    Public Sub AddNew() Implements IHMSData.AddNew
        findingTextBox.Text = String.Empty
        findingCategoryComboBox.SelectedIndex = -1
        ActionMode = FormAction.Create
    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Visibility.Collapsed
        FindStackPanel.Visibility = Visibility.Visible
        Dim ds As HMSDataLayer.MasterDataLayer = New HMSDataLayer.MasterDataLayer
        SearchDataGrid.ItemsSource = ds.GetFindingsList
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Visibility.Visible
        FindStackPanel.Visibility = Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
    End Sub


End Class
