Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' A patient bill; with FormType Purchase or PurchaseOrder, a purchase invoice or order: the same
''' screen with a vendor in place of the patient and inventory items, without bill category,
''' template, advance and payment. SidePanel is the toolbar: Add, Save, Find (double-click a row to
''' open it), Back, Print (the bill-cum-receipt) and Cancel.
''' </summary>
Public Class BillingWindow

    ''' <summary>
    ''' Billing, Purchase or PurchaseOrder; set before the window is shown.
    ''' </summary>
    Public Property FormType As FormsList = FormsList.Billing
    ''' <summary>
    ''' The bill (or purchase) on screen; 0 until it is saved or opened.
    ''' </summary>
    Public Property ID As Integer
    Public Property ActionMode As FormAction

    Private bill As Billing
    Private purchase As Purchase
    ''' <summary>
    ''' The patient's advance that this bill may use; it applies up to the bill's total.
    ''' </summary>
    Private advance As Double

    Private ReadOnly Property IsPurchase As Boolean
        Get
            Return FormType = FormsList.Purchase OrElse FormType = FormsList.PurchaseOrder
        End Get
    End Property

    Private ReadOnly Property PType As PurchaseEnum
        Get
            Return If(FormType = FormsList.PurchaseOrder, PurchaseEnum.PurchaseOrder, PurchaseEnum.PurchaseInvoice)
        End Get
    End Property

    Private Function Items() As ObservableCollection(Of BillItems)
        Return If(IsPurchase, purchase.PIPOItems, bill.billItems)
    End Function

    Private Function Charges() As ObservableCollection(Of BillDiscountTax)
        Return If(IsPurchase, purchase.PIPODisTax, bill.billDisTax)
    End Function

    Private Sub BillingWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        Try
            Dim master As New MasterDataLayer
            Dim columns As String()
            If IsPurchase Then
                Title = If(FormType = FormsList.PurchaseOrder, HMSFormName.PurchaseOrder, HMSFormName.Purchase)
                PartyTextBlock.Text = "Vendor"
                PartyComboBox.ItemsSource = master.GetVendorList()
                ItemComboBox.ItemsSource = master.GetItemList()
                CategoryPanel.Visibility = Visibility.Collapsed
                TemplatePanel.Visibility = Visibility.Collapsed
                AdvanceTextBlock.Visibility = Visibility.Collapsed
                AdvanceTextBox.Visibility = Visibility.Collapsed
                PaymentGroupBox.Visibility = Visibility.Collapsed
                If FormType = FormsList.PurchaseOrder Then InvoiceNoPanel.Visibility = Visibility.Collapsed
                columns = {"PIPOID", "PIPONo", "PIPODate", "VendorName", "Remarks", "SubTotal", "OtherCharges", "NetAmt"}
            Else
                Title = HMSFormName.Billing
                PartyComboBox.ItemsSource = New PatientDataLayer().GetPatientNameIDList()
                CategoryComboBox.ItemsSource = master.GetLookupList(LookupTypes.BillCategory)
                ItemComboBox.ItemsSource = master.GetItemServiceList()
                TemplateComboBox.ItemsSource = master.GetBillTemplate()
                PayModeComboBox.ItemsSource = master.GetLookupList(LookupTypes.PaymentMode)
                BankComboBox.ItemsSource = master.GetBanksList()
                InvoiceNoPanel.Visibility = Visibility.Collapsed
                columns = {"BillID", "BillDate", "PatientName", "BillCategoryName", "Remarks", "SubTotal", "OtherCharges", "AdvReceived", "NetAmt", "CreatedByName"}
            End If
            ChargeComboBox.ItemsSource = master.GetLookupList(LookupTypes.BillCharges)
            For Each col As String In columns
                SearchDataGrid.Columns.Add(New DataGridTextColumn With {.Header = col, .Binding = New Binding(col)})
            Next
            AddHandler Toolbar.AddButtonClickEvent, AddressOf AddNew
            AddHandler Toolbar.SaveButtonClickEvent, AddressOf Toolbar_Save
            AddHandler Toolbar.FindButtonClickEvent, AddressOf FindData
            AddHandler Toolbar.BackButtonClickEvent, AddressOf BackView
            AddHandler Toolbar.PrintButtonClickEvent, AddressOf Toolbar_Print
            AddHandler Toolbar.CancelButtonClickEvent, AddressOf Close
            AddNew()
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub ShowEntryButtons()
        Dim r = AppCommon.RightsOf(Title)
        Toolbar.AddVisibility = r.Add
        Toolbar.SaveVisibility = If(ActionMode = FormAction.ADD, r.Add, r.Edit)
        Toolbar.FindVisibility = r.View
        Toolbar.PrintVisibility = r.Print AndAlso Not IsPurchase
        Toolbar.BackVisibility = False
    End Sub

    ''' <summary>
    ''' A new, empty bill or purchase dated today.
    ''' </summary>
    Public Sub AddNew()
        ActionMode = FormAction.ADD
        ID = 0
        If IsPurchase Then
            purchase = New Purchase With {.PIPODate = Today}
        Else
            bill = New Billing With {.BillDate = Today, .BillPaymentDetails = New BillPayDetails}
        End If
        ShowRecord()
        If IsPurchase Then Recalculate() Else ShowAdvance()
    End Sub

    ''' <summary>
    ''' Puts the bill or purchase on screen and follows its lines, so that a change of quantity or
    ''' rate, or a line added or removed, updates the totals.
    ''' </summary>
    Private Sub ShowRecord()
        If IsPurchase Then
            PartyComboBox.SelectedValue = If(purchase.VendorID = 0, Nothing, CType(purchase.VendorID, Object))
            BillDatePicker.SelectedDate = purchase.PIPODate
            InvoiceNoTextBox.Text = purchase.PIPONo
            RemarksTextBox.Text = purchase.Remarks
            ShowTotals(purchase.SubTotal, purchase.OtherCharges, 0, purchase.NetAmt)
        Else
            PartyComboBox.SelectedValue = If(bill.PatientID = 0, Nothing, CType(bill.PatientID, Object))
            BillDatePicker.SelectedDate = bill.BillDate
            CategoryComboBox.SelectedValue = If(bill.BillCategory = 0, Nothing, CType(bill.BillCategory, Object))
            RemarksTextBox.Text = bill.Remarks
            Dim pay As BillPayDetails = bill.BillPaymentDetails
            PayModeComboBox.SelectedValue = If(pay.PayMode = 0, Nothing, CType(pay.PayMode, Object))
            ChequeNoTextBox.Text = pay.Cheque_CC_No
            ChequeDatePicker.SelectedDate = pay.ChequeDate
            BankComboBox.SelectedValue = pay.BankID
            PayAmountTextBox.Text = Format(bill.NetAmt, "0.00")
            ShowTotals(bill.SubTotal, bill.OtherCharges, bill.AdvReceived, bill.NetAmt)
        End If
        ItemsDataGrid.ItemsSource = Items()
        ChargesDataGrid.ItemsSource = Charges()
        AddHandler Items().CollectionChanged, AddressOf Lines_CollectionChanged
        AddHandler Charges().CollectionChanged, AddressOf Lines_CollectionChanged
        For Each itm As BillItems In Items()
            AddHandler itm.PropertyChanged, AddressOf Item_PropertyChanged
        Next
        ShowEntryButtons()
    End Sub

    Private Sub Lines_CollectionChanged(ByVal sender As Object, ByVal e As NotifyCollectionChangedEventArgs)
        If e.NewItems IsNot Nothing Then
            For Each itm As Object In e.NewItems
                If TypeOf itm Is BillItems Then AddHandler CType(itm, BillItems).PropertyChanged, AddressOf Item_PropertyChanged
            Next
        End If
        Recalculate()
    End Sub

    ''' <summary>
    ''' A line's amount is its quantity times its rate; setting it raises this event once more,
    ''' which then finds them equal and updates the totals.
    ''' </summary>
    Private Sub Item_PropertyChanged(ByVal sender As Object, ByVal e As ComponentModel.PropertyChangedEventArgs)
        Dim itm As BillItems = CType(sender, BillItems)
        If itm.Amount <> itm.Qty * itm.Rate Then
            itm.Amount = itm.Qty * itm.Rate
            Exit Sub
        End If
        Recalculate()
    End Sub

    ''' <summary>
    ''' Sub-total = sum of the lines; each bill charge is its rate (per cent) of the sub-total;
    ''' other charges = sum of the charges; advance received = the advance, at most sub-total + other
    ''' charges; net = sub-total + other charges - advance received. The payment amount follows the
    ''' net amount.
    ''' </summary>
    Private Sub Recalculate()
        Dim subTotal As Double = Items().Sum(Function(i) i.Amount)
        For Each chg As BillDiscountTax In Charges()
            chg.Amount = Math.Round(subTotal * chg.Rate / 100, 2)
        Next
        ChargesDataGrid.Items.Refresh()
        Dim other As Double = Charges().Sum(Function(c) c.Amount)
        If IsPurchase Then
            purchase.SubTotal = subTotal
            purchase.OtherCharges = other
            purchase.NetAmt = subTotal + other
            ShowTotals(subTotal, other, 0, purchase.NetAmt)
        Else
            bill.SubTotal = subTotal
            bill.OtherCharges = other
            bill.AdvReceived = Math.Min(advance, subTotal + other)
            bill.NetAmt = subTotal + other - bill.AdvReceived
            PayAmountTextBox.Text = Format(bill.NetAmt, "0.00")
            ShowTotals(subTotal, other, bill.AdvReceived, bill.NetAmt)
        End If
    End Sub

    Private Sub ShowTotals(ByVal subTotal As Double, ByVal other As Double, ByVal advance As Double, ByVal net As Double)
        SubTotalTextBox.Text = Format(subTotal, "0.00")
        OtherChargesTextBox.Text = Format(other, "0.00")
        AdvanceTextBox.Text = Format(advance, "0.00")
        NetAmtTextBox.Text = Format(net, "0.00")
        AmountInWordsTextBlock.Text = New CommonFunctions().num_to_word(net.ToString())
    End Sub

    ''' <summary>
    ''' The advance the patient has paid and no bill has used yet (new bills only).
    ''' </summary>
    Private Sub ShowAdvance()
        advance = If(PartyComboBox.SelectedValue Is Nothing, 0, New BillingDataLayer().GetPatientAdvAmt(CInt(PartyComboBox.SelectedValue)))
        Recalculate()
    End Sub

    Private Sub PartyComboBox_SelectionChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs) Handles PartyComboBox.SelectionChanged
        Try
            If Not IsPurchase AndAlso bill IsNot Nothing AndAlso ActionMode = FormAction.ADD Then ShowAdvance()
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub AddItem(ByVal itm As ItemsService)
        Items().Add(New BillItems With {.ItemID = itm.ID, .ItemName = itm.Name, .UOMID = itm.UOM, .UOMName = itm.UOMName,
                                        .Rate = itm.Rate, .Amount = itm.Rate})
    End Sub

    Private Sub ItemComboBox_SelectionChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs) Handles ItemComboBox.SelectionChanged
        If ItemComboBox.SelectedItem Is Nothing Then Exit Sub
        AddItem(CType(ItemComboBox.SelectedItem, ItemsService))
        ItemComboBox.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' F1 in the items grid picks an item from the look-up list and adds it as a line.
    ''' </summary>
    Private Sub ItemsDataGrid_PreviewKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ItemsDataGrid.PreviewKeyDown
        If e.Key <> Key.F1 Then Exit Sub
        e.Handled = True
        Dim lkp As New LookupsWindow(If(IsPurchase, LookupsList.InventoryItemsList, LookupsList.ItemsServicesList))
        lkp.ShowDialog()
        If lkp.SelectedObject Is Nothing Then Exit Sub
        AddItem(CType(lkp.SelectedObject, ItemsService))
    End Sub

    Private Sub TemplateComboBox_SelectionChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs) Handles TemplateComboBox.SelectionChanged
        If TemplateComboBox.SelectedValue Is Nothing Then Exit Sub
        Try
            For Each itm As ItemsService In New MasterDataLayer().GetTemplateItemsList(CInt(TemplateComboBox.SelectedValue))
                AddItem(itm)
            Next
        Catch ex As Exception
            LogError(ex)
        End Try
        TemplateComboBox.SelectedIndex = -1
    End Sub

    Private Sub ChargeComboBox_SelectionChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs) Handles ChargeComboBox.SelectionChanged
        If ChargeComboBox.SelectedItem Is Nothing Then Exit Sub
        Dim chg As Lookups = CType(ChargeComboBox.SelectedItem, Lookups)
        Charges().Add(New BillDiscountTax With {.TaxDiscID = chg.ID, .TaxDiscName = chg.Name, .Rate = chg.Rate})
        ChargeComboBox.SelectedIndex = -1
    End Sub

    Public Function DataValidation() As Boolean
        If PartyComboBox.SelectedValue Is Nothing Then
            CommonMessages.ShowValidationMsg(If(IsPurchase, "Please select vendor!", "Please select patient!"))
            Return False
        End If
        If BillDatePicker.SelectedDate Is Nothing Then
            CommonMessages.ShowValidationMsg("Please select date!")
            Return False
        End If
        If Items().Count = 0 Then
            CommonMessages.ShowValidationMsg("Please add items!")
            Return False
        End If
        If Not IsPurchase AndAlso PayModeComboBox.SelectedValue Is Nothing Then
            CommonMessages.ShowValidationMsg("Please select payment mode!")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds or updates the bill (BillingDataLayer.PatientBill) or the purchase
    ''' (PurchaseDataLayer.SavePOPI); once added, the next save updates it.
    ''' </summary>
    Public Function SaveData() As Boolean
        If DataValidation() = False Then Return False
        Try
            If IsPurchase Then
                purchase.VendorID = CInt(PartyComboBox.SelectedValue)
                purchase.PIPODate = BillDatePicker.SelectedDate.Value
                purchase.PIPONo = InvoiceNoTextBox.Text
                purchase.Remarks = RemarksTextBox.Text
                purchase.CreatedBy = AppCommon.loginInfo.UserID
                ID = New PurchaseDataLayer().SavePOPI(purchase, ActionMode, PType)
            Else
                bill.PatientID = CInt(PartyComboBox.SelectedValue)
                bill.BillDate = BillDatePicker.SelectedDate.Value
                bill.BillCategory = If(CategoryComboBox.SelectedValue Is Nothing, 0, CInt(CategoryComboBox.SelectedValue))
                bill.Remarks = RemarksTextBox.Text
                bill.CreatedBy = AppCommon.loginInfo.UserID
                With bill.BillPaymentDetails
                    .PayMode = CInt(PayModeComboBox.SelectedValue)
                    .Cheque_CC_No = ChequeNoTextBox.Text
                    .ChequeDate = ChequeDatePicker.SelectedDate
                    .BankID = If(BankComboBox.SelectedValue Is Nothing, 0, CInt(BankComboBox.SelectedValue))
                    .Amount = Val(PayAmountTextBox.Text)
                End With
                ID = New BillingDataLayer().PatientBill(bill, ActionMode)
            End If
            If ID = 0 Then Return False
            ActionMode = FormAction.EDIT
            ShowEntryButtons()
            Return True
        Catch ex As Exception
            LogError(ex)
            Return False
        End Try
    End Function

    Private Sub Toolbar_Save()
        SaveData()
    End Sub

    ''' <summary>
    ''' Lists the saved bills (GetPatientBill), or the saved invoices or orders (GetSavePOPI).
    ''' </summary>
    Public Sub FindData()
        Try
            If IsPurchase Then
                SearchDataGrid.ItemsSource = New PurchaseDataLayer().GetSavePOPI(PType)
            Else
                SearchDataGrid.ItemsSource = New BillingDataLayer().GetPatientBill()
            End If
        Catch ex As Exception
            LogError(ex)
            Exit Sub
        End Try
        MainGrid.Visibility = Visibility.Hidden
        FindStackPanel.Visibility = Visibility.Visible
        Toolbar.AddVisibility = False
        Toolbar.SaveVisibility = False
        Toolbar.FindVisibility = False
        Toolbar.PrintVisibility = False
        Toolbar.BackVisibility = True
    End Sub

    Public Sub BackView()
        MainGrid.Visibility = Visibility.Visible
        FindStackPanel.Visibility = Visibility.Hidden
        ShowEntryButtons()
    End Sub

    ''' <summary>
    ''' Opens the row double-clicked in the find list for editing. A bill is read again by its ID
    ''' (GetPatientBillByID), which carries no advance: that comes from the list row. A purchase is
    ''' the list row itself; the data layer reads no purchase lines back.
    ''' </summary>
    Private Sub SearchDataGrid_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseButtonEventArgs) Handles SearchDataGrid.MouseDoubleClick
        If SearchDataGrid.SelectedItem Is Nothing Then Exit Sub
        Try
            If IsPurchase Then
                purchase = CType(SearchDataGrid.SelectedItem, Purchase)
                ID = purchase.PIPOID
            Else
                Dim listed As Billing = CType(SearchDataGrid.SelectedItem, Billing)
                Dim found As Billing = New BillingDataLayer().GetPatientBillByID(listed.BillID)
                If found Is Nothing Then Exit Sub
                found.AdvReceived = listed.AdvReceived
                advance = listed.AdvReceived
                If found.BillPaymentDetails Is Nothing Then found.BillPaymentDetails = New BillPayDetails
                bill = found
                ID = bill.BillID
            End If
            ActionMode = FormAction.EDIT
            ShowRecord()
            BackView()
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The bill-cum-receipt of the bill on screen.
    ''' </summary>
    Private Sub Toolbar_Print()
        Dim viewer As New ReportViewerWindow
        viewer.ReportType = ReportsList.BillCumReceipt
        viewer.ID = ID
        viewer.Owner = Me
        viewer.ShowDialog()
    End Sub

End Class
