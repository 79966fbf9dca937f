' A WPF user control for entering medicine items. When loaded, it fills its combo boxes from
' MasterDataLayer lookup lists. It checks the entered name and code, then builds a
' MedicineItemsDtl from the form and passes it to SaveMedicine. The host drives it through
' IHMSData: AddNew clears the form, FindData swaps the edit grid for a search grid, and BackView
' swaps them back. ActionMode is the shared state: the Loaded handler and AddNew set it to INSERT,
' LoadData sets it to Update, and SaveData hands it to the data layer.
Imports HMSLibrary
Imports System.Windows
Imports System.Windows.Controls

Public Class MedicinesControl
    Implements IHMSData


    ''' <summary>
    ''' Decides whether validation runs the duplicate-name query and tells SaveMedicine whether to
    ''' insert or update.
    ''' </summary>
    Public Property ActionMode As FormAction Implements IHMSData.ActionMode

    Public Property ID As Integer Implements IHMSData.ID

    ''' <summary>
    ''' Returns False at the first failed check, after showing a message. It also returns False when
    ''' any exception is thrown, because the Catch only logs it and True is never reached.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        DataValidation = False

        Try

            If Trim(ItemNameTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter name!")
                Exit Function
            End If
            ' A code is required only when item numbers are not automatic; when they are, the
            ' Loaded handler makes the code box read-only.
            If AppCommon.loginInfo.isItemNoAuto = False Then
                If Trim(ItemCodeTextBox.Text) = "" Then
                    CommonMessages.ShowValidationMsg("Please enter code!")
                    Exit Function
                End If
            End If
            ' Duplicate names are checked only on insert, using the trimmed name. ExecuteScalar
            ' gives Nothing when no row matches, so only a found, non-null ItemNo blocks the save.
            If ActionMode = FormAction.INSERT Then
                Dim query As String = "SELECT  [ItemNo] FROM dbo.ItemServiceMaster WHERE  (Name = @Name) "
                Dim itemNo As Object
                'Variable to collect the Returned Value

                itemNo = Nothing
                Dim cmd As System.Data.Common.DbCommand = AppCommon.db.GetSqlStringCommand(query)
                AppCommon.db.AddInParameter(cmd, "@Name", DbType.String, ItemNameTextBox.Text.Trim)
                itemNo = AppCommon.db.ExecuteScalar(cmd)
                If itemNo IsNot Nothing Then
                    If IsDBNull(itemNo) = False Then
                        CommonMessages.ShowValidationMsg("Item already exist!")
                        Exit Function
                    End If
                End If

            End If

            DataValidation = True

        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try

    End Function

    ''' <summary>
    ''' The ID argument is not used and no fields are filled; the only effect is switching to Update
    ''' mode.
    ''' </summary>
    Public Sub LoadData(ByVal ID As Integer) Implements IHMSData.LoadData

        ActionMode = FormAction.Update


    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        ' True means SaveMedicine returned. Exceptions from building the item or from the data
        ' layer are not caught here and reach the caller.
        If DataValidation() = False Then Return False
        Dim dl As New HMSDataLayer.MasterDataLayer
        Dim mi As New MedicineItemsDtl()
        mi.ItemCode = ItemCodeTextBox.Text
        mi.Name = ItemNameTextBox.Text
        mi.Description = RemarkTextBox.Text
        mi.IsInventoryItem = True
        mi.UOM = Nothing
        ' An empty selection becomes a null Integer?; otherwise the bound value is cast.
        mi.Category = If(CategoryComboBox.SelectedValue Is Nothing, Nothing, CType(CategoryComboBox.SelectedValue, Integer?))
        mi.SubCategory = If(SubCategoryComboBox.SelectedValue Is Nothing, Nothing, CType(SubCategoryComboBox.SelectedValue, Integer?))
        mi.isItemNoAuto = AppCommon.loginInfo.isItemNoAuto
        ' Val reads only the leading number, so "12abc" gives 12 and an empty box gives 0.
        mi.ROL = Val(ROLTextBox.Text)
        mi.boxNo = BoxNoComboBox.Text.Trim
        mi.composition = CompositionTextBox.Text.Trim
        mi.genericDrug = If(GenericDrugComboBox.SelectedValue Is Nothing, Nothing, CType(GenericDrugComboBox.SelectedValue, Integer?))
        mi.medicineType = If(MedicineTypeComboBox.SelectedValue Is Nothing, Nothing, CType(MedicineTypeComboBox.SelectedValue, Integer?))
        mi.mfg = If(ManufacturerComboBox.SelectedValue Is Nothing, Nothing, CType(ManufacturerComboBox.SelectedValue, Integer?))
        mi.rackNo = RackNoComboBox.Text.Trim
        mi.shelfNo = ShelfNoComboBox.Text.Trim
        mi.strenght = StrengthTextBox.Text.Trim
        dl.SaveMedicine(mi, ActionMode)
        Return True
    End Function

    Private Sub MedicinesControl_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        Dim dl As New HMSDataLayer.MasterDataLayer
        ' The same item-category list backs both the category and the sub-category combo boxes.
        Dim list As List(Of Lookups) = dl.GetLookupList(HMSDataLayer.LookupTypes.ItemCategory)
        CategoryComboBox.ItemsSource = list
        SubCategoryComboBox.ItemsSource = list
        list = dl.GetLookupList(HMSDataLayer.LookupTypes.GenericDrug)
        GenericDrugComboBox.ItemsSource = list

        list = dl.GetLookupList(HMSDataLayer.LookupTypes.MedicineManufacturer)
        ManufacturerComboBox.ItemsSource = list
        list = dl.GetLookupList(HMSDataLayer.LookupTypes.MedicineType)
        MedicineTypeComboBox.ItemsSource = list

        list = dl.GetBoxNos()
        BoxNoComboBox.ItemsSource = list
        list = dl.GetRackNos()
        RackNoComboBox.ItemsSource = list
        list = dl.GetShelfNos()
        ShelfNoComboBox.ItemsSource = list

        ' Loaded runs when the control enters the visual tree, so any mode set before then is
        ' replaced by INSERT.
        ActionMode = FormAction.INSERT
        If AppCommon.loginInfo.isItemNoAuto Then
            ItemCodeTextBox.IsReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Only the code, name, remark, both category selections and ROL are reset. The other combo
    ''' boxes and text boxes keep their previous values.
    ''' </summary>
    Public Sub AddNew() Implements IHMSData.AddNew
        ActionMode = FormAction.INSERT
        ItemCodeTextBox.Text = String.Empty
        ItemNameTextBox.Text = String.Empty
        RemarkTextBox.Text = String.Empty
        CategoryComboBox.SelectedIndex = -1
        SubCategoryComboBox.SelectedIndex = -1
        ROLTextBox.Text = 0
    End Sub

    ''' <summary>
    ''' The full medicine list is fetched again on every call.
    ''' </summary>
    Public Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Windows.Visibility.Visible
        Dim dl As New HMSDataLayer.MasterDataLayer
        SearchDataGrid.ItemsSource = dl.GetMedicineItemList
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub


    Private Sub DeleteButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs)

    End Sub
End Class
