' Maintains ward records from a WPF user control. AddNew runs on Loaded: it clears the inputs and
' reloads the department list. LoadData switches to edit mode for a given ID. SaveData validates
' the inputs, then passes a Wards object and the current ActionMode to MasterDataLayer.SaveWards.
' FindData and BackView swap between the entry grid and a search grid of wards, and a reports enum
' follows.
Imports HMSLibrary
Imports HMSDataLayer
Imports System.ComponentModel
Imports System.Windows.Markup
Imports Microsoft.Windows.Controls
Imports System.Data
Imports System.Data.Common

Public Class WardsControl
    Implements IHMSData
    Public Property ID As Integer Implements IHMSData.ID
    ''' <summary>
    ''' Returns True only when every check passes. A failed check shows a message and exits via Exit
    ''' Try with isValid still False, and a logged exception gives the same False.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim isValid As Boolean = False
        Dim sqlS As String
        Dim wardID
        Try
            If Trim(WardNoTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter ward no!")
                Exit Try
            End If
            If DepartmentComboBox.SelectedValue Is Nothing Then
                CommonMessages.ShowValidationMsg("Please select department!")
                Exit Try
            End If
            ' The duplicate lookup runs only in ADD mode, so an edit that keeps its own ward
            ' number is not rejected.
            If ActionMode = FormAction.ADD Then
                sqlS = "SELECT  [WardID] " & _
                "FROM dbo.WardMaster " & _
                "WHERE  ([WardNo] = @WardNo) and DeptID = @DeptID"
                Dim cmd As DbCommand = db.GetSqlStringCommand(sqlS)
                db.AddInParameter(cmd, "@WardNo", DbType.String, WardNoTextBox.Text.Trim)
                db.AddInParameter(cmd, "@DeptID", DbType.Int32, DepartmentComboBox.SelectedValue)
                wardID = Nothing
                wardID = db.ExecuteScalar(cmd)
                ' ExecuteScalar yields Nothing when no row matches and DBNull for a null column,
                ' so only an actual WardID counts as a duplicate.
                If wardID IsNot Nothing Then
                    If Not IsDBNull(wardID) Then
                        CommonMessages.ShowValidationMsg("Ward already exist!")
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

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData
        ActionMode = FormAction.EDIT
        Me.ID = ID
    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        Dim dl As New MasterDataLayer
        Dim wd As Wards
        If DataValidation() = False Then
            ' Nothing converts to False for a Boolean return, so callers see False on failed
            ' validation or a failed save.
            Return Nothing
        End If
        wd = New Wards
        ' Stays at the Integer default 0 unless LoadData assigned it.
        wd.ID = ID
        wd.WardNo = WardNoTextBox.Text.Trim
        wd.DeptID = DepartmentComboBox.SelectedValue
        wd.Description = RemarksTextBox.Text
        If dl.SaveWards(wd, ActionMode) Then
            Return True
        Else
            Return Nothing
        End If
    End Function

    Public Property ActionMode As FormAction Implements IHMSData.ActionMode

    Private Sub WardsControl_Loaded(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        AddNew()
    End Sub

    Public Sub AddNew() Implements IHMSData.AddNew
        ActionMode = FormAction.ADD
        WardNoTextBox.Text = String.Empty
        ' Index -1 clears the selection, so validation fails until a department is picked.
        DepartmentComboBox.SelectedIndex = -1

        RemarksTextBox.Text = String.Empty
        Dim dl As New MasterDataLayer
        ' The list is requeried on each AddNew call, including every Loaded event.
        DepartmentComboBox.ItemsSource = dl.GetDepartmentsList

    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        Dim dl As New MasterDataLayer
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Windows.Visibility.Visible
        SearchDataGrid.ItemsSource = dl.GetWardsList
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)

    End Sub
End Class
''' <summary>
''' None is value 0, the default for an unassigned ReportsList variable.
''' </summary>
Public Enum ReportsList
    None
    AdvPayReceipt
    BillCumReceipt
    SalesSummary
    InwordStockSummary
    PurchaseSummary
    ExpenseSummary
    MonthlyShopStock
    MonthlySalesChart
    DailyJournals
    PaymentDues
    RegisterPatient
    RegisterBill
    RegisterEmp
    RegisterItems
    RegisterDoctors
    RegisterServices
    RegisterVendors
    RegisterComplaints
    PrescriptionReport
End Enum
