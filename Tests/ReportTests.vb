Imports System.Data
Imports System.Windows.Forms
Imports Elbelix.HMS
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Each report as ReportViewerWindow runs it: the values set on ReportViewerUserControl, then
''' SetReport; what reaches the viewer's data sources is checked. The vendor register, the advance
''' receipt's patient and the bill-cum-receipt's bill and payment go through the first commit's
''' SqlClient adapters (SQL Server only), so those reports are not run here; their new adapters are
''' filled as their loaders fill them.
''' </summary>
<Collection("Database")>
Public Class ReportTests

    Private Function Report(type As ReportsList, Optional id As Integer = 0, Optional patientID As Integer = 0,
                            Optional visitID As Integer = 0, Optional drID As Integer = 0) As Dictionary(Of String, List(Of DataRowView))
        Dim viewer As New ReportViewerUserControl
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
    Public Sub AdvanceReceiptTablesFillFromThePayment()
        Dim patientID = NewPatient()
        Dim payID = Insert("INSERT INTO BillPayDetails (Amount, PayMode, PatientID) VALUES (500, @v0, @v1)", NewLookup(LookupTypes.PaymentMode), patientID)
        Scalar("INSERT INTO PatientPayDetails (PatientID, BillPayID, ReceivedID) VALUES (@v0, @v1, 1)", patientID, payID)
        Dim ds As New AdvReceiptDataSrc
        Assert.Equal(1, New AdvReceiptDataSrcTableAdapters.BillPayDetailsTableAdapter().Fill(ds.BillPayDetails, payID))
        Assert.Equal(500D, CDec(ds.BillPayDetails.Rows(0)("Amount")))
        Assert.Equal(1, New AdvReceiptDataSrcTableAdapters.CompanyMasterTableAdapter().Fill(ds.CompanyMaster))
        Assert.Equal(1, New AdvReceiptDataSrcTableAdapters.PatientPayDetailsTableAdapter().Fill(ds.PatientPayDetails, payID, patientID))
        Assert.Equal(0, New AdvReceiptDataSrcTableAdapters.PatientPayDetailsTableAdapter().Fill(ds.PatientPayDetails, payID, patientID + 1))
    End Sub

    <Fact>
    Public Sub BillCumReceiptLinesAndChargesFillForTheBill()
        Dim billID = Insert("INSERT INTO BillingMaster (BillDate, PatientID, GrAmt, OtherCharges, NetAmt, CreatedBy) VALUES ('2026-04-10', @v0, 33, 0, 33, 1)", NewPatient())
        Scalar("INSERT INTO BillServiceDetails (BillID, ItemID, Qty, Rate, TotalAmt, ItemNo) VALUES (@v0, @v1, 2, 10, 20, 1)", billID, NewItem("Bed"))
        Scalar("INSERT INTO BillChargesDetails (BillID, Charges, Rate, TotalAmt) VALUES (@v0, @v1, 10, 3)", billID, NewLookup(LookupTypes.BillCharges))
        Dim ds As New BillCumRecieptDataSet
        Call New BillCumRecieptDataSetTableAdapters.BillServiceDetailsTableAdapter().Fill(ds.BillServiceDetails, billID, 0)
        Call New BillCumRecieptDataSetTableAdapters.BillChargesDetailsTableAdapter().Fill(ds.BillChargesDetails, billID)
        Call New BillCumRecieptDataSetTableAdapters.CompanyMasterTableAdapter().Fill(ds.CompanyMaster)
        Assert.Equal("Bed", ds.BillServiceDetails.Single()("Name"))
        Assert.Equal(20.0, ds.BillServiceDetails.Single()("TotalAmt"))
        Assert.Equal(3.0, ds.BillChargesDetails.Single()("TotalAmt"))
        Assert.Single(ds.CompanyMaster)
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
