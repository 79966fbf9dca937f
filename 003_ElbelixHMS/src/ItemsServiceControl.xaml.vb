Imports HMSLibrary
Imports HMSDataLayer

Partial Public Class ItemsServiceControl
    Implements IHMSData
    ''' <summary>
    ''' Decides whether DataValidation runs the duplicate-name query and is passed to SaveItem. The
    ''' Loaded handler and AddNew set NewMode, and LoadData sets UpdateMode.
    ''' </summary>
    Public Property ActionMode As FormAction Implements IHMSData.ActionMode
    Public Property ID As Integer Implements IHMSData.ID
    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows one message and leaves
    ''' through Exit Try with result still False. An exception is logged and also yields False.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim result As Boolean = False
        Try
            If (Trim(ItemNameTextBox.Text) = "") Then
                CommonMessages.ShowValidationMsg("Please enter name!")
                Exit Try
            End If
            ' The code is required only when item numbers are not generated automatically,
            ' matching the read-only code box set up in the Loaded handler.
            If Not AppCommon.loginInfo.isItemNoAuto Then
                If (Trim(ItemCodeTextBox.Text) = "") Then
                    CommonMessages.ShowValidationMsg("Please enter code!")
                    Exit Try
                End If
            End If

            If (Trim(UOMComboBox.Text) = "") Then
                CommonMessages.ShowValidationMsg("Please select unit!")
                Exit Try
            End If
            ' Only new items are checked against existing names, using the trimmed name; update
            ' mode skips this query.
            If Me.ActionMode = FormAction.NewMode Then
                Dim sql As String = "SELECT  [ItemNo] FROM dbo.ItemServiceMaster WHERE  (Name = @Name) "
                Dim output As Object = Nothing
                Dim command = AppCommon.db.GetSqlStringCommand(sql)
                AppCommon.db.AddInParameter(command, "@Name", DbType.String, Me.ItemNameTextBox.Text.Trim)
                output = AppCommon.db.ExecuteScalar(command)
                ' ExecuteScalar gives Nothing when no row matches and DBNull when the ItemNo found
                ' is null. Only a real value counts as a duplicate: for example, a row with that
                ' name and ItemNo 5 returns 5 and blocks the save.
                If output IsNot Nothing Then
                    If Not IsDBNull(output) Then
                        CommonMessages.ShowValidationMsg("Item already exist!")
                        Exit Try
                    End If
                End If
            End If
            result = True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try
        Return result
    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements IHMSData.LoadData
        Me.ActionMode = FormAction.UpdateMode
    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        ' Any failed check returns False before the data layer is created, so nothing is written.
        If Me.DataValidation = False Then
            Return False
        End If
        Dim dbLayer As New MasterDataLayer()
        Dim info As New ItemsService()
        info.ItemCode = Me.ItemCodeTextBox.Text
        info.Name = Me.ItemNameTextBox.Text
        info.Description = Me.RemarkTextBox.Text
        info.IsInventoryItem = Me.IsInventoryItemCheckBox.IsChecked
        ' Val reads the leading numeric part of the text, so "12abc" gives 12 and an empty box
        ' gives 0. ROL below is parsed the same way.
        info.Rate = Val(Me.RateTextBox.Text)
        info.UOM = UOMComboBox.SelectedValue
        info.Category = CategoryComboBox.SelectedValue
        info.SubCategory = SubCategoryComboBox.SelectedValue
        info.isItemNoAuto = AppCommon.loginInfo.isItemNoAuto
        info.ROL = Val(ROLTextBox.Text)

        ' The current ActionMode goes with the item, so SaveItem receives both the values and the
        ' mode.
        dbLayer.SaveItem(info, Me.ActionMode)
        Return True
    End Function

    ''' <summary>
    ''' Fills the lookup combos and starts the control in NewMode. When item numbers are automatic,
    ''' the code box is made read-only.
    ''' </summary>
    Private Sub ItemsUserControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        Dim dbLayer As New MasterDataLayer()

        Dim categories As List(Of Lookups) = dbLayer.GetLookupList(HMSDataLayer.LookupTypes.ItemCategory)
        Me.CategoryComboBox.ItemsSource = categories
        ' Both combos are bound to the same category lookup list.
        Me.SubCategoryComboBox.ItemsSource = categories

        Dim uoms As List(Of Lookups) = dbLayer.GetLookupList(HMSDataLayer.LookupTypes.UOM)
        Me.UOMComboBox.ItemsSource = uoms
        ActionMode = FormAction.NewMode
        If AppCommon.loginInfo.isItemNoAuto = True Then
            ItemCodeTextBox.IsReadOnly = True
        End If
    End Sub

    Public Sub AddNew() Implements IHMSData.AddNew
        Me.ActionMode = FormAction.NewMode
        Me.ItemCodeTextBox.Text = String.Empty
        Me.ItemNameTextBox.Text = String.Empty
        Me.RemarkTextBox.Text = String.Empty
        Me.IsInventoryItemCheckBox.IsChecked = False
        ' Rate and ROL reset to "0", which Val in SaveData reads as 0.
        Me.RateTextBox.Text = "0"
        Me.UOMComboBox.SelectedIndex = -1
        Me.CategoryComboBox.SelectedIndex = -1
        Me.SubCategoryComboBox.SelectedIndex = -1
        Me.ROLTextBox.Text = "0"
    End Sub
    Sub FindData() Implements IHMSData.FindData
        ' Hides the edit grid, shows the search panel, and lists every item or service; BackView
        ' switches the panels back.
        Me.MainGrid.Visibility = Windows.Visibility.Collapsed
        Me.FindStackPanel.Visibility = Windows.Visibility.Visible

        Dim dbLayer = New MasterDataLayer
        Me.SearchDataGrid.ItemsSource = dbLayer.GetItemServiceList()
    End Sub

    Sub BackView() Implements IHMSData.BackView
        Me.MainGrid.Visibility = Windows.Visibility.Visible
        Me.FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As RoutedEventArgs)

    End Sub
End Class
