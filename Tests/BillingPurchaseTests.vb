<Collection("Database")>
Public Class BillingPurchaseTests
    Private ReadOnly billing As New BillingDataLayer
    Private ReadOnly purchases As New PurchaseDataLayer

    Private Function NewBill(patientID As Integer, ParamArray itemNames() As String) As Billing
        Dim bill As New Billing With {.BillDate = New Date(2026, 4, 10), .PatientID = patientID, .Remarks = "first", .SubTotal = 30,
            .OtherCharges = 3, .NetAmt = 33, .CreatedBy = 1, .BillCategory = NewLookup(LookupTypes.BillCategory),
            .BillPaymentDetails = New BillPayDetails With {.PayMode = NewLookup(LookupTypes.PaymentMode), .Amount = 33, .Cheque_CC_No = "CC9"}}
        For Each name In itemNames
            bill.billItems.Add(New BillItems With {.ItemName = name, .ItemID = If(name = "", 0, NewItem(name)), .Qty = 1, .Rate = 10, .Amount = 10, .Description = name & " d"})
        Next
        bill.billDisTax.Add(New BillDiscountTax With {.TaxDiscName = "VAT", .TaxDiscID = NewLookup(LookupTypes.BillCharges, rate:=10), .Rate = 10, .Amount = 3})
        Return bill
    End Function

    Private Function Save(bill As Billing, mode As FormAction) As Integer
        Using New DialogCloser
            Return billing.PatientBill(bill, mode)
        End Using
    End Function

    <Fact>
    Public Sub BillWithItemsChargesAndPaymentThenListAndReadBack()
        Dim id = NewPatient()
        Dim bill = NewBill(id, "X-Ray", "Dressing")
        bill.billItems(0).Qty = 3
        Dim billID = Save(bill, FormAction.ADD)
        Assert.True(billID > 0)

        Dim listed = billing.GetPatientBill().Single(Function(b) b.BillID = billID)
        Assert.Equal(id, listed.PatientID)
        Assert.EndsWith("Roy Das", listed.PatientName)
        Assert.Equal("admin", listed.CreatedByName)
        Assert.Equal(33.0, listed.NetAmt)
        Dim found = billing.GetPatientBillByID(billID)
        Assert.Equal("first", found.Remarks)
        Assert.Equal(bill.BillCategory, found.BillCategory)
        Assert.Equal({"X-Ray", "Dressing"}, found.billItems.Select(Function(i) i.ItemName))
        Assert.Equal({3, 1}, found.billItems.Select(Function(i) i.Qty))
        Assert.Equal("Dressing d", found.billItems(1).Description)
        Assert.Equal(bill.billDisTax(0).TaxDiscID, found.billDisTax.Single().TaxDiscID)
        Assert.Equal(3.0, found.billDisTax.Single().Amount)
        Assert.Equal("CC9", found.BillPaymentDetails.Cheque_CC_No)
        Assert.Equal(bill.BillPaymentDetails.PayMode, found.BillPaymentDetails.PayMode)
    End Sub

    <Fact>
    Public Sub EditingABillUpdatesItsHeaderAndReplacesItsLines()
        Dim id = NewPatient()
        Dim otherID = Save(NewBill(id, "Other"), FormAction.ADD)
        Dim bill = NewBill(id, "Bed", "Food")
        Dim billID = Save(bill, FormAction.ADD)
        bill.Remarks = "edited"
        bill.NetAmt = 44
        bill.billItems.RemoveAt(0)
        Assert.Equal(billID, Save(bill, FormAction.EDIT))
        Dim found = billing.GetPatientBillByID(billID)
        Assert.Equal("edited", found.Remarks)
        Assert.Equal({"Food"}, found.billItems.Select(Function(i) i.ItemName))
        Assert.Single(found.billDisTax)
        Assert.Equal(44.0, billing.GetPatientBill().Single(Function(b) b.BillID = billID).NetAmt)
        Assert.Equal("first", billing.GetPatientBillByID(otherID).Remarks)

        ' A bill saved with no lines takes the lines it is edited to have.
        Dim bare = NewBill(id)
        bare.billDisTax.Clear()
        Dim lined = NewBill(id, "Gown")
        lined.BillID = Save(bare, FormAction.ADD)
        Save(lined, FormAction.EDIT)
        found = billing.GetPatientBillByID(lined.BillID)
        Assert.Equal({"Gown"}, found.billItems.Select(Function(i) i.ItemName))
        Assert.Single(found.billDisTax)
    End Sub

    ' Rules and error paths the bill rests on.

    <Fact>
    Public Sub UnknownBillIsNothing()
        Assert.Null(billing.GetPatientBillByID(Integer.MaxValue))
    End Sub

    <Fact>
    Public Sub BlankItemLinesAreSkippedAndThePaymentKeepsItsOwnAmount()
        Dim bill = NewBill(NewPatient(), "A", "", "B")
        bill.BillPaymentDetails.Amount = 20
        Dim billID = Save(bill, FormAction.ADD)
        Dim found = billing.GetPatientBillByID(billID)
        Assert.Equal({"A", "B"}, found.billItems.Select(Function(i) i.ItemName))
        Assert.Equal("1,2", Scalar("SELECT GROUP_CONCAT(ItemNo ORDER BY ItemNo) FROM BillServiceDetails WHERE BillID = @v0", billID))
        Assert.Equal(33.0, found.NetAmt)
        Assert.Equal(20.0, found.BillPaymentDetails.Amount)
    End Sub

    Private Function NewPurchase(vendor As Integer) As Purchase
        Dim p As New Purchase With {.VendorID = vendor, .PIPODate = New Date(2026, 4, 12), .PIPONo = Unique("INV"), .Remarks = "stock",
            .SubTotal = 100, .OtherCharges = 5, .NetAmt = 105, .CreatedBy = 1}
        p.PIPOItems.Add(New BillItems With {.ItemName = "Gauze", .ItemID = NewItem("Gauze"), .Qty = 10, .Rate = 10, .Amount = 100})
        p.PIPODisTax.Add(New BillDiscountTax With {.TaxDiscName = "VAT", .TaxDiscID = NewLookup(LookupTypes.BillCharges), .Rate = 5, .Amount = 5})
        Return p
    End Function

    Private Function SavePurchase(p As Purchase, mode As FormAction, type As PurchaseEnum) As Integer
        Using New DialogCloser
            Return purchases.SavePOPI(p, mode, type)
        End Using
    End Function

    <Fact>
    Public Sub PurchaseOrderAndInvoiceSavedAndReadBack()
        Dim vendorName = Unique("V")
        Dim vendor = Insert("INSERT INTO SupplierMaster (Name) VALUES (@v0)", vendorName)
        Dim order = NewPurchase(vendor)
        Dim poID = SavePurchase(order, FormAction.ADD, PurchaseEnum.PurchaseOrder)
        Dim invoice = NewPurchase(vendor)
        Dim invID = SavePurchase(invoice, FormAction.ADD, PurchaseEnum.PurchaseInvoice)

        Dim po = purchases.GetSavePOPI(PurchaseEnum.PurchaseOrder).Single(Function(p) p.PIPOID = poID)
        Assert.Equal(vendorName, po.VendorName)
        Assert.Equal(105.0, po.NetAmt)
        Assert.Equal("stock", po.Remarks)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM PurchaseOrderDtl WHERE POID = @v0 AND Qty = 10", poID))
        Dim inv = purchases.GetSavePOPI(PurchaseEnum.PurchaseInvoice).Single(Function(p) p.PIPOID = invID)
        Assert.Equal(invoice.PIPONo, inv.PIPONo)
        Assert.Equal(5.0, inv.OtherCharges)
        Assert.Equal(invoice.PIPONo, purchases.GetPurchaseInvoice().Single(Function(p) p.PIPOID = invID).PIPONo)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM PurchaseDetails WHERE InvoiceID = @v0 AND SNo = 1", invID))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM PurchaseTaxDiscDtl WHERE InvoiceID = @v0", invID))
    End Sub

    <Fact>
    Public Sub EditingAPurchaseUpdatesItsOwnHeaderAndLines()
        Dim vendor = Insert("INSERT INTO SupplierMaster (Name) VALUES (@v0)", Unique("V"))
        For Each type In {PurchaseEnum.PurchaseOrder, PurchaseEnum.PurchaseInvoice}
            Dim p = NewPurchase(vendor)
            Dim charge = p.PIPODisTax.Single()
            p.PIPODisTax.Clear()
            Dim id = SavePurchase(p, FormAction.ADD, type)
            p.Remarks = "changed"
            p.PIPOItems(0).Qty = 7
            p.PIPODisTax.Add(charge)
            Assert.Equal(id, SavePurchase(p, FormAction.Modify, type))
            Assert.Equal("changed", purchases.GetSavePOPI(type).Single(Function(x) x.PIPOID = id).Remarks)
            Dim lines = If(type = PurchaseEnum.PurchaseOrder, "PurchaseOrderDtl WHERE POID", "PurchaseDetails WHERE InvoiceID")
            Assert.Equal("7", Scalar("SELECT GROUP_CONCAT(Qty) FROM " & lines & " = @v0", id))
            ' The invoice saved with no tax line takes the one it is edited to have.
            If type = PurchaseEnum.PurchaseInvoice Then Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM PurchaseTaxDiscDtl WHERE InvoiceID = @v0", id))
        Next
    End Sub
End Class
