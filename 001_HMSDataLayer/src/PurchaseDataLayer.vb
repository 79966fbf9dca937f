' Reads and writes purchase orders and purchase invoices through stored procedures on the shared
' DataCommon.db object. GetSavePOPI and GetPurchaseInvoice map reader rows into Purchase objects.
' SavePOPI writes the header and stores the key returned by the insert into the bill. It then
' passes that ID to SaveItemDetails and, for invoices only, to SaveChargesDetails. In modify mode
' those helpers delete the old detail rows before inserting again, so the header must be saved
' first to fix PIPOID.
Imports System.Collections.ObjectModel
Imports HMSLibrary
Public Class PurchaseDataLayer
    Inherits PurchaseDataProvider
    ''' <summary>
    ''' Only GetPurchaseInvoice assigns this field; it holds the procedure name for that call.
    ''' </summary>
    Dim SQLQuery As String = String.Empty
    ''' <summary>
    ''' The saved invoices (as GetPurchaseInvoice gives them) or the saved purchase orders.
    ''' </summary>
    Public Overrides Function GetSavePOPI(ByVal PType As PurchaseEnum) As List(Of Purchase)
        ' Any PurchaseEnum value other than PurchaseInvoice falls through and reads purchase
        ' orders.
        If PType = PurchaseEnum.PurchaseInvoice Then Return GetPurchaseInvoice()
        Dim POList As New List(Of Purchase)
        Dim rows As IDataReader = DataCommon.db.ExecuteReader(CommandType.StoredProcedure, "Proc_GetPurchaseOrder")
        Do While rows.Read()
            Dim bill As New Purchase
            bill.PIPOID = rows("POID")
            bill.VendorID = rows("VendorID")
            bill.VendorName = rows("Name")
            bill.PIPODate = rows("PODate")
            ' Remarks and GrossAmt go through DataCommon.DBNullCheck before the cast, while the
            ' other columns are assigned as read.
            bill.Remarks = CType(DataCommon.DBNullCheck(rows("Remarks")), String)
            bill.SubTotal = CType(DataCommon.DBNullCheck(rows("GrossAmt")), Double)
            bill.OtherCharges = rows("TaxDisc")
            bill.NetAmt = rows("NetAmt")
            POList.Add(bill)
        Loop
        rows.Close()
        Return POList
    End Function
    Public Overrides Function SavePOPI(ByVal bill As Purchase, ByVal Mode As FormAction, ByVal PType As PurchaseEnum) As Integer
        Try
            ' The first seven slots follow the header procedure's parameter order. ReDim Preserve
            ' later adds an eighth slot: InvoiceNo when adding an invoice, or the existing ID when
            ' modifying either type.
            Dim params(6) As Object
            Dim key As Object
            params(0) = bill.VendorID
            params(1) = bill.PIPODate
            params(2) = bill.Remarks
            params(3) = bill.SubTotal
            params(4) = bill.OtherCharges
            params(5) = bill.NetAmt
            params(6) = bill.CreatedBy
            If Mode = FormAction.ADD Then
                key = Nothing
                If PType = PurchaseEnum.PurchaseInvoice Then
                    ReDim Preserve params(7)
                    params(7) = bill.PIPONo
                    key = DataCommon.db.ExecuteScalar("Proc_InsertPurchaseMaster", params)
                End If
                If PType = PurchaseEnum.PurchaseOrder Then
                    key = DataCommon.db.ExecuteScalar("Proc_InsertPurchaseOrder", params)
                End If
                ' The key stays Nothing if the procedure returns nothing or PType is neither type.
                ' Returning 0 then signals failure before any detail rows are written.
                If key Is Nothing Then
                    Return 0
                Else
                    ' The new key is written back into the bill, because both detail helpers and
                    ' the final return read bill.PIPOID.
                    bill.PIPOID = CType(key, Integer)
                    MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
                End If

            ElseIf Mode = FormAction.Modify Then
                ' When modifying, bill.PIPOID must already hold the saved ID, because it is the
                ' row key passed in slot 7.
                ReDim Preserve params(7)
                params(7) = bill.PIPOID
                If PType = PurchaseEnum.PurchaseInvoice Then DataCommon.db.ExecuteNonQuery("Proc_UpdatePurchaseMaster", params)
                If PType = PurchaseEnum.PurchaseOrder Then DataCommon.db.ExecuteNonQuery("Proc_UpdatePurchaseOrder", params)
                MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
            End If
            SaveItemDetails(bill.PIPOID, Mode, bill.PIPOItems, PType)
            If PType = PurchaseEnum.PurchaseInvoice Then
                SaveChargesDetails(bill.PIPOID, Mode, bill.PIPODisTax)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return bill.PIPOID
    End Function
    ''' <summary>
    ''' Slot 0 keeps the bill ID for every row, and slots 1 to 7 are overwritten for each item.
    ''' </summary>
    Private Sub SaveItemDetails(ByVal BillID As Integer, ByVal FormMode As FormAction, ByVal billItems As ObservableCollection(Of BillItems), ByVal PType As PurchaseEnum)
        Dim params(0) As Object
        Dim sno As Integer
        params(0) = BillID
        If FormMode = FormAction.Modify Then
            ' Modifying deletes all existing detail rows for the bill, so the loop below reinserts
            ' the full list without duplicates.
            If PType = PurchaseEnum.PurchaseInvoice Then DataCommon.db.ExecuteNonQuery("Proc_Delete_PurchaseDetails", params)
            If PType = PurchaseEnum.PurchaseOrder Then DataCommon.db.ExecuteNonQuery("Proc_Delete_PurchaseOrderDtl", params)
        End If
        ReDim Preserve params(7)
        ' Only saved rows increase the serial number, so for items named "A", "", "B" the saved
        ' rows get 1 and 2.
        sno = 1
        For Each itm As BillItems In billItems
            If itm.ItemName.Trim = "" Then Continue For
            params(1) = itm.ItemID
            params(2) = itm.Qty
            params(3) = itm.UOMID
            params(4) = itm.Rate
            params(5) = itm.Amount
            params(6) = itm.Description
            params(7) = sno
            If PType = PurchaseEnum.PurchaseOrder Then DataCommon.db.ExecuteNonQuery("Proc_InsertPurchaseOrderDtl", params)
            If PType = PurchaseEnum.PurchaseInvoice Then
                ' Invoices widen the array to ten slots, with an empty string in slot 7, zero in
                ' slot 8 and the serial moved to slot 9. The array stays ten long for later items.
                ReDim Preserve params(9)
                params(7) = ""
                params(8) = 0
                params(9) = sno
                DataCommon.db.ExecuteNonQuery("Proc_InsertPurchaseDetails", params)
            End If
            sno += 1

        Next
    End Sub
    ''' <summary>
    ''' Follows the same pattern of delete then reinsert as SaveItemDetails, keyed by the bill ID in
    ''' slot 0.
    ''' </summary>
    Private Sub SaveChargesDetails(ByVal BillID As Integer, ByVal FormMode As FormAction, ByVal DisTax As ObservableCollection(Of BillDiscountTax))
        Dim params(0) As Object
        params(0) = BillID
        If FormMode = FormAction.Modify Then
            DataCommon.db.ExecuteNonQuery("Proc_Delete_PurchaseTaxDiscDtl", params)
        End If
        ReDim Preserve params(3)
        For Each itm As BillDiscountTax In DisTax
            ' Rows with a blank tax or discount name are skipped.
            If itm.TaxDiscName.Trim = "" Then Continue For
            params(1) = itm.TaxDiscID
            params(2) = itm.Rate
            params(3) = itm.Amount
            ' If an insert reports zero affected rows, the remaining charges are not saved and no
            ' error is raised.
            If DataCommon.db.ExecuteNonQuery("Proc_InsertPurchaseTaxDiscDtl", params) = 0 Then
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Unlike the purchase order list, this also fills PIPONo from the InvoiceNo column.
    ''' </summary>
    Public Overrides Function GetPurchaseInvoice() As List(Of Purchase)
        Dim BIList As New List(Of Purchase)
        Dim rows As IDataReader = Nothing
        Try
            SQLQuery = "Proc_GetPurchaseMaster"
            Dim bill As Purchase
            rows = DataCommon.db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            Do While rows.Read()
                bill = New Purchase
                bill.PIPOID = rows("InvoiceID")
                bill.PIPONo = rows("InvoiceNo")
                bill.VendorID = rows("VendorID")
                bill.VendorName = rows("Name")
                bill.PIPODate = rows("InvDate")
                bill.Remarks = CType(DataCommon.DBNullCheck(rows("Remarks")), String)
                bill.SubTotal = CType(DataCommon.DBNullCheck(rows("GrossAmt")), Double)
                bill.OtherCharges = rows("TaxDisc")
                bill.NetAmt = rows("NetAmt")
                BIList.Add(bill)
            Loop
            rows.Close()
        Catch ex As Exception
            ' Closes the reader when a read or mapping step fails, then rethrows the exception to
            ' the caller.
            If rows IsNot Nothing Then rows.Close()
            Throw ex
        End Try
        Return BIList
    End Function


End Class
