' Reads and writes patient records through the Enterprise Library database object `db`. These
' cover registration, guardians, admissions, payments, general exams, and visits with their
' problems, prescriptions, findings and diagnoses. Read methods run a query or stored procedure,
' map named columns onto HMSLibrary objects, close the reader and return the object or list. Save
' methods build `Object` arrays that are passed by position to stored procedures, so each array's
' order and length must match the procedure's parameter list. SavePatient passes the patient's ID
' on to AddPatientGuardianInfo, and SavePatientVisits drives the four per-visit child savers in a
' fixed order.
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Data.Common
Imports System.Collections.ObjectModel
Imports HMSLibrary


''' <summary>
''' Overrides the patient members of PatientDataProvider and adds public savers for the child rows
''' of a visit.
''' </summary>
Public Class PatientDataLayer
    Inherits PatientDataProvider


    ''' <summary>
    ''' Most read methods put their command text here before running it, and the next call
    ''' overwrites it, so it holds meaningful text only inside the call that set it.
    ''' </summary>
    Dim SQLQuery As String = String.Empty

    ''' <summary>
    ''' Returns Nothing when the procedure yields no row. Otherwise it returns a registration filled
    ''' from the first row, with its guardians attached from a second query.
    ''' </summary>
    Public Overrides Function GetPatientByID(ID As Integer) As PatientRegistration
        Dim objPatientDetails As PatientRegistration = Nothing
        Dim idr As IDataReader = Nothing
        Try
            ' The Integer ID is joined into EXEC text and sent as a plain text command; for
            ' example, ID 42 runs "EXEC Proc_GetPatientbyID 42".
            SQLQuery = "EXEC Proc_GetPatientbyID " & ID
            ' Get all from PatientRegistration
            idr = db.ExecuteReader(CommandType.Text, SQLQuery)

            ' Only the first row is used; any further rows the procedure returns are ignored.
            If idr.Read Then
                objPatientDetails = New PatientRegistration
                objPatientDetails.Address = DBNullCheck(idr("Address"))
                objPatientDetails.Age = DBNullCheck(idr("Age"))
                objPatientDetails.AssignedDr = DBNullCheck(idr("AssignedDr"))
                objPatientDetails.bloodGroup = DBNullCheck(idr("BloodGroup"))
                objPatientDetails.childBoys = DBNullCheck(idr("ChildBoys"))
                objPatientDetails.childGirl = DBNullCheck(idr("ChildGirl"))
                ' Column names such as "Contact Person" and "Mobile No" contain spaces and must
                ' match the result set exactly, or the name lookup fails at run time.
                objPatientDetails.ContactPerson = DBNullCheck(idr("Contact Person"))
                objPatientDetails.diet = DBNullCheck(idr("Diet"))
                objPatientDetails.DOB = DBNullCheck(idr("DOB"))
                objPatientDetails.Email = DBNullCheck(idr("Email"))
                ' FirstName and RegistrationDate are read without DBNullCheck, so the procedure
                ' must supply non-null values for them.
                objPatientDetails.FirstName = idr("FirstName")
                objPatientDetails.Gender = DBNullCheck(idr("Gender"))
                objPatientDetails.image = DBNullCheck(idr("Image"))
                objPatientDetails.language = DBNullCheck(idr("Language"))
                objPatientDetails.LastName = DBNullCheck(idr("LastName"))
                objPatientDetails.MaritalStatus = DBNullCheck(idr("MaritalStatus"))
                objPatientDetails.MobileNo = DBNullCheck(idr("Mobile No"))
                objPatientDetails.Occupation = DBNullCheck(idr("Occupation"))
                ' The ID comes from the argument, not from the row, so the procedure does not need
                ' to return a patient ID column.
                objPatientDetails.PatientId = ID
                objPatientDetails.PatientType = DBNullCheck(idr("PatientType"))
                objPatientDetails.RefByDoc = DBNullCheck(idr("RefByDoc"))
                objPatientDetails.RegistrationDate = CDate(idr("RegistrationDate"))
                objPatientDetails.religion = DBNullCheck(idr("Religion"))
                objPatientDetails.Remarks = DBNullCheck(idr("Remarks"))
                objPatientDetails.siblingBrother = DBNullCheck(idr("SiblingBrother"))
                objPatientDetails.siblingSister = DBNullCheck(idr("SiblingSister"))
                objPatientDetails.SurName = DBNullCheck(idr("SurName"))
                objPatientDetails.TelephoneNo = DBNullCheck(idr("Telephone No"))
            End If
            ' The main reader is closed before the guardian query runs, so the two readers are not
            ' open at the same moment.
            If Not (idr.IsClosed) Then idr.Close()
            ' The guardians as AddPatientGuardianInfo stores them.
            If objPatientDetails IsNot Nothing Then
                ' This query is parameterised, unlike the EXEC text above. Its seven columns are
                ' the seven values AddPatientGuardianInfo writes after the patient ID.
                Dim cmd As DbCommand = db.GetSqlStringCommand("SELECT GuardianName, RelationshipID, ContactNo, HealthStatus, Age, Complaints, Notes FROM PatientGuardians WHERE PatientID = @PatientID")
                db.AddInParameter(cmd, "@PatientID", DbType.Int32, ID)
                Dim gdr As IDataReader = db.ExecuteReader(cmd)
                While gdr.Read
                    objPatientDetails.PatientGuardians.Add(New PatientGuardian With {.GuardianName = DBNullCheck(gdr("GuardianName")),
                        .RelationshipID = DBNullCheck(gdr("RelationshipID")), .ContactNo = DBNullCheck(gdr("ContactNo")),
                        .healthStatus = DBNullCheck(gdr("HealthStatus")), .age = DBNullCheck(gdr("Age")),
                        .Complaints = DBNullCheck(gdr("Complaints")), .notes = DBNullCheck(gdr("Notes"))})
                End While
                gdr.Close()
            End If
        Catch ex As Exception
            ' Any failure closes the main reader if it was opened and then passes the exception on
            ' to the caller.
            If idr IsNot Nothing Then idr.Close()
            Throw ex
        End Try

        Return objPatientDetails
    End Function

    ''' <summary>
    ''' Returns every registration row as a list, which is empty when the table has no rows.
    ''' </summary>
    Public Overrides Function GetPatientList() As List(Of PatientRegistration)
        Dim idr As IDataReader = Nothing
        Try
            ' "order by 1" sorts by the first column of the table as the SELECT * returns it.
            SQLQuery = "Select * From PatientRegistration order by 1"
            idr = db.ExecuteReader(CommandType.Text, SQLQuery)
            Dim plst As New List(Of PatientRegistration)
            While idr.Read()
                Dim objPatient As New PatientRegistration
                ' PatientId, Gender and Age are converted directly with CLng, CBool and CDbl, so a
                ' null in any of them raises an error here. GetPatientByID passes the same fields
                ' through DBNullCheck instead.
                objPatient.PatientId = CLng(idr("PatientId"))
                objPatient.FirstName = idr("FirstName")
                objPatient.LastName = DBNullCheck(idr("LastName"))
                objPatient.SurName = DBNullCheck(idr("SurName"))
                objPatient.Gender = CBool(idr("Gender"))
                objPatient.Address = DBNullCheck(idr("Address"))
                objPatient.TelephoneNo = DBNullCheck(idr("Telephone No"))
                objPatient.MobileNo = DBNullCheck(idr("Mobile No"))
                objPatient.ContactPerson = DBNullCheck(idr("Contact Person"))
                objPatient.Email = DBNullCheck(idr("Email"))
                objPatient.Remarks = DBNullCheck(idr("Remarks"))
                objPatient.RegistrationDate = CDate(idr("RegistrationDate"))
                objPatient.RefByDoc = DBNullCheck(idr("RefByDoc"))


                ' IIf evaluates both branches before choosing, which does no harm here because
                ' both branches only read the column. A null DOB becomes Nothing.
                objPatient.DOB = IIf(IsDBNull(idr("DOB")), Nothing, idr("DOB"))

                objPatient.Age = CDbl(idr("Age"))
                objPatient.Occupation = DBNullCheck(idr("Occupation"))
                plst.Add(objPatient)
            End While
            If Not (idr.IsClosed) Then idr.Close()
            Return plst
        Catch ex As Exception
            If idr IsNot Nothing Then idr.Close()
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lists admitted patients. The command type is StoredProcedure, so SQLQuery holds the bare
    ''' procedure name rather than EXEC text.
    ''' </summary>
    Public Overrides Function GetIPDPatientList() As List(Of AdmissionDisplay)
        Try
            Dim idr As IDataReader = Nothing
            SQLQuery = "Proc_GetAdmittedPatientList"
            idr = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            Dim plst As New List(Of AdmissionDisplay)
            While idr.Read()
                Dim objPatient As New AdmissionDisplay
                ' AdminssionId is filled from the PatientAdmissionID column.
                objPatient.AdminssionId = CLng(idr("PatientAdmissionID"))
                objPatient.PatientId = CLng(idr("PatientId"))
                objPatient.FirstName = idr("FirstName")
                objPatient.LastName = DBNullCheck(idr("LastName"))
                objPatient.SurName = DBNullCheck(idr("SurName"))
                objPatient.Gender = CBool(idr("Gender"))
                objPatient.Address = DBNullCheck(idr("Address"))
                objPatient.TelephoneNo = DBNullCheck(idr("Telephone No"))
                objPatient.MobileNo = DBNullCheck(idr("Mobile No"))
                objPatient.ContactPerson = DBNullCheck(idr("Contact Person"))
                objPatient.Age = CDbl(idr("Age"))
                objPatient.AdminssionDate = CDate(idr("AdminssionDate"))
                ' Complaints and Room are filled from the Diseases and RoomNo columns with CStr,
                ' so nulls in either column raise an error.
                objPatient.Complaints = CStr(idr("Diseases"))
                objPatient.Room = CStr(idr("RoomNo"))
                ' RoomID takes the raw column value, and Visual Basic converts it to the
                ' property's type at assignment.
                objPatient.RoomID = idr("RoomID")
                plst.Add(objPatient)
            End While
            If Not (idr.IsClosed) Then idr.Close()
            Return plst
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Builds name and ID lookup entries for every registered patient.
    ''' </summary>
    Public Overrides Function GetPatientNameIDList() As List(Of Lookups)
        Try
            Dim idr As IDataReader = Nothing
            ' The list is sorted by FirstName, the first selected column.
            SQLQuery = "Select FirstName,LastName,SurName,PatientId From PatientRegistration order by 1"
            idr = db.ExecuteReader(CommandType.Text, SQLQuery)
            Dim plst As New List(Of Lookups)
            While idr.Read()
                Dim objPatient As New Lookups
                Dim strName As String
                ' The display name is FirstName followed by LastName and SurName, each added with
                ' one space only when it is not null; for example "A", null and "C" give "A C".
                strName = idr("FirstName")
                If Not IsDBNull(idr("LastName")) Then
                    strName = strName & " " & idr("LastName")
                End If
                If Not IsDBNull(idr("SurName")) Then
                    strName = strName & " " & idr("SurName")
                End If
                objPatient.Name = strName
                objPatient.ID = idr("PatientId")
                plst.Add(objPatient)

            End While
            If Not (idr.IsClosed) Then idr.Close()
            Return plst
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' For a new record, it inserts the registration, copies the returned key onto the object and
    ''' then saves the guardians. It returns the patient ID, or 0 when the insert yields no value.
    ''' </summary>
    Public Overrides Function SavePatient(ByVal PatientObject As PatientRegistration, ByVal Mode As FormAction) As Integer
        Dim args() As Object
        ' The 28 values are bound by position to Proc_Insert_PatientRegistration, so the count and
        ' order must stay in step with that procedure's parameters.
        args = New Object() {PatientObject.FirstName, PatientObject.LastName, PatientObject.SurName, _
                             PatientObject.Gender, PatientObject.Address, _
                             PatientObject.TelephoneNo, PatientObject.MobileNo, PatientObject.ContactPerson, _
                             PatientObject.Email, PatientObject.Remarks, PatientObject.PatientType, _
                             PatientObject.RegistrationDate, _
                             PatientObject.RefByDoc, _
                             PatientObject.DOB, PatientObject.Age, PatientObject.Occupation, _
                             PatientObject.AssignedDr, _
                             PatientObject.MaritalStatus, PatientObject.CreatedBy, PatientObject.language, _
                             PatientObject.religion, _
                             PatientObject.bloodGroup, PatientObject.diet, _
                             PatientObject.siblingBrother, PatientObject.siblingSister, PatientObject.childBoys, PatientObject.childGirl, _
                             PatientObject.image}
        Dim patientid As Object
        If Mode = FormAction.NewRecord Then
            ' ExecuteScalar returns the first column of the first row, so the procedure must
            ' select the new patient ID.
            patientid = db.ExecuteScalar("Proc_Insert_PatientRegistration", args)
            ' An empty scalar result returns 0 before the guardians are saved.
            If patientid Is Nothing Then Return 0

            PatientObject.PatientId = CLng(patientid)

            ' The message box is modal, so guardian saving does not start until the user closes
            ' it.
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Update Then
            ReDim Preserve args(15)
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        ' Guardians are saved in both modes using the current PatientId. CInt narrows the stored
        ' ID, so an ID above the Integer range would overflow here.
        AddPatientGuardianInfo(CInt(PatientObject.PatientId), PatientObject.PatientGuardians, Mode)


        ' The PatientId value is narrowed to the Integer return type.
        Return PatientObject.PatientId
    End Function

    ''' <summary>
    ''' In Update mode, it deletes all of the patient's guardians and then inserts the collection,
    ''' so the collection fully replaces what was stored. An empty collection in Update mode leaves
    ''' the patient with no guardians.
    ''' </summary>
    Private Sub AddPatientGuardianInfo(ByVal PatientID As Integer, ByVal guards As ObservableCollection(Of PatientGuardian), ByVal Mode As FormAction)
        ' The array starts with just the patient ID, which is the single value the delete
        ' procedure receives.
        Dim args As Object() = {PatientID}
        'delete existing guardian
        If Mode = FormAction.Update Then
            db.ExecuteNonQuery("Proc_Delete_PatientGuardians", args)
        End If
        ' ReDim Preserve grows the array to eight slots and keeps the ID in slot 0. Slots 1 to 7
        ' are overwritten for each guardian, so one array serves every insert.
        ReDim Preserve args(7)
        ' A null collection raises an error here, after any Update-mode delete has already run.
        For Each g In guards
            args(1) = g.GuardianName
            args(2) = g.RelationshipID
            args(3) = g.ContactNo
            args(4) = g.healthStatus
            args(5) = g.age
            args(6) = g.Complaints
            args(7) = g.notes
            db.ExecuteNonQuery("Proc_Insert_PatientGuardians", args)
        Next
    End Sub

    ''' <summary>
    ''' Inserts one admission from seven positional values. It returns -1 whatever the outcome, and
    ''' database errors reach the caller.
    ''' </summary>
    Public Overrides Function SavePatientAdmission(ByVal patientID As Integer, ByVal patientObject As PatientAddmissionInfo) As Integer
        Dim args As Object() = {patientID, patientObject.AdminssionDate, patientObject.WardID, patientObject.DepartmentID, patientObject.RoomID, _
                               patientObject.Complaints, patientObject.Remarks}
        db.ExecuteNonQuery("Proc_Insert_PatientAddmissionInfo", args)
        Return -1
    End Function
    ''' <summary>
    ''' Saves the bill payment through BillingDataLayer, passing Nothing as its second argument, and
    ''' then links patient, payment and receipt IDs. GetIPDPatientByID reads these links back, and
    ''' the method returns the payment ID it obtained.
    ''' </summary>
    Public Overrides Function SavePaymentDetails(ByVal PatientID As Integer, ByVal ReceivedID As Integer, ByVal FormMode As FormAction, BillPaymentDetails As BillPayDetails) As Integer
        Dim dl As New BillingDataLayer
        Dim BillPayID As Integer
        BillPayID = dl.SavePaymentDetails(PatientID, Nothing, FormMode, BillPaymentDetails)
        Dim args As Object() = {PatientID, BillPayID, ReceivedID}
        ' The link row is written only for new records; in other modes, the BillingDataLayer call
        ' still runs.
        If FormMode = FormAction.NewRecord Then
            db.ExecuteNonQuery("Proc_InsertPatientPayDetails", args)
        End If
        Return BillPayID


    End Function
    ''' <summary>
    ''' For a new record, it inserts the visit row. In both modes it then calls the problem,
    ''' prescription, finding and diagnosis savers in that order.
    ''' </summary>
    Public Overrides Function SavePatientVisits(sender As PatientVisit, Mode As FormAction) As Integer
        Try
            ' The nine values are bound by position to Proc_Insert_PatientVisits.
            Dim args As Object() = {sender.patientID, sender.visitID, sender.visitDataTime, sender.consultingDoc, _
                                    sender.consultationRoom, sender.visitStatus, sender.compalinedComplaints, _
                                    sender.followUpID, sender.visitNote}

            If Mode = FormAction.NewRecord Then
                db.ExecuteNonQuery("Proc_Insert_PatientVisits", args)
                MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
            ElseIf Mode = FormAction.Update Then
                ReDim Preserve args(15)
                MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
            End If

            ' Each list must be non-null, because every saver loops over its list. Rows written by
            ' earlier savers stay in place if a later step fails.
            SavePatientProblems(sender.patientID, sender.visitID, sender.ProblemList, Mode)
            SavePatientPrescription(sender.patientID, sender.visitID, sender.TreatmentList, Mode)
            SavePatientExamFinding(sender.patientID, sender.visitID, sender.findingList, Mode)
            SavePatientDiagnosis(sender.patientID, sender.visitID, sender.DiagnosisList, Mode)
        Catch ex As Exception
            ' Any exception is caught here. Converted to the Integer result, False gives 0 and
            ' True gives -1.
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Each problem gets 13 values, the second being its 1-based position in the list; for example,
    ''' the third problem is written with 3. Rows are inserted only when Mode is NewRecord.
    ''' </summary>
    Public Function SavePatientProblems(ByVal patientId As Integer, ByVal VisitID As Integer, ByVal sender As ObservableCollection(Of PatientProblem), ByVal Mode As FormAction) As Integer
        Dim indx As Integer = 0
        For Each s In sender
            ' A fresh array is built for each item, so no value carries over from the previous
            ' problem.
            Dim args(12) As Object
            indx += 1
            args(0) = patientId
            args(1) = indx
            args(2) = VisitID
            args(3) = s.reportedDateTime
            args(4) = s.reportedDr
            args(5) = s.problem
            args(6) = s.period
            args(7) = s.problemPeriod
            args(8) = s.problemTiming
            args(9) = s.problemDuration
            args(10) = s.problemLocation
            args(11) = s.severity
            args(12) = s.comments

            If Mode = FormAction.NewRecord Then
                db.ExecuteNonQuery("Proc_Insert_PatientProblems", args)
            ElseIf Mode = FormAction.Update Then
                ReDim Preserve args(15)
            End If
        Next
    End Function
    ''' <summary>
    ''' Each prescription gets eight positional values, numbered from 1 in list order like the
    ''' problems, and is inserted only when Mode is NewRecord.
    ''' </summary>
    Public Function SavePatientPrescription(ByVal patientId As Integer, ByVal VisitID As Integer, ByVal sender As ObservableCollection(Of PatientPrescription), ByVal Mode As FormAction) As Integer
        Dim indx As Integer = 0
        For Each s In sender
            Dim args(7) As Object
            indx += 1
            args(0) = patientId
            args(1) = indx
            args(2) = VisitID
            args(3) = s.medicineItemID
            args(4) = s.dosage
            args(5) = s.frequency
            args(6) = s.duaration
            args(7) = s.periods
            If Mode = FormAction.NewRecord Then
                db.ExecuteNonQuery("Proc_Insert_PatientPrescription", args)
            ElseIf Mode = FormAction.Update Then
                ReDim Preserve args(15)
            End If
        Next
    End Function
    ''' <summary>
    ''' Each exam finding gets five positional values: patient, 1-based position, visit, category
    ''' and findings. It is inserted only when Mode is NewRecord.
    ''' </summary>
    Public Function SavePatientExamFinding(ByVal patientId As Integer, ByVal VisitID As Integer, ByVal sender As ObservableCollection(Of PatientExamFinding), ByVal Mode As FormAction) As Integer
        Dim indx As Integer = 0
        For Each s In sender
            Dim args(4) As Object
            indx += 1
            args(0) = patientId
            args(1) = indx
            args(2) = VisitID
            args(3) = s.findCategory
            args(4) = s.findings
            If Mode = FormAction.NewRecord Then
                db.ExecuteNonQuery("Proc_Insert_PatientExamFinding", args)
            ElseIf Mode = FormAction.Update Then
                ReDim Preserve args(15)
            End If
        Next
    End Function
    ''' <summary>
    ''' Each diagnosis gets six positional values, numbered from 1. The procedure name must match
    ''' the database exactly as written here.
    ''' </summary>
    Public Function SavePatientDiagnosis(ByVal patientId As Integer, ByVal VisitID As Integer, ByVal sender As ObservableCollection(Of PatientDiagnosis), ByVal Mode As FormAction) As Integer
        Dim indx As Integer = 0
        For Each s In sender
            indx += 1
            Dim args(5) As Object
            args(0) = patientId
            args(1) = indx
            args(2) = VisitID
            args(3) = s.ID
            args(4) = s.diagnosisDateTime
            args(5) = s.status
            If Mode = FormAction.NewRecord Then
                db.ExecuteNonQuery("Proc_Insert_PatienDiagnosis", args)
            ElseIf Mode = FormAction.Update Then
                ReDim Preserve args(15)
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns a new PatientVisitInfo even when no row comes back, so a missing visit shows up only
    ''' as default field values. Only the first row is read.
    ''' </summary>
    Public Overrides Function GetPatientLastVisitInfo(ID As Integer) As PatientVisitInfo
        Dim objpatientinfo As New PatientVisitInfo
        Try
            ' The ID is joined into EXEC text, as in GetPatientByID.
            SQLQuery = "Exec Proc_GetPatienLastVisitInfo " & ID
            Dim idr As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)

            If idr.Read Then
                objpatientinfo.Age = DBNullCheck(idr("Age"))
                objpatientinfo.Complain = DBNullCheck(idr("Problem"))
                objpatientinfo.Doctor = DBNullCheck(idr("Doc"))
                objpatientinfo.LastVisit = DBNullCheck(idr("VisitDataTime"))
                objpatientinfo.VisitID = DBNullCheck(idr("VisitID"))
            End If
            idr.Close()
        Catch ex As Exception
            Throw ex
        End Try

        Return objpatientinfo
    End Function

    ''' <summary>
    ''' Returns one entry per visit row, or an empty list when there are none. Unlike the last-visit
    ''' lookup, it fills VisitNote and VisitStatus and leaves Age unset.
    ''' </summary>
    Public Overrides Function GetPatientVisitInfo(ID As Integer) As List(Of PatientVisitInfo)
        Dim patientinfo As New List(Of PatientVisitInfo)
        Try
            SQLQuery = "Exec Proc_GetPatienVisitInfo " & ID
            Dim idr As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)

            While idr.Read
                Dim objpatientinfo As New PatientVisitInfo
                objpatientinfo.Complain = DBNullCheck(idr("Problem"))
                objpatientinfo.Doctor = DBNullCheck(idr("Doc"))
                objpatientinfo.LastVisit = DBNullCheck(idr("VisitDataTime"))
                objpatientinfo.VisitID = DBNullCheck(idr("VisitID"))
                objpatientinfo.VisitNote = DBNullCheck(idr("VisitNote"))
                objpatientinfo.VisitStatus = DBNullCheck(idr("VisitStatus"))
                patientinfo.Add(objpatientinfo)
            End While
            idr.Close()
        Catch ex As Exception
            Throw ex
        End Try

        Return patientinfo
    End Function


    ''' <summary>
    ''' The four lists are created before any read, so the caller always gets non-null collections.
    ''' An exception closes the open reader and is thrown on to the caller. If no visit row exists,
    ''' the visit fields keep their defaults.
    ''' </summary>
    Public Overrides Function GetPatientVisitCompleteInfo(PatientID As Integer, VisitID As Integer) As PatientVisit
        Dim objPatientVisit As New PatientVisit
        Dim idr As IDataReader = Nothing
        Try
            objPatientVisit.ProblemList = New ObservableCollection(Of HMSLibrary.PatientProblem)
            objPatientVisit.findingList = New ObservableCollection(Of HMSLibrary.PatientExamFinding)
            objPatientVisit.DiagnosisList = New ObservableCollection(Of HMSLibrary.PatientDiagnosis)
            objPatientVisit.TreatmentList = New ObservableCollection(Of HMSLibrary.PatientPrescription)
            ' The same two values, patient ID then visit ID, are passed by position to all five
            ' procedures below.
            Dim args(1) As Object
            args(0) = PatientID
            args(1) = VisitID
            SQLQuery = "Proc_GetPatientVisit"
            idr = db.ExecuteReader(SQLQuery, args)
            If idr.Read Then
                ' CompalinedDiseases and ConsultingDoc are converted with CInt, so nulls in those
                ' columns raise an error and close the reader in the Catch.
                objPatientVisit.visitDataTime = idr("VisitDataTime")
                objPatientVisit.compalinedComplaints = CInt(idr("CompalinedDiseases"))
                objPatientVisit.consultingDoc = CInt(idr("ConsultingDoc"))
                objPatientVisit.visitNote = DBNullCheck(idr("VisitNote"))
            End If
            idr.Close()
            SQLQuery = "Proc_GetPatientVisitProblems"
            idr = db.ExecuteReader(SQLQuery, args)
            While idr.Read
                Dim objProblem As New PatientProblem
                ' The read side fills the display-name properties (problemName, severityName and
                ' the rest), not the fields SavePatientProblems writes.
                objProblem.problemName = idr("Problem")
                objProblem.reportedDateTime = idr("ReportedDateTime")
                objProblem.period = CInt(DBNullCheck(idr("Period")))
                objProblem.severityName = DBNullCheck(idr("Severity"))
                objProblem.problemPeriodName = DBNullCheck(idr("ProblemPeriod"))
                objProblem.problemTimingName = DBNullCheck(idr("ProblemTiming"))
                objProblem.problemDurationName = DBNullCheck(idr("ProblemDuration"))
                objProblem.problemLocationName = DBNullCheck(idr("ProblemLocation"))
                objPatientVisit.ProblemList.Add(objProblem)
            End While
            idr.Close()

            SQLQuery = "Proc_GetPatientVisitPrescription"
            idr = db.ExecuteReader(SQLQuery, args)
            While idr.Read
                Dim objPrescription As New PatientPrescription
                ' medicineItem takes the Name column, while SavePatientPrescription writes
                ' medicineItemID.
                objPrescription.medicineItem = idr("Name")
                objPrescription.frequencyName = DBNullCheck(idr("Frequency"))
                objPrescription.dosage = DBNullCheck(idr("Dosage"))
                objPrescription.duaration = DBNullCheck(idr("Duaration"))
                objPrescription.periods = DBNullCheck(idr("Periods"))
                objPatientVisit.TreatmentList.Add(objPrescription)
            End While
            idr.Close()

            SQLQuery = "Proc_GetPatientVisitExamFinding"
            idr = db.ExecuteReader(SQLQuery, args)
            While idr.Read
                Dim objFinding As New PatientExamFinding
                ' FindCategory and Findings are read without a null check, so the procedure must
                ' return values for both.
                objFinding.findCategoryName = idr("FindCategory")
                objFinding.findingsName = idr("Findings")
                objPatientVisit.findingList.Add(objFinding)
            End While
            idr.Close()
            SQLQuery = "Proc_GetPatientVisitDiagnosis"
            idr = db.ExecuteReader(SQLQuery, args)
            While idr.Read
                Dim objDiagnosis As New PatientDiagnosis
                objDiagnosis.Name = idr("Diagnosis")
                objDiagnosis.diagnosisDateTime = DBNullCheck(idr("DiagnosisDate"))
                objDiagnosis.status = DBNullCheck(idr("Status"))
                objPatientVisit.DiagnosisList.Add(objDiagnosis)
            End While
            idr.Close()
        Catch ex As Exception
            If idr IsNot Nothing Then idr.Close()
            Throw ex
        End Try

        Return objPatientVisit
    End Function

    ''' <summary>
    ''' Returns Nothing when no admission row exists. The payment query still runs in that case, but
    ''' its rows are discarded.
    ''' </summary>
    Public Overrides Function GetIPDPatientByID(ID As Integer) As PatientAddmissionInfo
        Dim objPatientDetails As PatientAddmissionInfo = Nothing
        Try
            SQLQuery = "EXEC Proc_GetIPDPatientByID " & ID
            ' Get all from PatientRegistration
            Dim idr As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)

            If idr.Read Then
                objPatientDetails = New PatientAddmissionInfo
                objPatientDetails.AdminssionID = CLng(idr("PatientAdmissionID"))
                objPatientDetails.AdminssionDate = CDate(idr("AdminssionDate"))
                objPatientDetails.WardID = DBNullCheck(idr("WardID"))
                objPatientDetails.DepartmentID = DBNullCheck(idr("DeptID"))
                ' RoomID is filled from the RoomNo column.
                objPatientDetails.RoomID = DBNullCheck(idr("RoomNo"))
                objPatientDetails.Complaints = DBNullCheck(idr("Diseases"))
                objPatientDetails.Remarks = DBNullCheck(idr("Remarks"))
                objPatientDetails.IsDischarged = DBNullCheck(idr("IsDischarged"))
                objPatientDetails.DischargeDate = DBNullCheck(idr("DischargeDate"))
                objPatientDetails.DischargeBill = DBNullCheck(idr("DischargeBill"))
                ' PatientId is taken from the row rather than from the argument.
                objPatientDetails.PatientId = idr("PatientID")
            End If
            If Not (idr.IsClosed) Then idr.Close()
            ' The payment history: the patient's payments that SavePaymentDetails recorded.
            idr = db.ExecuteReader("Proc_GetPatientPayDetails", ID)

            While idr.Read
                Dim objPayment As New BillPayDetails
                objPayment.BillID = DBNullCheck(idr("BillPayID"))
                objPayment.Amount = DBNullCheck(idr("Amount"))
                objPayment.BankName = DBNullCheck(idr("BankName"))
                objPayment.Cheque_CC_No = DBNullCheck(idr("Cheque_CC_No"))
                objPayment.ChequeDate = DBNullCheck(idr("ChequeDate"))
                objPayment.PayModeName = DBNullCheck(idr("Paymode"))

                ' Payments are added straight into PayHistory, so a new PatientAddmissionInfo must
                ' already hold that collection.
                If objPatientDetails IsNot Nothing Then objPatientDetails.PayHistory.Add(objPayment)
            End While
            If Not (idr.IsClosed) Then idr.Close()
        Catch ex As Exception
            Throw ex
        End Try

        Return objPatientDetails
    End Function

    ''' <summary>
    ''' Fourteen positional values make one general exam row, inserted only when Mode is NewRecord;
    ''' any exception is passed on to the caller.
    ''' </summary>
    Public Overrides Function SavePatientExam(ByVal sender As PatientGeneralExmination, ByVal Mode As FormAction) As Integer
        Try
            Dim args(13) As Object
            args(0) = sender.patientId
            args(1) = sender.examDate
            args(2) = sender.examByDr
            args(3) = sender.pulse
            args(4) = sender.temperature
            args(5) = sender.respiration
            args(6) = sender.bpup
            args(7) = sender.bpdown
            args(8) = sender.heartRate
            args(9) = sender.height
            args(10) = sender.weight
            args(11) = sender.healthStatus
            args(12) = sender.notes
            args(13) = sender.headcircumference
            If Mode = FormAction.NewRecord Then
                db.ExecuteNonQuery("Proc_InsertPatientGeneralExminations", args)
            ElseIf Mode = FormAction.Update Then
                ReDim Preserve args(15)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds the same display names as GetPatientNameIDList, but from the procedure's result, so
    ''' the order is whatever the procedure returns.
    ''' </summary>
    Public Overrides Function GetIPDPatientNameIDList() As List(Of Lookups)
        Try
            Dim idr As IDataReader = Nothing
            SQLQuery = "Exec Proc_GetIPDPatientList"
            idr = db.ExecuteReader(CommandType.Text, SQLQuery)
            Dim plst As New List(Of Lookups)
            While idr.Read()
                Dim objPatient As New Lookups
                Dim strName As String
                strName = idr("FirstName")
                If Not IsDBNull(idr("LastName")) Then
                    strName = strName & " " & idr("LastName")
                End If
                If Not IsDBNull(idr("SurName")) Then
                    strName = strName & " " & idr("SurName")
                End If
                objPatient.Name = strName
                objPatient.ID = idr("PatientId")

                plst.Add(objPatient)

            End While
            If Not (idr.IsClosed) Then idr.Close()
            Return plst
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
