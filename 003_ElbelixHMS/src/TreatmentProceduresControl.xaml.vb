' Edits treatment procedures as a WPF control behind the IHMSData contract: a host calls AddNew to
' reset the fields, SaveData to validate and persist, and FindData or BackView to swap between the
' edit grid and a search grid. ActionMode is the shared state. Loaded and AddNew set it to Saving,
' and LoadData sets it to Updating. DataValidation checks for duplicates only while Saving, and
' SaveData passes the mode to the data layer. Category choices come from a lookup list that is
' bound when the control loads.
Imports System.Windows.Controls
Imports System.ComponentModel
Imports System.Windows
Imports HMSLibrary

Public Class TreatmentProceduresControl


    Implements IHMSData
    Public Property ID As Integer Implements IHMSData.ID
    Public Property ActionMode As FormAction Implements IHMSData.ActionMode


    ''' <summary>
    ''' Starts in Saving mode so that a fresh control acts as a new entry, then binds the category
    ''' combo box to the procedure-category lookup; its SelectedValue is what validation and save
    ''' send as the category.
    ''' </summary>
    Private Sub TreatmentProceduresControl_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        Me.ActionMode = FormAction.Saving

        Dim dl As New HMSDataLayer.MasterDataLayer

        Me.procedureCategoryComboBox.ItemsSource = dl.GetLookupList(HMSDataLayer.LookupTypes.ProcedureCategory)

    End Sub

    ''' <summary>
    ''' Returns True only when every check passes; each failing check shows a message and exits with
    ''' the initial False, and an exception is logged and also yields False.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim result As Boolean = False
        Try
            ' Trim makes whitespace-only input count as empty, so "   " fails this check.
            If Trim(Me.procedureDescTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter procedure!")
                Exit Function
            End If

            If Trim(Me.procedureCategoryComboBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please select procedure category!")
                Exit Function
            End If

            ' The duplicate check applies only to new entries, and both description and category
            ' must match, so the same description can still be used under another category.
            If Me.ActionMode = FormAction.Saving Then
                Dim Sql As String = "SELECT  ProcedureID FROM dbo.TreatmentProcedures WHERE  ([ProcedureDesc] = @ProcedureDesc) " & _
                                    " AND [ProcedureCategory] = @ProcedureCategory"
                Dim Command As System.Data.Common.DbCommand = AppCommon.db.GetSqlStringCommand(Sql)
                AppCommon.db.AddInParameter(Command, "@ProcedureDesc", DbType.String, Me.procedureDescTextBox.Text.Trim)
                AppCommon.db.AddInParameter(Command, "@ProcedureCategory", DbType.Int32, Me.procedureCategoryComboBox.SelectedValue)
                Dim ReturnedID As Object = Nothing
                ReturnedID = AppCommon.db.ExecuteScalar(Command)
                ' ExecuteScalar gives Nothing when no row matches, so only a non-null, non-DBNull
                ' ID counts as a duplicate.
                If ReturnedID IsNot Nothing Then
                    If Not IsDBNull(ReturnedID) Then
                        CommonMessages.ShowValidationMsg("Procedure already exist!")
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

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        ' A failed validation returns False before any data-layer call is made.
        If DataValidation() = False Then
            Return False
        End If
        Dim dl As New HMSDataLayer.MasterDataLayer

        Dim treatmentProcedure As New HMSLibrary.TreatmentProcedure
        treatmentProcedure.Name = Me.procedureDescTextBox.Text.Trim
        ' SelectedValue is the value from the lookup list bound on load.
        treatmentProcedure.procedureCategory = Me.procedureCategoryComboBox.SelectedValue
        treatmentProcedure.Description = Me.RemarksTextBox.Text.Trim

        dl.SaveTreatmentProcedures(treatmentProcedure, Me.ActionMode)

        Return True
    End Function

    ''' <summary>
    ''' Returning to Saving mode makes the next save a new entry that is checked for duplicates;
    ''' SelectedIndex -1 clears the category selection.
    ''' </summary>
    Public Sub AddNew() Implements IHMSData.AddNew
        Me.ActionMode = FormAction.Saving
        Me.procedureDescTextBox.Text = String.Empty
        Me.procedureCategoryComboBox.SelectedIndex = -1
        Me.RemarksTextBox.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Hides the edit grid and shows the search panel filled with the procedure list; BackView
    ''' undoes this visibility swap.
    ''' </summary>
    Public Sub FindData() Implements IHMSData.FindData
        Me.MainGrid.Visibility = Windows.Visibility.Collapsed
        Me.FindStackPanel.Visibility = Windows.Visibility.Visible


        Dim dl As New HMSDataLayer.MasterDataLayer

        'get data for finding
        Me.SearchDataGrid.ItemsSource = dl.GetTreatmentProceduresList()
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        Me.MainGrid.Visibility = Windows.Visibility.Visible
        Me.FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As RoutedEventArgs)
    End Sub
End Class
