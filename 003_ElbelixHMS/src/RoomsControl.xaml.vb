' A WPF user control that edits room records: room number, department, ward, room type and charge
' amounts. It implements IHMSData, so a host can drive it through AddNew, LoadData, FindData,
' BackView and SaveData. When the control loads it calls AddNew, which switches to ADD mode,
' resets the fields and fills the combo lists. SaveData runs DataValidation first, then passes the
' form values and the current ActionMode to MasterDataLayer.SaveRooms. FindData and BackView swap
' between the edit grid and a search grid.
Imports HMSLibrary
Imports HMSDataLayer
Imports Elbelix.HMS.AppCommon
Imports Microsoft.Practices.ServiceLocation
Imports System.Data
Imports System.Data.Common
Partial Public Class RoomsControl
    Implements IHMSData
    Public Property ID As Integer Implements IHMSData.ID
    ''' <summary>
    ''' Returns True only when the room number is not blank and, in ADD mode, no matching room is
    ''' found; any exception is logged and gives False.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim isValid As Boolean = False
        Try
            If Trim(RoomNoTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter room no!")
                ' Exit Try jumps past isValid = True, so the function returns False.
                Exit Try
            End If
            
            ' The duplicate check runs only for new rooms, so in EDIT mode an existing number
            ' passes.
            If ActionMode = FormAction.ADD Then
                Dim SqlStr As String = "SELECT  [RoomID] FROM dbo.RoomMaster WHERE  ([RoomNo] = @RoomNo) "
                ' Department and ward filters are added only when selected, so with neither
                ' selected the room number must be unique across all rooms. Each parameter below
                ' is added under the same test, which keeps the SQL and its parameters in step.
                If DepartmentComboBox.SelectedValue IsNot Nothing Then
                    SqlStr &= " AND DeptID = @DeptID"
                End If
                If WardComboBox.SelectedValue IsNot Nothing Then
                    SqlStr &= " And WardID = @WardID"
                End If

                Dim cmd As DbCommand = db.GetSqlStringCommand(SqlStr)
                db.AddInParameter(cmd, "@RoomNo", DbType.String, RoomNoTextBox.Text.Trim)
                If DepartmentComboBox.SelectedValue IsNot Nothing Then
                    db.AddInParameter(cmd, "@DeptID", DbType.Int32, DepartmentComboBox.SelectedValue)
                End If
                If WardComboBox.SelectedValue IsNot Nothing Then
                    db.AddInParameter(cmd, "@WardID", DbType.Int32, WardComboBox.SelectedValue)
                End If
                Dim dbObj As Object = Nothing
                dbObj = db.ExecuteScalar(cmd)
                ' ExecuteScalar gives the first column of the first row; no row or a DBNull means
                ' no duplicate.
                If dbObj IsNot Nothing Then
                    If Not IsDBNull(dbObj) Then
                        CommonMessages.ShowValidationMsg("Room no already exist!")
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

    ''' <summary>
    ''' Only the mode and ID are set here; the input fields are not filled.
    ''' </summary>
    Public Sub LoadData(ID As Integer) Implements HMSLibrary.IHMSData.LoadData
        ActionMode = FormAction.EDIT
        Me.ID = ID
    End Sub

    Public Property ActionMode As HMSLibrary.FormAction Implements HMSLibrary.IHMSData.ActionMode

    Public Function SaveData() As Boolean Implements HMSLibrary.IHMSData.SaveData
        If Not DataValidation() Then
            Return False
        End If
        Dim DAL As New HMSDataLayer.MasterDataLayer
        Dim Rooms As New HMSLibrary.Rooms
        Rooms.ID = ID
        Rooms.RoomNo = RoomNoTextBox.Text
        ' Val reads the leading numeric text and gives 0 for non-numeric input, so "12abc" becomes
        ' 12.
        Rooms.RoomCost = Val(BedChargesTextBox.Text)
        Rooms.DeptID = DepartmentComboBox.SelectedValue
        Rooms.WardID = WardComboBox.SelectedValue
        Rooms.DrVisit = Val(DrVisitTextBox.Text)
        Rooms.IVCharges = Val(IVChargesTextBox.Text)
        Rooms.NurseCharges = Val(NurseChargesTextBox.Text)
        Rooms.RoomType = RoomTypeComboBox.SelectedValue

        If DAL.SaveRooms(Rooms, ActionMode) Then
            Return True
        Else

        End If
   End Function


    Private Sub RoomsControl_Loaded(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        AddNew()
    End Sub

    Public Sub AddNew() Implements HMSLibrary.IHMSData.AddNew
        ActionMode = FormAction.ADD
        RoomNoTextBox.Text = String.Empty
        ' The integer 0 is converted to the text "0".
        BedChargesTextBox.Text = 0
        DrVisitTextBox.Text = 0
        NurseChargesTextBox.Text = 0
        IVChargesTextBox.Text = 0
        DepartmentComboBox.SelectedIndex = -1
        Dim dal As New MasterDataLayer
        DepartmentComboBox.ItemsSource = dal.GetDepartmentsList
        WardComboBox.ItemsSource = dal.GetWardsList
        RoomTypeComboBox.ItemsSource = dal.GetLookupList(LookupTypes.RoomType)
    End Sub

    Public Sub FindData() Implements HMSLibrary.IHMSData.FindData
        ' Hides the edit grid and shows the search panel; BackView reverses this.
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Windows.Visibility.Visible
        Dim dAL As New MasterDataLayer
        SearchDataGrid.ItemsSource = dAL.GetRoomsList
    End Sub

    Public Sub BackView() Implements HMSLibrary.IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs)

    End Sub
End Class
