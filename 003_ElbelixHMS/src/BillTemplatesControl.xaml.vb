' Edits a bill template as a WPF control behind the IHMSData interface. Loading the control starts
' a new record whose item list is bound to TemplateDataGrid, and F1 in an item-name cell fills
' that row from a lookup. SaveData validates the name, then passes the template and the current
' ActionMode to MasterDataLayer. FindData swaps the main grid for a search panel listing saved
' templates, and BackView swaps them back.
Imports HMSLibrary
Imports HMSDataLayer
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Data.Common
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Partial Public Class BillTemplatesControl
    Implements IHMSData
    Public Property ID As Integer Implements IHMSData.ID


    ''' <summary>
    ''' AddNew must run before SaveData or the F1 handler, since both use BillTemp and its
    ''' ItemsList.
    ''' </summary>
    Dim BillTemp As HMSLibrary.BillTemplate

    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        ' Starts False, so an empty name, a duplicate name or any caught and logged exception all
        ' return False.
        Dim blValid As Boolean = False
        Try
            If Trim(NameTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter template name!")
                Exit Function
            End If
            ' The duplicate check runs only for new records, using the trimmed name, so " Lab "
            ' matches an existing "Lab".
            If ActionMode = FormAction.NewRecord Then
                Dim strSql As String
                strSql = "SELECT  [BillTemplateID] FROM dbo.BillTemplates WHERE  ([TemplateName] = @TemplateName) "
                Dim cmd As DbCommand = db.GetSqlStringCommand(strSql)
                db.AddInParameter(cmd, "@TemplateName", DbType.String, NameTextBox.Text.Trim)
                Dim result As Object = Nothing
                result = db.ExecuteScalar(cmd)
                ' A found row with a non-null ID means the name is already taken.
                If result IsNot Nothing Then
                    If Not IsDBNull(result) Then
                        CommonMessages.ShowValidationMsg("Template already exist!")
                        Exit Function
                    End If
                End If

            End If
            blValid = True

        Catch ex As Exception
            LogError(ex)
        End Try
        Return blValid
    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements IHMSData.LoadData
        ' Sets only the mode, and the fields and BillTemp keep their current contents.
        ActionMode = FormAction.ViewData


    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If DataValidation() = False Then
            Return False
        End If
        Dim DL As New MasterDataLayer

        ' The name is stored as typed, without the trim used during validation.
        BillTemp.Name = NameTextBox.Text
        BillTemp.Description = DescriptionTextBox.Text
        BillTemp.CreatedBy = AppCommon.loginInfo.UserID
        If DL.SaveBillTemplate(BillTemp, ActionMode) = True Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Property ActionMode() As HMSLibrary.FormAction Implements IHMSData.ActionMode

    Private Sub BillTemplatesControl_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        ' Each load resets the control to a fresh new record.
        AddNew()
    End Sub

    Sub AddNew() Implements IHMSData.AddNew
        NameTextBox.Text = String.Empty
        BillTemp = New HMSLibrary.BillTemplate
        ActionMode = HMSLibrary.FormAction.NewRecord
        BillTemp.ItemsList = New List(Of BillTemplateItems)
        ' The grid is bound to this same list, so rows edited there are what SaveData sends.
        TemplateDataGrid.ItemsSource = BillTemp.ItemsList

    End Sub

    Sub FindData() Implements IHMSData.FindData
        Me.MainGrid.Visibility = Visibility.Hidden
        Me.FindStackPanel.Visibility = Visibility.Visible

        Dim DL As New MasterDataLayer
        Me.SearchDataGrid.ItemsSource = DL.GetBillTemplate()

    End Sub
    Sub BackView() Implements IHMSData.BackView
        Me.MainGrid.Visibility = Visibility.Visible
        Me.FindStackPanel.Visibility = Visibility.Hidden
    End Sub
    Private Sub DeleteButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs)

    End Sub

    Private Sub ItemNameTextBox_KeyUp(sender As Object, e As System.Windows.Input.KeyEventArgs)
        ' A cancelled lookup or an item with no name leaves the row unchanged. ItemOrder is the
        ' row's index plus one, so the third row gets 3.
        If e.Key = Key.F1 Then
            Dim lkp As New LookupsWindow(LookupsList.ItemsServicesList)
            lkp.ShowDialog()
            Dim selItem As ItemsService = CType(lkp.SelectedObject, ItemsService)
            If lkp.SelectedObject Is Nothing Then
                Return
            End If
            Dim ItemData As BillTemplateItems = CType(CType(sender, TextBox).DataContext, BillTemplateItems)
            If selItem.Name Is Nothing Then
                Return
            End If
            ItemData.ItemName = selItem.Name
            ItemData.ItemID = selItem.ID
            ItemData.ItemOrder = BillTemp.ItemsList.IndexOf(ItemData) + 1
        Else
            ' Any other key clears the cell, so item names can only come from the lookup.
            sender.Text = ""
        End If
    End Sub

End Class
