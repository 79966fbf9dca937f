' A WPF user control that edits a single complaint name through the IHMSData contract, so a host
' drives it with AddNew, FindData, BackView and SaveData. It starts in new-data mode on load.
' FindData hides the main grid and shows a search panel listing complaints. Double-clicking a row
' copies that record's name and ID into the form, returns to the main view and switches to edit
' mode. SaveData validates first, then passes the ID, the name and the current ActionMode to the
' master data layer. ActionMode also decides whether validation runs its duplicate lookup.
Imports System.Windows.Controls
Imports System.Windows.Markup
Imports HMSLibrary
Imports System.Windows

Partial Public Class ComplaintsControl
    Implements IHMSData

#Region "IHMSData Interface Members"

    Property ID() As Integer Implements IHMSData.ID

    ''' <summary>
    ''' Returns True only when the name is non-blank and, in new-data mode, no matching row is
    ''' found. Any exception is logged and leaves the False set on the first line.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        DataValidation = False
        Try

        ' Trimming first means a name made only of spaces is rejected.
        If Trim(NameTextBox.Text) = "" Then
            CommonMessages.ShowValidationMsg("Please enter name!")
            Exit Function
        End If

        ' Edit mode skips the duplicate lookup, so keeping a record's own name does not fail
        ' validation.
        If Me.ActionMode = FormAction.NewDataMode Then
            Dim sqlstring As String = "SELECT  [DID] FROM dbo.DiseasesMaster WHERE  ([Diseases] = @Diseases) "
            Dim sqlCommand = AppCommon.db.GetSqlStringCommand(sqlstring)
            AppCommon.db.AddInParameter(sqlCommand, "@Diseases", DbType.String, NameTextBox.Text.Trim)

            ' ExecuteScalar gives Nothing when no row matches and DBNull when the first column is
            ' null. Only a real value counts as a duplicate.
            Dim ComplaintID = AppCommon.db.ExecuteScalar(sqlCommand)
            If ComplaintID IsNot Nothing Then
                If Not IsDBNull(ComplaintID) Then
                    CommonMessages.ShowValidationMsg("Complaint already exist!")
                    Exit Function
                End If
                
            End If
        End If
            Return True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try
    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements IHMSData.LoadData
        ActionMode = FormAction.EditMode
    End Sub

    ''' <summary>
    ''' If SaveComplaints returns False, execution falls off the end and the function returns its
    ''' default False.
    ''' </summary>
    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If Me.DataValidation() = False Then
            Return False
        End If
        Dim dataAcesslayer As New HMSDataLayer.MasterDataLayer
        Dim complaintObj As New Complaints
        ' ID holds whatever the last grid double-click assigned.
        complaintObj.ID = ID
        complaintObj.Name = NameTextBox.Text
        If dataAcesslayer.SaveComplaints(complaintObj, ActionMode) = True Then
            Return True
        End If
    End Function

    Public Property ActionMode() As FormAction Implements IHMSData.ActionMode

    ''' <summary>
    ''' Every Loaded event puts the control back into new-data mode.
    ''' </summary>
    Private Sub ComplaintsControl_Loaded(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        ActionMode = FormAction.NewDataMode
    End Sub

    ''' <summary>
    ''' Only the name is cleared here; ID keeps its last value.
    ''' </summary>
    Public Sub AddNew() Implements IHMSData.AddNew
        'New Data mode
        NameTextBox.Text = String.Empty

        ActionMode = FormAction.NewDataMode
    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        'search mode
        MainGrid.Visibility = Visibility.Collapsed
        FindStackPanel.Visibility = Visibility.Visible

        Dim dataAcesslayer As New HMSDataLayer.MasterDataLayer
        Dim complaints = dataAcesslayer.GetComplaintsList
        SearchDataGrid.ItemsSource = complaints
    End Sub
 
    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Visibility.Visible
        FindStackPanel.Visibility = Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)

    End Sub

    Private Sub SearchDataGrid_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Input.MouseButtonEventArgs) Handles SearchDataGrid.MouseDoubleClick
        ' The sender is cast to the toolkit DataGrid. TryCast yields Nothing when no row, or a
        ' non-Complaints item, is selected, and such a double-click then does nothing.
        Dim selectedComp As Complaints = TryCast(CType(sender, Microsoft.Windows.Controls.DataGrid).SelectedItem, Complaints)
        If selectedComp Is Nothing Then
            Exit Sub
        End If

        NameTextBox.Text = selectedComp.Name
        ID = selectedComp.ID
        Me.BackView()

        ' Edit mode makes the next SaveData skip the duplicate check and pass EditMode to the data
        ' layer.
        ActionMode = FormAction.EditMode
    End Sub


#End Region

End Class
