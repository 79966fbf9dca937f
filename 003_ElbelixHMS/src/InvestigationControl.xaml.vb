' Edits one investigation record, made of a name, a category from the InvestigationCategory
' lookups and a remarks description, through the IHMSData members that a host calls. Loading sets
' Create mode and binds the category combo, and AddNew resets the three inputs and the mode.
' SaveData validates first: name and category are required, and in Create mode dbo.Investigations
' is queried for the same trimmed name and category. FindData shows a search grid of all
' investigations, and BackView returns to the edit grid.
Imports HMSLibrary
Imports HMSDataLayer
Imports System.Windows.Controls.Primitives
Imports System.Windows.Media.Animation
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.ComponentModel

Public Class InvestigationControl
    Implements IHMSData

    Public Property ID As Integer Implements IHMSData.ID

    Private Sub InvestigationControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles MyBase.Loaded
        ' Unlike AddNew, this does not clear the inputs; only the mode and the category source are
        ' set.
        ActionMode = FormAction.Create
        Dim ds As HMSDataLayer.MasterDataLayer = New HMSDataLayer.MasterDataLayer
        Dim list As List(Of Lookups) = ds.GetLookupList(HMSDataLayer.LookupTypes.InvestigationCategory)
        investigationCategoryComboBox.ItemsSource = list
    End Sub

    Public Property ActionMode As FormAction Implements IHMSData.ActionMode

    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        ' Presetting the function's return variable means an exception caught below yields False
        ' after it is logged.
        DataValidation = False

        Try
            If Trim(investigationTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter investigation!")
                Return False
            End If

            ' The category is checked through the combo's displayed Text, so an empty text counts
            ' as no selection, while the query below uses SelectedValue.
            If Trim(investigationCategoryComboBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please select investigation category!")
                Return False
            End If

            If ActionMode = FormAction.Create Then
                Dim sql As String = "SELECT  InvestigationID FROM dbo.Investigations WHERE  ([Investigation] = @Investigation) AND [InvestigationCategory] = @InvestigationCategory"
                Dim cmd As DbCommand = AppCommon.db.GetSqlStringCommand(sql)
                AppCommon.db.AddInParameter(cmd, "@Investigation", DbType.String, investigationTextBox.Text.Trim())
                AppCommon.db.AddInParameter(cmd, "@InvestigationCategory", DbType.Int32, investigationCategoryComboBox.SelectedValue)
                Dim objID As Object = Nothing
                ' Nothing means no matching row and DBNull means a null ID; any other value, e.g.
                ' 12 for an existing row with the same name and category, rejects the entry.
                objID = AppCommon.db.ExecuteScalar(cmd)
                If objID IsNot Nothing Then
                    If Not IsDBNull(objID) Then
                        CommonMessages.ShowValidationMsg("Investigation already exist!")
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try

    End Function

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData
        ' The ID argument is ignored; switching to Update skips the duplicate query in
        ' DataValidation, and the new mode is passed to SaveInvestigation.
        ActionMode = FormAction.Update
    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If DataValidation() = False Then Return False
        Dim ds As New MasterDataLayer
        Dim obj As New Investigation
        obj.Name = investigationTextBox.Text.Trim
        obj.investigationCategory = investigationCategoryComboBox.SelectedValue
        obj.Description = RemarksTextBox.Text.Trim
        ' The result of SaveInvestigation is not checked, so the method reports True once
        ' validation passes.
        ds.SaveInvestigation(obj, ActionMode)
        Return True
    End Function

    Public Sub AddNew() Implements IHMSData.AddNew
        ActionMode = FormAction.Create
        investigationTextBox.Text = String.Empty
        investigationCategoryComboBox.Text = String.Empty
        RemarksTextBox.Text = String.Empty
    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Visibility.Collapsed
        FindStackPanel.Visibility = Visibility.Visible
        Dim ds As HMSDataLayer.MasterDataLayer = New HMSDataLayer.MasterDataLayer
        SearchDataGrid.ItemsSource = ds.GetInvestigationList
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Visibility.Visible
        FindStackPanel.Visibility = Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)

    End Sub

End Class
