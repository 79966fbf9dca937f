Imports System.Collections.ObjectModel

' One collection with the other data-layer tests: their message boxes must not open side by side.
<Collection("Database")>
Public Class PatientDataTests
    Private ReadOnly patients As New PatientDataLayer
    Private ReadOnly billing As New BillingDataLayer

    Private Function Admit(patientID As Integer, roomNo As String) As Integer
        Dim roomID = Insert("INSERT INTO RoomMaster (RoomNo) VALUES (@v0)", roomNo)
        patients.SavePatientAdmission(patientID, New PatientAddmissionInfo With {.AdminssionDate = New Date(2026, 4, 2, 9, 0, 0), .RoomID = roomID, .Complaints = "Fever", .Remarks = "r"})
        Return roomID
    End Function

    Private Function Pay(patientID As Integer, amount As Double, Optional bankID As Integer = 0) As Integer
        Using New DialogCloser
            Return patients.SavePaymentDetails(patientID, 0, FormAction.NewRecord, New BillPayDetails With {.PayMode = NewLookup(LookupTypes.PaymentMode), .Amount = amount, .BankID = bankID, .Cheque_CC_No = "C1"})
        End Using
    End Function

    <Fact>
    Public Sub RegisterPatientWithGuardiansThenFindIt()
        Dim name = Unique("Ann")
        Dim patient As New PatientRegistration With {.FirstName = name, .LastName = "Roy", .SurName = "Das", .Gender = True, .Age = 34, .MobileNo = "98",
            .RegistrationDate = New Date(2026, 4, 1), .PatientType = 1, .DOB = New Date(1992, 1, 5), .bloodGroup = NewLookup(LookupTypes.BloodGroup)}
        patient.PatientGuardians.Add(New PatientGuardian With {.GuardianName = "Father", .RelationshipID = NewLookup(LookupTypes.Relationship), .age = 60})
        patient.PatientGuardians.Add(New PatientGuardian With {.GuardianName = "Mother", .ContactNo = "99"})
        Dim id As Integer
        Using New DialogCloser
            id = patients.SavePatient(patient, FormAction.NewRecord)
        End Using
        Assert.True(id > 0)

        Dim found = patients.GetPatientByID(id)
        Assert.Equal({"Father", "Mother"}, found.PatientGuardians.Select(Function(g) g.GuardianName))
        Assert.Equal({60.0, 0.0}, found.PatientGuardians.Select(Function(g) g.age))
        Assert.Equal("99", found.PatientGuardians(1).ContactNo)
        ' Opened and saved again, as the registration window does, it keeps them.
        Using New DialogCloser
            patients.SavePatient(found, FormAction.Update)
        End Using
        Assert.Equal(2, patients.GetPatientByID(id).PatientGuardians.Count)
        Assert.Equal(name, found.FirstName)
        Assert.Equal("98", found.MobileNo)
        Assert.Equal(New Date(1992, 1, 5), found.DOB.Value)
        Assert.Equal(patient.bloodGroup, found.bloodGroup)
        Assert.Equal(name, patients.GetPatientList().Single(Function(p) p.PatientId = id).FirstName)
        Assert.Equal(name & " Roy Das", patients.GetPatientNameIDList().Single(Function(l) l.ID = id).Name)
    End Sub

    <Fact>
    Public Sub AdmitPatientWithAdvanceThenReadTheAdmission()
        Dim id = NewPatient()
        Dim roomNo = Unique("R")
        Dim roomID = Admit(id, roomNo)
        Dim bankID = Insert("INSERT INTO BankMaster (BankName, BranchName, Address, TelNo) VALUES (@v0, '', '', '')", "Union Bank")
        Assert.True(Pay(id, 500, bankID) > 0)

        Dim admitted = patients.GetIPDPatientList().Single(Function(a) a.PatientId = id)
        Assert.Equal(roomNo, admitted.Room)
        Assert.Equal("Fever", admitted.Complaints)
        Assert.Contains(patients.GetIPDPatientNameIDList(), Function(l) l.ID = id)
        Dim admission = patients.GetIPDPatientByID(id)
        Assert.Equal(roomID, admission.RoomID)
        Assert.False(admission.IsDischarged)
        Dim payment = admission.PayHistory.Single()
        Assert.Equal(500.0, payment.Amount)
        Assert.Equal("Union Bank", payment.BankName)
        Assert.Equal("C1", payment.Cheque_CC_No)
        Assert.Equal(500.0, billing.GetPatientAdvAmt(id))
    End Sub

    <Fact>
    Public Sub DischargeBillClosesTheAdmission()
        Dim id = NewPatient()
        Admit(id, Unique("R"))
        Pay(id, 200)
        Dim bill As New Billing With {.BillDate = New Date(2026, 4, 5), .PatientID = id, .SubTotal = 300, .NetAmt = 300, .CreatedBy = 1,
            .AdvReceived = 200, .IsDischargedBill = True, .DischargeDate = New Date(2026, 4, 5, 12, 0, 0),
            .BillPaymentDetails = New BillPayDetails With {.PayMode = NewLookup(LookupTypes.PaymentMode), .Amount = 100}}
        Dim billID As Integer
        Using New DialogCloser
            billID = billing.PatientBill(bill, FormAction.ADD)
        End Using
        Dim admission = patients.GetIPDPatientByID(id)
        Assert.True(admission.IsDischarged)
        Assert.Equal(billID, admission.DischargeBill.Value)
        Assert.Equal(New Date(2026, 4, 5, 12, 0, 0), admission.DischargeDate.Value)
        Dim found = billing.GetPatientBillByID(billID)
        Assert.True(found.IsDischargedBill)
        Assert.Equal(New Date(2026, 4, 5, 12, 0, 0), found.DischargeDate.Value)
        Assert.DoesNotContain(patients.GetIPDPatientList(), Function(a) a.PatientId = id)
        Assert.Equal(0.0, billing.GetPatientAdvAmt(id))
    End Sub

    Private Function NewVisit(id As Integer, visitID As Integer, doctor As Integer, complaint As Integer) As PatientVisit
        Dim visit As New PatientVisit With {.patientID = id, .visitID = visitID, .visitDataTime = New Date(2026, 4, visitID, 10, 0, 0),
            .consultingDoc = doctor, .compalinedComplaints = complaint, .visitStatus = NewLookup(LookupTypes.VisitStatus), .visitNote = "note " & visitID}
        visit.ProblemList.Add(New PatientProblem With {.problem = complaint, .reportedDateTime = visit.visitDataTime, .period = 3,
            .severity = NewLookup(LookupTypes.Severity), .problemLocation = NewLookup(LookupTypes.ProblemLocation)})
        Dim category = NewLookup(LookupTypes.FindingCategory)
        visit.findingList.Add(New PatientExamFinding With {.findCategory = category,
            .findings = Insert("INSERT INTO Findings (Finding, FindingCategory) VALUES ('Rash', @v0)", category)})
        visit.DiagnosisList.Add(New PatientDiagnosis With {.ID = Insert("INSERT INTO Diagnosis (Diagnosis) VALUES ('Measles')"),
            .diagnosisDateTime = visit.visitDataTime, .status = "Open"})
        visit.TreatmentList.Add(New PatientPrescription With {.medicineItemID = NewItem("Paracetamol"), .dosage = 1.5,
            .frequency = NewLookup(LookupTypes.MedicineFrequency), .duaration = 5, .periods = "Days"})
        Return visit
    End Function

    <Fact>
    Public Sub VisitWithProblemsFindingsDiagnosisAndPrescriptionThenHistory()
        Dim id = NewPatient()
        Dim doctor = NewDoctor()
        Dim complaint = Insert("INSERT INTO Problems (Problem, ProblemCategory, ChiefComplaint) VALUES ('Cough', 0, 1)")
        Using New DialogCloser
            Assert.Equal(-1, patients.SavePatientVisits(NewVisit(id, 1, doctor, complaint), FormAction.AddNew))
            Assert.Equal(-1, patients.SavePatientVisits(NewVisit(id, 2, doctor, complaint), FormAction.AddNew))
        End Using

        Dim visit = patients.GetPatientVisitCompleteInfo(id, 2)
        Assert.Equal(New Date(2026, 4, 2, 10, 0, 0), visit.visitDataTime)
        Assert.Equal(doctor, visit.consultingDoc)
        Assert.Equal(complaint, visit.compalinedComplaints)
        Assert.Equal("note 2", visit.visitNote)
        Assert.Equal("Cough", visit.ProblemList.Single().problemName)
        Assert.Equal(3, visit.ProblemList.Single().period)
        Assert.Equal("Rash", visit.findingList.Single().findingsName)
        Assert.Equal("Measles", visit.DiagnosisList.Single().Name)
        Assert.Equal("Open", visit.DiagnosisList.Single().status)
        Assert.Equal("Paracetamol", visit.TreatmentList.Single().medicineItem)
        Assert.Equal(1.5, visit.TreatmentList.Single().dosage)

        Dim last = patients.GetPatientLastVisitInfo(id)
        Assert.Equal(2, last.VisitID)
        Assert.Equal("Cough", last.Complain)
        Dim history = patients.GetPatientVisitInfo(id)
        Assert.Equal({1, 2}, history.Select(Function(v) v.VisitID))
        Assert.Equal("note 1", history(0).VisitNote)
        Assert.NotEqual("", history(0).VisitStatus)
    End Sub

    <Fact>
    Public Sub GeneralExaminationIsStored()
        Dim id = NewPatient()
        patients.SavePatientExam(New PatientGeneralExmination With {.patientId = id, .examDate = New Date(2026, 4, 3), .examByDr = NewDoctor(),
            .pulse = "72", .bpup = "120", .bpdown = "80", .weight = "61", .notes = "fit"}, FormAction.CreateNew)
        Assert.Equal("72 120/80 61 fit", Scalar("SELECT CONCAT(Pulse, ' ', BPUp, '/', BPDown, ' ', Weight, ' ', Notes) FROM PatientGeneralExminations WHERE PatientID = @v0", id))
    End Sub

    ' Rules and error paths the jobs rest on.

    <Fact>
    Public Sub SecondAdvanceAddsUpAndBillsUseItUp()
        Dim id = NewPatient()
        Admit(id, Unique("R"))
        Dim first = Pay(id, 500)
        Dim second = Pay(id, 250)
        Assert.True(second > first)
        Assert.Equal(750.0, billing.GetPatientAdvAmt(id))
        Assert.Equal({500.0, 250.0}, patients.GetIPDPatientByID(id).PayHistory.Select(Function(p) p.Amount))
        Using New DialogCloser
            billing.PatientBill(New Billing With {.BillDate = Today, .PatientID = id, .SubTotal = 100, .NetAmt = 0, .CreatedBy = 1, .AdvReceived = 100,
                .BillPaymentDetails = New BillPayDetails With {.PayMode = NewLookup(LookupTypes.PaymentMode)}}, FormAction.ADD)
        End Using
        Assert.Equal(650.0, billing.GetPatientAdvAmt(id))
    End Sub

    <Fact>
    Public Sub UnknownPatientsVisitsAndAdmissionsGiveEmptyResults()
        Assert.Null(patients.GetPatientByID(Integer.MaxValue))
        Dim id = NewPatient()
        Pay(id, 100)
        ' A payment without an admission: no admission and no history to hang it on.
        Assert.Null(patients.GetIPDPatientByID(id))
        Assert.Equal(0, patients.GetPatientLastVisitInfo(id).VisitID)
        Assert.Empty(patients.GetPatientVisitInfo(id))
        Dim visit = patients.GetPatientVisitCompleteInfo(id, 9)
        Assert.Empty(visit.ProblemList)
        Assert.Empty(visit.TreatmentList)
    End Sub

    <Fact>
    Public Sub SavingAVisitIdTwiceFailsAndAddsNoLines()
        Dim id = NewPatient()
        Dim visit = NewVisit(id, 1, NewDoctor(), 0)
        Using New DialogCloser
            Assert.Equal(-1, patients.SavePatientVisits(visit, FormAction.NewRecord))
            Assert.Equal(0, patients.SavePatientVisits(visit, FormAction.NewRecord))
        End Using
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM PatientProblems WHERE PatientID = @v0", id))
    End Sub

    <Fact>
    Public Sub UpdatingAPatientReplacesItsGuardians()
        Dim id = NewPatient()
        Dim patient = patients.GetPatientByID(id)
        patient.PatientGuardians = New ObservableCollection(Of PatientGuardian) From {New PatientGuardian With {.GuardianName = "Uncle"}}
        Using New DialogCloser
            Assert.Equal(id, patients.SavePatient(patient, FormAction.Update))
        End Using
        Assert.Equal("Uncle", Scalar("SELECT GROUP_CONCAT(GuardianName) FROM PatientGuardians WHERE PatientID = @v0", id))
    End Sub

    <Fact>
    Public Sub AppointmentThenDoctorsRangeAndToday()
        Dim name = Unique("Apt")
        Dim id = NewPatient(name)
        Dim doctor = NewDoctor()
        Dim appointments As New AppointmentDataLayer
        Dim type = NewLookup(LookupTypes.AppointmentType)
        For Each appDay In {Today.AddHours(10), Today.AddDays(3).AddHours(9)}
            ' The second is neither confirmed nor not: its confirmation is stored as null.
            Dim confirmed As Boolean? = If(appDay = Today.AddHours(10), True, New Boolean?)
            ' SaveAppointment ends in a WPF message box (CommonMessages), which cannot show under Mono:
            ' the call throws after the insert, so the test checks what was stored.
            Try
                appointments.SaveAppointment(New PatientAppointment With {.patientId = id, .consultingDoc = doctor, .appDataTime = appDay,
                    .appointmentType = type, .appConfirm = confirmed}, FormAction.InsertAction)
            Catch ex As Exception When ex.Message.Contains("PresentationFramework")
            End Try
        Next
        Dim inRange = appointments.GetAppointments(doctor, Today, Today.AddDays(3))
        Assert.Equal({Today.AddHours(10), Today.AddDays(3).AddHours(9)}, inRange.Select(Function(a) a.appDataTime))
        Assert.Equal(name & " Roy Das", inRange(0).PatientName)
        Assert.True(inRange(0).appConfirm)
        Assert.Null(inRange(1).appConfirm)
        Assert.Single(appointments.GetAppointments(doctor, Today.AddDays(1), Today.AddDays(5)))
        Dim todays = appointments.GetTodayAppointmentList(doctor).Single()
        Assert.Equal(id, todays.ID)
        Assert.Equal(name & " Roy Das", todays.Name)
        Assert.Empty(appointments.GetTodayAppointmentList(NewDoctor()))
    End Sub
End Class
