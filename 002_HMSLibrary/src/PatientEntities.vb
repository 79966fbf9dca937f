Public Class PatientRegistration
    Public Property PatientId As Long
    Public Property FirstName As String = String.Empty
    Public Property LastName As String = String.Empty
    Public Property SurName As String = String.Empty
    Public Property Gender As Boolean
    Public Property Address As String = String.Empty
    Public Property TelephoneNo As String = String.Empty
    Public Property MobileNo As String = String.Empty
    Public Property ContactPerson As String = String.Empty
    Public Property Email As String = String.Empty
    Public Property Remarks As String = String.Empty
    Public Property PatientType As Integer
    Public Property RegistrationDate As Date
    Public Property RefByDoc As String = String.Empty
    Public Property DOB As Date?
    Public Property Age As Double
    Public Property Occupation As String = String.Empty
    Public Property AssignedDr As Integer
    Public Property MaritalStatus As Integer
    Public Property CreatedBy As Integer
    Public Property language As Integer
    Public Property religion As Integer
    Public Property bloodGroup As Integer
    Public Property diet As Integer
    Public Property siblingBrother As Integer
    Public Property siblingSister As Integer
    Public Property childBoys As Integer
    Public Property childGirl As Integer
    Public Property image As Byte()
    Public Property PatientGuardians As New ObservableCollection(Of PatientGuardian)
End Class

Public Class PatientGuardian
    Public Property GuardianName As String = String.Empty
    Public Property RelationshipID As Integer
    Public Property ContactNo As String = String.Empty
    Public Property healthStatus As Integer
    Public Property age As Double
    Public Property Complaints As String = String.Empty
    Public Property notes As String = String.Empty
End Class

''' <summary>
''' A row of the admitted-patients list.
''' </summary>
Public Class AdmissionDisplay
    Public Property AdminssionId As Long
    Public Property PatientId As Long
    Public Property FirstName As String = String.Empty
    Public Property LastName As String = String.Empty
    Public Property SurName As String = String.Empty
    Public Property Gender As Boolean
    Public Property Address As String = String.Empty
    Public Property TelephoneNo As String = String.Empty
    Public Property MobileNo As String = String.Empty
    Public Property ContactPerson As String = String.Empty
    Public Property Age As Double
    Public Property AdminssionDate As Date
    Public Property Complaints As String = String.Empty
    Public Property Room As String = String.Empty
    Public Property RoomID As Integer
End Class

Public Class PatientAddmissionInfo
    Public Property AdminssionID As Long
    Public Property PatientId As Long
    Public Property AdminssionDate As Date
    Public Property WardID As Integer
    Public Property DepartmentID As Integer
    Public Property RoomID As Integer
    Public Property Complaints As String = String.Empty
    Public Property Remarks As String = String.Empty
    Public Property IsDischarged As Boolean
    Public Property DischargeDate As Date?
    Public Property DischargeBill As Integer?
    Public Property PayHistory As New ObservableCollection(Of BillPayDetails)
End Class

Public Class PatientVisitInfo
    Public Property Age As Double
    Public Property Complain As String = String.Empty
    Public Property Doctor As String = String.Empty
    Public Property LastVisit As Date
    Public Property VisitID As Integer
    Public Property VisitNote As String = String.Empty
    Public Property VisitStatus As String = String.Empty
End Class

Public Class PatientVisit
    Public Property patientID As Integer
    Public Property visitID As Integer
    Public Property visitDataTime As Date
    Public Property consultingDoc As Integer
    Public Property compalinedComplaints As Integer
    Public Property consultationRoom As Integer
    Public Property visitStatus As Integer
    Public Property followUpID As Integer
    Public Property visitNote As String = String.Empty
    Public Property ProblemList As New ObservableCollection(Of PatientProblem)
    Public Property findingList As New ObservableCollection(Of PatientExamFinding)
    Public Property DiagnosisList As New ObservableCollection(Of PatientDiagnosis)
    Public Property TreatmentList As New ObservableCollection(Of PatientPrescription)
End Class

''' <summary>
''' A visit's problem: the ids are saved, the names are filled when a visit is read back.
''' </summary>
Public Class PatientProblem
    Public Property reportedDateTime As Date
    Public Property reportedDr As Integer
    Public Property problem As Integer
    Public Property problemName As String = String.Empty
    Public Property period As Integer
    Public Property problemPeriod As Integer
    Public Property problemPeriodName As String = String.Empty
    Public Property problemTiming As Integer
    Public Property problemTimingName As String = String.Empty
    Public Property problemDuration As Integer
    Public Property problemDurationName As String = String.Empty
    Public Property problemLocation As Integer
    Public Property problemLocationName As String = String.Empty
    Public Property severity As Integer
    Public Property severityName As String = String.Empty
    Public Property comments As String = String.Empty
End Class

Public Class PatientExamFinding
    Public Property findCategory As Integer
    Public Property findCategoryName As String = String.Empty
    Public Property findings As Integer
    Public Property findingsName As String = String.Empty
End Class

Public Class PatientDiagnosis
    Inherits BaseMasterInfo
    Public Property diagnosisDateTime As Date
    Public Property status As String = String.Empty
End Class

Public Class PatientGeneralExmination
    Public Property patientId As Integer
    Public Property examDate As Date
    Public Property examByDr As Integer
    Public Property healthStatus As Integer
    Public Property pulse As String = String.Empty
    Public Property temperature As String = String.Empty
    Public Property respiration As String = String.Empty
    Public Property bpup As String = String.Empty
    Public Property bpdown As String = String.Empty
    Public Property heartRate As String = String.Empty
    Public Property height As String = String.Empty
    Public Property weight As String = String.Empty
    Public Property headcircumference As String = String.Empty
    Public Property notes As String = String.Empty
End Class

Public Class PatientAppointment
    Public Property patientId As Long
    Public Property PatientName As String = String.Empty
    Public Property consultingDoc As Integer
    Public Property appDataTime As Date
    Public Property appointmentType As Integer
    Public Property AppointmentTypeName As String = String.Empty
    Public Property appointmentStatus As Integer
    Public Property appConfirm As Boolean?
    Public Property appTentative As Boolean?
End Class

''' <summary>
''' The check-list items are the history form's own list items; the grids take rows of any kind.
''' </summary>
Public Class PatientHistory
    Public Property immunizationItems As New ObservableCollection(Of Object)
    Public Property HabitsItems As New ObservableCollection(Of Object)
    Public Property MedicalHistoryItems As New ObservableCollection(Of Object)
    Public Property AllergyItems As New ObservableCollection(Of Object)
End Class
