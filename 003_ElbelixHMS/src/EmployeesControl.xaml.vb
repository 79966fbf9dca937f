' A WPF user control for entering employee records, which a host drives through the IHMSData
' contract. On load it switches to add-new mode and fills the employee type combo from lookups,
' and AddNew clears the fields again. SaveData first runs DataValidation, which requires a first
' name and employee number and, when adding, rejects a number already in EmpMaster. It then copies
' the fields into an Employees object and passes it, with ActionMode, to MasterDataLayer. FindData
' and BackView switch between the edit grid and a search panel listing employees.
Imports System.Data.Common
Imports HMSLibrary
Imports HMSDataLayer
Public Class EmployeesControl
    Implements IHMSData
    Public Property ID As Integer Implements IHMSData.ID
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        ' Starts False, so an early Exit Try or a caught exception leaves the result False, and
        ' only reaching the end of the Try sets True.
        DataValidation = False
        Try
            If Trim(FirstNameTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter name!")
                Exit Try
            ElseIf Trim(EmpNoTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter license no!")
                Exit Try
            End If
            ' The duplicate check runs only when adding, so editing a record whose number already
            ' exists still passes.
            If Me.ActionMode = FormAction.AddNew Then
                Dim sqlstring As String = "SELECT  [EmpID] FROM dbo.EmpMaster WHERE  ([EmpNo] = @EmpNo) "
                Dim Obj As Object = Nothing
                Dim cmd As DbCommand = db.GetSqlStringCommand(sqlstring)
                db.AddInParameter(cmd, "@EmpNo", DbType.String, EmpNoTextBox.Text.Trim)
                Obj = db.ExecuteScalar(cmd)
                ' A scalar query returns the first column of the first row, so Nothing or DBNull
                ' means no row has this EmpNo, and any other value blocks the add.
                If Obj IsNot Nothing Then
                    If IsDBNull(Obj) = False Then
                        CommonMessages.ShowValidationMsg("Employee already exist!")
                        Exit Try
                    End If
                End If
            End If
            DataValidation = True
        Catch ex As Exception
            LogError(ex)
        End Try
    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements HMSLibrary.IHMSData.LoadData
        Me.ActionMode = FormAction.EDIT
    End Sub

    Public Function SaveData() As Boolean Implements HMSLibrary.IHMSData.SaveData
        ' Nothing converted to Boolean is False, so a failed validation returns False.
        If DataValidation() = False Then Return Nothing
        Dim objmst As New MasterDataLayer
        Dim employee As New Employees
        employee.FirstName = FirstNameTextBox.Text
        employee.Address = AddressTextBox.Text
        ' Val reads leading digits, so "" or "abc" gives 0 and "32 yrs" gives 32.
        employee.Age = Val(AgeTextBox.Text)
        ' With no selection, SelectedValue is Nothing and CInt gives 0.
        employee.EmpType = CInt(EmpTypeComboBox.SelectedValue)
        ' Any state other than checked, including unset, saves as Female.
        If MaleRadioButton.IsChecked = True Then
            employee.Gender = Genders.Male
        Else
            employee.Gender = Genders.Female
        End If
        employee.LastName = LastNameTextBox.Text
        employee.MobileNo = MobileNoTextBox.Text
        employee.SurName = SurNameTextBox.Text
        employee.TelephoneNo = TelNoTextBox.Text
        employee.EmpNo = EmpNoTextBox.Text
        If objmst.SaveEmployees(employee, Me.ActionMode) = True Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Property ActionMode As FormAction Implements HMSLibrary.IHMSData.ActionMode

    Private Sub EmployeesControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        ' Each load starts in add-new mode.
        Me.ActionMode = FormAction.AddNew
        Dim objmst As New MasterDataLayer
        Dim employeeTypes As List(Of Lookups) = objmst.GetLookupList(LookupTypes.EmployeeType)
        EmpTypeComboBox.ItemsSource = employeeTypes
    End Sub

    Public Sub AddNew() Implements IHMSData.AddNew
        Me.ActionMode = FormAction.AddNew
        FirstNameTextBox.Text = String.Empty
        AddressTextBox.Text = String.Empty
        AgeTextBox.Text = String.Empty
        ' An index of -1 clears the selection.
        EmpTypeComboBox.SelectedIndex = -1
        MaleRadioButton.IsChecked = True
        LastNameTextBox.Text = String.Empty
        MobileNoTextBox.Text = String.Empty
        SurNameTextBox.Text = String.Empty
        TelNoTextBox.Text = String.Empty
        EmpNoTextBox.Text = String.Empty
    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        ' BackView reverses these two visibility changes.
        MainGrid.Visibility = System.Windows.Visibility.Collapsed
        FindStackPanel.Visibility = System.Windows.Visibility.Visible
        Dim objmst As New MasterDataLayer
        ' The list is fetched again on every call.
        SearchDataGrid.ItemsSource = objmst.GetEmployeesList()
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = System.Windows.Visibility.Visible
        FindStackPanel.Visibility = System.Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)

    End Sub
End Class
