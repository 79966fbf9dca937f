' Saves and loads patient bills through stored procedures on the shared DataCommon.db database.
' PatientBill writes the bill header first, because the item, charge and payment rows it then
' saves all need the bill ID that the insert returns or the edit supplies. In edit mode, item and
' charge rows are replaced: the bill's existing rows are deleted and the current ones inserted.
' GetPatientBillByID rebuilds one bill from four procedure calls run one after another, closing
' each reader before opening the next. GetPatientBill reads the bill list, and GetPatientAdvAmt
' reads a patient's advance amount.
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Data
Imports HMSLibrary

Public Class BillingDataLayer
    Inherits BillingDataProvider


    ''' <summary>
    ''' Holds the text of the most recent procedure call built by the read methods; every call
    ''' overwrites it, so it carries nothing from one call to the next.
    ''' </summary>
    Dim SQLQuery As String = String.Empty

    ''' <summary>
    ''' Returns the bill's ID after saving, or 0 when the insert procedure returns no key, in which
    ''' case no item, charge or payment rows are written. A message box is shown only after the
    ''' header write has completed, and any database error is rethrown to the caller.
    ''' </summary>
    Public Overrides Function PatientBill(ByVal bill As HMSLibrary.Billing,
                                          ByVal Mode As FormAction) As Integer

        ' The Enterprise Library assigns these values to the procedure's parameters by position,
        ' so this order must match the parameter order of both Proc_Insert_Bill and
        ' update_tbl_MyBill (which takes the bill's ID as a twelfth value).
        Dim ParamArr(10) As Object
        Dim key As Object

        Try

            ParamArr(0) = bill.BillDate
            ParamArr(1) = bill.PatientID
            ParamArr(2) = bill.Remarks
            ParamArr(3) = bill.SubTotal
            ParamArr(4) = bill.OtherCharges
            ParamArr(5) = bill.NetAmt
            ParamArr(6) = bill.CreatedBy
            ParamArr(7) = bill.BillCategory
            ParamArr(8) = bill.AdvReceived
            ParamArr(9) = bill.IsDischargedBill
            ParamArr(10) = bill.DischargeDate

            If Mode = HMSLibrary.FormAction.ADD Then

                key = DataCommon.db.ExecuteScalar("Proc_Insert_Bill", ParamArr)

                If key Is Nothing Then
                    Return 0
                Else
                    ' The scalar result is the new bill's key; storing it on the bill lets the
                    ' detail saves below and the final return use it.
                    bill.BillID = key
                    MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")

                End If

            ElseIf Mode = HMSLibrary.FormAction.EDIT Then
                ReDim Preserve ParamArr(11)
                ParamArr(11) = bill.BillID
                DataCommon.db.ExecuteNonQuery("update_tbl_MyBill", ParamArr)
                MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
            End If

            ' Details are saved only after the header so they can reference its BillID; an
            ' exception from any of these calls propagates out with the header already written.
            SaveItemDetails(bill.BillID, Mode,
                            bill.billItems)

            SaveChargesDetails(bill.BillID, Mode, bill.billDisTax)

            SavePaymentDetails(bill.PatientID, bill.BillID,
                               Mode, bill.BillPaymentDetails)

        Catch ex As Exception
            Throw ex
        End Try

        Return bill.BillID

    End Function

    ''' <summary>
    ''' In Edit mode the bill's existing item rows are deleted and the current ones inserted again.
    ''' </summary>
    Private Sub SaveItemDetails(ByVal BillID As Integer,
                                ByVal FormMode As HMSLibrary.FormAction,
                                ByVal billItems As System.Collections.ObjectModel.ObservableCollection(Of HMSLibrary.BillItems))


        ' Element 0 stays BillID for both the delete and every insert, because ReDim Preserve
        ' below widens this same array and keeps its contents.
        Dim ParamArr(0) As Object
        ParamArr(0) = BillID
        If FormMode = HMSLibrary.FormAction.EDIT Then
            DataCommon.db.ExecuteNonQuery("Proc_Delete_BillItemsDetails", ParamArr)
        End If

        ReDim Preserve ParamArr(8)
        ' This is the line number sent with each row, and it counts only items actually saved: for
        ' item names "Bed", "  ", "Drug" the saved rows get 1 and 2.
        Dim i As Integer = 1
        Dim objBillItems As BillItems
        For Each objBillItems In billItems

            ' Items with a blank name are not stored and take no line number.
            If objBillItems.ItemName.Trim() = "" Then
                Continue For
            End If

            ParamArr(1) = objBillItems.ItemID
            ParamArr(2) = objBillItems.Qty
            ParamArr(3) = objBillItems.UOMID
            ParamArr(4) = objBillItems.Rate
            ParamArr(5) = objBillItems.Amount
            ParamArr(6) = objBillItems.Description
            ParamArr(7) = ""
            ParamArr(8) = i
            ' The same array is reused for every row, with slots 1 to 8 overwritten; an insert
            ' reporting zero affected rows ends the method and leaves the remaining items unsaved.
            If DataCommon.db.ExecuteNonQuery("Proc_Insert_BillItemsDetails", ParamArr) = 0 Then
                Exit Sub
            End If

            i = i + 1

        Next

    End Sub

    ''' <summary>
    ''' Follows the same replace-on-edit pattern as SaveItemDetails, but charge rows carry no line
    ''' number and are skipped when TaxDiscName is blank.
    ''' </summary>
    Private Sub SaveChargesDetails(ByVal BillID As Integer,
                                    ByVal FormMode As HMSLibrary.FormAction,
                                ByVal DisTax As System.Collections.ObjectModel.ObservableCollection(Of HMSLibrary.BillDiscountTax))


        Dim ParamArr(0) As Object
        ParamArr(0) = BillID
        If FormMode = HMSLibrary.FormAction.EDIT Then
            DataCommon.db.ExecuteNonQuery("Proc_Delete_BillChargesDetails", ParamArr)
        End If

        ReDim Preserve ParamArr(3)
        Dim objBilldisTax As BillDiscountTax
        For Each objBilldisTax In DisTax

            If objBilldisTax.TaxDiscName.Trim() = "" Then
                Continue For
            End If

            ParamArr(1) = objBilldisTax.TaxDiscID
            ParamArr(2) = objBilldisTax.Rate
            ParamArr(3) = objBilldisTax.Amount


            ' Stops at the first insert that affects no rows, so later charges are not written.
            If DataCommon.db.ExecuteNonQuery("Proc_Insert_BillChargesDetails", ParamArr) = 0 Then
                Exit Sub
            End If

        Next
    End Sub
    ''' <summary>
    ''' In add mode, returns the key from the payment insert, or 0 when none comes back; PatientBill
    ''' does not use this value.
    ''' </summary>
    Public Overrides Function SavePaymentDetails(ByVal PatientId As Long,
                                                 ByVal BillID As Integer?,
                                                 ByVal FormMode As HMSLibrary.FormAction,
                                                 ByVal BillPaymentDetails As BillPayDetails) As Integer

        Dim ParamArr(6) As Object
        ParamArr(0) = BillID
        ParamArr(1) = BillPaymentDetails.PayMode
        ParamArr(2) = BillPaymentDetails.Cheque_CC_No
        ParamArr(3) = BillPaymentDetails.ChequeDate
        ' A BankID of 0 is sent as a database NULL instead of the number 0.
        If BillPaymentDetails.BankID = 0 Then
            ParamArr(4) = DBNull.Value
        Else
            ParamArr(4) = BillPaymentDetails.BankID
        End If

        ParamArr(5) = BillPaymentDetails.Amount
        ParamArr(6) = PatientId


        If FormMode = HMSLibrary.FormAction.ADD Then
            Dim key As Object = DataCommon.db.ExecuteScalar("Proc_Insert_BillPaymentDetails", ParamArr)
            If key Is Nothing Then
                Return 0
            Else
                Return key
            End If
        ElseIf FormMode = HMSLibrary.FormAction.EDIT Then

        End If
    End Function
    ''' <summary>
    ''' Builds one Billing per row returned by the list procedure, so an empty result gives an empty
    ''' list. Nullable columns go through DBNullCheck, and the category column fills
    ''' BillCategoryName here rather than BillCategory as the single-bill read does.
    ''' </summary>
    Public Overrides Function GetPatientBill() As System.Collections.Generic.List(Of HMSLibrary.Billing)

        Dim BillList As List(Of Billing) = New List(Of Billing)

        Dim dr As IDataReader


        Try

            SQLQuery = "Exec Proc_GetPatientBill"

            dr = DataCommon.db.ExecuteReader(CommandType.Text, SQLQuery)

            While dr.Read()

                Dim objBill As New Billing()

                objBill.BillID = dr("BillID")
                objBill.BillDate = dr("BillDate")
                objBill.BillCategoryName = DataCommon.DBNullCheck(dr("BillCategory"))
                objBill.PatientID = dr("PatientID")
                objBill.PatientName = dr("PatientName")
                objBill.Remarks = DataCommon.DBNullCheck(dr("Remarks"))
                ' The GrAmt column fills the model's SubTotal, the same mapping GetPatientBillByID
                ' uses.
                objBill.SubTotal = dr("GrAmt")
                objBill.OtherCharges = dr("OtherCharges")
                objBill.NetAmt = dr("NetAmt")
                objBill.AdvReceived = DataCommon.DBNullCheck(dr("AdvAmt"))
                objBill.CreatedByName = dr("UserName")
                objBill.CreatedDateTime = dr("CreatedDateTime")
                BillList.Add(objBill)

            End While

            dr.Close()

        Catch ex As Exception
            Throw ex
        End Try
        Return BillList

    End Function


    ''' <summary>
    ''' Rebuilds a full bill by running the header, payment, item and charge procedures in that
    ''' order, each with the ID appended to the command text. Only one reader is open at a time, and
    ''' the catch closes the current one before rethrowing.
    ''' </summary>
    Public Overrides Function GetPatientBillByID(ByVal BillID As Integer) As HMSLibrary.Billing

        Dim BillDetails As Billing = Nothing
        Dim dr As IDataReader


        Try

            SQLQuery = "Exec Proc_GetPatientBillByID " & BillID

            dr = DataCommon.db.ExecuteReader(CommandType.Text, SQLQuery)

            If dr.Read Then

                BillDetails = New Billing()

                BillDetails.BillID = dr("BillID")
                BillDetails.BillDate = dr("BillDate")
                BillDetails.BillCategory = DataCommon.DBNullCheck(dr("BillCategory"))
                BillDetails.PatientID = dr("PatientID")
                BillDetails.Remarks = DataCommon.DBNullCheck(dr("Remarks"))
                BillDetails.SubTotal = dr("GrAmt")
                BillDetails.OtherCharges = dr("OtherCharges")
                BillDetails.NetAmt = dr("NetAmt")
                BillDetails.IsDischargedBill = DataCommon.DBNullCheck(dr("IsDischargedBill"))
                BillDetails.DischargeDate = DataCommon.DBNullCheck(dr("DischargeDate"))

            End If
            dr.Close()

            Dim ObjItem As BillItems
            Dim objTaxDesc As BillDiscountTax

            SQLQuery = "Exec Proc_GetPatientBillByIDPayDetails " & BillID
            dr = DataCommon.db.ExecuteReader(CommandType.Text, SQLQuery)
            ' Only the first payment row is read into the bill's single BillPayDetails.
            If dr.Read Then
                BillDetails.BillPaymentDetails = New BillPayDetails
                BillDetails.BillPaymentDetails.BankID = DataCommon.DBNullCheck(dr("BankID"))
                BillDetails.BillPaymentDetails.PayMode = dr("PayMode")
                BillDetails.BillPaymentDetails.ChequeDate = DataCommon.DBNullCheck(dr("ChequeDate"))
                BillDetails.BillPaymentDetails.Cheque_CC_No = DataCommon.DBNullCheck(dr("Cheque_CC_No"))
                BillDetails.BillPaymentDetails.Amount = dr("Amount")
            End If
            dr.Close()


            SQLQuery = "Exec Proc_GetPatientBillByIDItemDetails " & BillID
            dr = DataCommon.db.ExecuteReader(CommandType.Text, SQLQuery)
            ' Each item row is appended to the bill's item collection in the order the procedure
            ' returns it.
            While dr.Read

                ObjItem = New BillItems()
                ObjItem.ItemName = dr("ItemSrv")
                ObjItem.ItemID = dr("ItemID")
                ObjItem.Qty = dr("Qty")
                ObjItem.Rate = dr("Rate")
                ObjItem.UOMID = dr("Unit")
                ObjItem.UOMName = dr("UnitName")
                ObjItem.Amount = dr("TotalAmt")
                ObjItem.Description = dr("ItemDesc")
                BillDetails.billItems.Add(ObjItem)

            End While
            dr.Close()

            SQLQuery = "Exec Proc_GetPatientBillByIDChargesDetails " & BillID
            dr = DataCommon.db.ExecuteReader(CommandType.Text, SQLQuery)
            ' The Charges column supplies the TaxDiscID that SaveChargesDetails stores.
            While dr.Read
                objTaxDesc = New BillDiscountTax()
                objTaxDesc.TaxDiscID = dr("Charges")
                objTaxDesc.TaxDiscName = dr("Name")

                objTaxDesc.Rate = dr("Rate")
                objTaxDesc.Amount = dr("TotalAmt")

                BillDetails.billDisTax.Add(objTaxDesc)
            End While
            dr.Close()

        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close()
            Throw ex
        End Try
        Return BillDetails

    End Function

    ''' <summary>
    ''' Returns 0 when the procedure yields no value or NULL; otherwise it returns the result
    ''' converted to Double.
    ''' </summary>
    Public Overrides Function GetPatientAdvAmt(ByVal PatientId As Long) As Double

        Dim SQLQuery As String

        ' The procedure name comes first in the text batch, which SQL Server runs without an EXEC
        ' keyword; this local variable hides the class's SQLQuery field.
        SQLQuery = "Proc_GetPatientAdvAmt " & PatientId
        Dim ValueObj As Object

        ValueObj = DataCommon.db.ExecuteScalar(CommandType.Text, SQLQuery)
        If ValueObj Is Nothing Or IsDBNull(ValueObj) Then
            Return 0
        Else
            Return ValueObj
        End If

    End Function

End Class
