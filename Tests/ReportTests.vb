Imports System.Data
Imports System.Windows.Forms
Imports Elbelix.HMS
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Each report as ReportViewerWindow runs it: the values set on ReportViewerUserControl, then
''' SetReport; what reaches the viewer's data sources is checked.
''' </summary>
<Collection("Database")>
Public Class ReportTests

    Public Sub New()
        Elbelix.HMS.My.Settings("HMSIndiaConnectionString") = AppCommon.db.ConnectionString
    End Sub

    Private Function Report(type As ReportsList, Optional id As Integer = 0, Optional patientID As Integer = 0,
                            Optional visitID As Integer = 0, Optional drID As Integer = 0,
                            Optional viewer As ReportViewerUserControl = Nothing) As Dictionary(Of String, List(Of DataRowView))
        viewer = If(viewer, New ReportViewerUserControl)
        viewer.ReportType = type
        viewer.ID = id
        viewer.PatientID = patientID
        viewer.VisitID = visitID
        viewer.DrID = drID
        viewer.SetReport()
        Dim sources = CType(viewer.Controls(0), ReportViewer).LocalReport.DataSources
        Return sources.ToDictionary(Function(s) s.Name, Function(s) CType(s.Value, BindingSource).List.Cast(Of DataRowView).ToList())
    End Function

    Private Function RowOf(rows As List(Of DataRowView), column As String, value As Object) As DataRowView
        Return rows.Single(Function(r) Equals(r(column).ToString(), value.ToString()))
    End Function

    <Fact>
    Public Sub PrescriptionShowsTheVisitThePatientTheCompanyAndTheDoctor()
        Dim patientID = NewPatient()
        Dim drID = NewDoctor()
        Scalar("INSERT INTO PatientVisits (PatientID, VisitID, VisitDataTime, ConsultingDoc, CompalinedDiseases, VisitNote) VALUES (@v0, 2, NOW(), @v1, 1, 'rest')", patientID, drID)
        Scalar("INSERT INTO PatientVisits (PatientID, VisitID, VisitDataTime, ConsultingDoc, CompalinedDiseases, VisitNote) VALUES (@v0, 3, NOW(), 1, 1, 'other')", patientID)
        Dim sources = Report(ReportsList.PrescriptionReport, patientID:=patientID, visitID:=2, drID:=drID)
        Assert.Equal({"PrescriptionDS", "DSPatientInfo", "ComInfoDataSet", "DrInfoDataSet"}, sources.Keys)
        Assert.Equal("rest", sources("PrescriptionDS").Single()("VisitNote"))
        Assert.Equal("Roy", sources("DSPatientInfo").Single()("LastName"))
        Assert.Single(sources("ComInfoDataSet"))
        Assert.Equal("L1", sources("DrInfoDataSet").Single()("LicenseNo"))
    End Sub

    <Fact>
    Public Sub PatientRegisterListsThePatientWithGenderAsAWord()
        Dim name = Unique("P")
        NewPatient(name)
        Dim rows = Report(ReportsList.RegisterPatient)("PatientRegisterDataSet")
        Assert.Equal("Female", RowOf(rows, "FirstName", name)("Gender"))
    End Sub

    <Fact>
    Public Sub BillRegisterListsTheBillWithItsPatient()
        Dim name = Unique("P")
        Dim patientID = NewPatient(name)
        Dim billID = Insert("INSERT INTO BillingMaster (BillDate, PatientID, GrAmt, OtherCharges, NetAmt, CreatedBy) VALUES ('2026-04-10', @v0, 55, 0, 55, 1)", patientID)
        Dim row = RowOf(Report(ReportsList.RegisterBill)("BillRegisterDataSet"), "BillID", billID)
        Assert.Equal(name, row("FirstName"))
        Assert.Equal(55D, CDec(row("NetAmt")))
    End Sub

    <Fact>
    Public Sub DiseasesRegisterListsTheDisease()
        Dim name = Unique("D")
        Insert("INSERT INTO DiseasesMaster (Diseases) VALUES (@v0)", name)
        Assert.NotNull(RowOf(Report(ReportsList.RegisterComplaints)("DiseasesDataSet"), "Diseases", name))
    End Sub

    <Fact>
    Public Sub DoctorRegisterListsTheDoctorWithSpecializationName()
        Dim drID = NewDoctor()
        Dim spec = NewLookup(LookupTypes.Specialization)
        Scalar("UPDATE DoctorMaster SET Specialization = @v0 WHERE DrID = @v1", spec, drID)
        Dim name = Scalar("SELECT FirstName FROM DoctorMaster WHERE DrID = @v0", drID)
        Dim row = RowOf(Report(ReportsList.RegisterDoctors)("DrRegisterDataSet"), "FirstName", name)
        Assert.Equal(Scalar("SELECT Name FROM LookupsMaster WHERE ID = @v0", spec), row("Specialization"))
    End Sub

    <Fact>
    Public Sub EmployeeRegisterListsTheEmployee()
        Dim name = Unique("E")
        Insert("INSERT INTO EmpMaster (EmpNo, FirstName, `Mobile No`, Gender, Age) VALUES ('E1', @v0, '999', 1, 30)", name)
        Assert.Equal("999", RowOf(Report(ReportsList.RegisterEmp)("EmpRegisterDataSet"), "FirstName", name)("MobileNo"))
    End Sub

    <Fact>
    Public Sub ItemsAndServicesRegistersListOnlyTheirKind()
        Dim item = Unique("I")
        Dim service = Unique("S")
        Insert("INSERT INTO ItemServiceMaster (ItemNo, Name, Rate, IsInventoryItem) VALUES ('I', @v0, 5, 1)", item)
        Insert("INSERT INTO ItemServiceMaster (ItemNo, Name, Rate, IsInventoryItem) VALUES ('S', @v0, 7, 0)", service)
        Dim items = Report(ReportsList.RegisterItems)("ItemsServicesDataSet").Select(Function(r) r("Name").ToString())
        Dim services = Report(ReportsList.RegisterServices)("ItemsServicesDataSet").Select(Function(r) r("Name").ToString())
        Assert.Contains(item, items)
        Assert.DoesNotContain(service, items)
        Assert.Contains(service, services)
        Assert.DoesNotContain(item, services)
    End Sub

    <Fact>
    Public Sub VendorRegisterListsTheSavedVendor()
        Dim name = Unique("V")
        Quietly(Function() New MasterDataLayer().SaveVendor(New Vendor With {.Name = name, .Address = "Pune", .TelNo = "020"}, FormAction.ADD))
        Assert.Equal("020", RowOf(Report(ReportsList.RegisterVendors)("VendorDataSet"), "Name", name)("TelephoneNo"))
    End Sub

    <Fact>
    Public Sub AdvanceReceiptShowsThePatientAndTheAdvance()
        Dim patientID = NewPatient()
        Dim payID = Quietly(Function() New PatientDataLayer().SavePaymentDetails(patientID, 1, FormAction.NewRecord,
            New BillPayDetails With {.PayMode = NewLookup(LookupTypes.PaymentMode), .Amount = 500}))
        Dim viewer As New ReportViewerUserControl
        Dim sources = Report(ReportsList.AdvPayReceipt, id:=payID, patientID:=patientID, viewer:=viewer)
        Assert.All(sources.Values, Sub(rows) Assert.Single(rows))
        Assert.Equal("Roy", sources("PatientPRegDS").Single()("LastName"))
        Assert.Equal(500D, CDec(sources("AdvReceiptDS").Single()("Amount")))
        ' The same viewer set again shows the other patient's receipt alone.
        Assert.Empty(Report(ReportsList.AdvPayReceipt, id:=payID, patientID:=patientID + 1, viewer:=viewer)("PayDtlDS"))
    End Sub

    <Fact>
    Public Sub BillCumReceiptShowsTheBillItsPaymentLinesAndCharges()
        Dim name = Unique("P")
        Dim bill As New Billing With {.BillDate = New Date(2026, 4, 10), .PatientID = NewPatient(name), .SubTotal = 20, .OtherCharges = 3, .NetAmt = 23, .CreatedBy = 1,
            .BillPaymentDetails = New BillPayDetails With {.PayMode = NewLookup(LookupTypes.PaymentMode), .Amount = 23}}
        bill.billItems.Add(New BillItems With {.ItemName = "Bed", .ItemID = NewItem("Bed"), .Qty = 2, .Rate = 10, .Amount = 20})
        bill.billDisTax.Add(New BillDiscountTax With {.TaxDiscName = "VAT", .TaxDiscID = NewLookup(LookupTypes.BillCharges), .Rate = 15, .Amount = 3})
        Dim billID = Quietly(Function() New BillingDataLayer().PatientBill(bill, FormAction.ADD))
        Dim sources = Report(ReportsList.BillCumReceipt, id:=billID)
        Assert.All(sources.Values, Sub(rows) Assert.Single(rows))
        Assert.Equal(name, sources("DSBillingMaster").Single()("FirstName"))
        Assert.Equal(23D, CDec(sources("DSBillPay").Single()("Amount")))
        Assert.Equal("Bed", sources("DSBillSrvDtl").Single()("Name"))
        Assert.Equal(3.0, sources("DSBillCharges").Single()("TotalAmt"))
    End Sub

    <Fact>
    Public Sub ChartsSumTheYearByMonth()
        Dim charts As New CommonDataLayer
        Dim sales = Function() charts.GetSaleChartData(2031).Where(Function(c) c.Key = 3).Sum(Function(c) CDbl(c.Value))
        Dim inflow = Function() charts.GetPatientInflowChartData(2031).Where(Function(c) c.Key = 3).Sum(Function(c) CDbl(c.Value))
        Dim collected = Function() charts.GetCollectionChartData(2031).Where(Function(c) c.Key = 3).Sum(Function(c) CDbl(c.Value))
        Dim before = {sales(), inflow(), collected()}
        Dim patientID = NewPatient()
        Scalar("UPDATE PatientRegistration SET RegistrationDate = '2031-03-05' WHERE PatientId = @v0", patientID)
        Dim billID = Insert("INSERT INTO BillingMaster (BillDate, PatientID, GrAmt, OtherCharges, NetAmt, CreatedBy) VALUES ('2031-03-05', @v0, 40, 0, 40, 1)", patientID)
        Insert("INSERT INTO BillPayDetails (BillID, Amount, PayMode) VALUES (@v0, 25, 1)", billID)
        Assert.Equal({before(0) + 40, before(1) + 1, before(2) + 25}, {sales(), inflow(), collected()})
    End Sub
End Class
