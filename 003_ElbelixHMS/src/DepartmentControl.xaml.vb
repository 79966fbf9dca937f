' Provides the add and edit form for departments. On Loaded, AddNew clears the inputs, switches to
' ADD mode and fills the incharge combo from the employee lookup list. LoadData switches to Update
' mode for a given department ID. SaveData runs DataValidation, which requires a non-blank name
' and, when adding, no DepartmentMaster row with the same name. It then builds a Departments
' object and hands it to SaveDepartments together with the current ActionMode. FindData and
' BackView swap between the editing grid and a search panel, and FindData fills the search grid
' with the department list.
Imports Microsoft.Windows.Controls
Imports Microsoft.Windows.Controls.Primitives
Imports HMSLibrary
Imports HMSDataLayer
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Windows
Imports System.Windows.Controls

Public Class DepartmentControl
    Implements HMSLibrary.IHMSData

    Public Property ID As Integer Implements HMSLibrary.IHMSData.ID

    Public Function DataValidation() As Boolean Implements HMSLibrary.IHMSData.DataValidation
        ' The result starts False, so each early return and any caught exception reject the save,
        ' and only the final line accepts it.
        DataValidation = False

        Try

            If Trim(Me.NameTextBox.Text) = "" Then

                CommonMessages.ShowValidationMsg("Please enter name!")

                Return DataValidation
            End If

            ' Only ADD mode queries for a duplicate. In Update mode the department being edited
            ' would itself match an unchanged name.
            If Me.ActionMode = FormAction.ADD Then
                Dim sql As String = "SELECT  [DeptID] FROM dbo.DepartmentMaster WHERE  ([DeptName] = @DeptName) "
                Dim item As Object = Nothing

                Dim cmd As System.Data.Common.DbCommand = AppCommon.db.GetSqlStringCommand(sql)
                ' The trimmed name is bound as a parameter rather than pasted into the SQL, so a
                ' name such as O'Brien needs no escaping.
                AppCommon.db.AddInParameter(cmd, "@DeptName", DbType.String, Me.NameTextBox.Text.Trim)
                item = AppCommon.db.ExecuteScalar(cmd)
                ' ExecuteScalar gives Nothing when no row matches and DBNull when the first column
                ' is NULL. Only an actual DeptID counts as a duplicate.
                If item IsNot Nothing Then
                    If Not IsDBNull(item) Then
                        CommonMessages.ShowValidationMsg("Department already exist!")
                        Return DataValidation
                    End If
                End If

            End If

            DataValidation = True

        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try

    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements HMSLibrary.IHMSData.LoadData
        ' LoadData switches to Update mode and keeps the department's ID, so the next SaveData
        ' skips the duplicate-name check and updates that department.
        Me.ActionMode = FormAction.Update
        Me.ID = ID
    End Sub

    Public Function SaveData() As Boolean Implements HMSLibrary.IHMSData.SaveData
        If DataValidation() = False Then
            Return False
        End If

        Dim dbLayer As New MasterDataLayer()
        Dim obj As New Departments

        ' The ID comes from the property, which only LoadData sets in this class. SaveDepartments
        ' also receives ActionMode alongside it.
        obj.ID = ID
        obj.Name = Me.NameTextBox.Text
        obj.Charges = 0
        ' With no incharge chosen, SelectedValue is Nothing and CInt(Nothing) gives 0, so the
        ' department is saved with incharge 0.
        obj.Incharge = CInt(Me.InchargeComboBox.SelectedValue)
        obj.Description = (Me.RemarksTextBox.Text)

        If dbLayer.SaveDepartments(obj, Me.ActionMode) Then
            Return True
        Else


        End If

    End Function

    Public Property ActionMode As HMSLibrary.FormAction Implements HMSLibrary.IHMSData.ActionMode

    Private Sub DepartmentControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        AddNew()

    End Sub

    Public Sub AddNew() Implements HMSLibrary.IHMSData.AddNew
        Me.NameTextBox.Text = String.Empty

        ' An index of -1 clears the selection, so a new department starts with no incharge.
        Me.InchargeComboBox.SelectedIndex = -1

        Me.RemarksTextBox.Text = String.Empty
        Me.ActionMode = FormAction.ADD


        Dim dbLayer As New HMSDataLayer.MasterDataLayer

        ' The employee list is fetched again on every AddNew, so employees added since the last
        ' call show up in the combo.
        Dim empList As List(Of Lookups) = dbLayer.GetEmployeesLookList()
        Me.InchargeComboBox.ItemsSource = empList

    End Sub

    Public Sub FindData() Implements HMSLibrary.IHMSData.FindData
        ' Search hides the editing grid and shows the search panel. BackView makes the reverse
        ' swap.
        Me.MainGrid.Visibility = Windows.Visibility.Collapsed
        Me.FindStackPanel.Visibility = Windows.Visibility.Visible


        Dim dbLayer As New HMSDataLayer.MasterDataLayer
        Me.SearchDataGrid.ItemsSource = dbLayer.GetDepartmentsList()
    End Sub

    Public Sub BackView() Implements HMSLibrary.IHMSData.BackView
        Me.MainGrid.Visibility = Windows.Visibility.Visible
        Me.FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs)

    End Sub


End Class
