' Declares the abstract contract a patient data back end must fulfil: listing outpatients and
' admitted patients, fetching one patient or admission by ID, and saving registrations,
' admissions, payments, visits and general examinations. A concrete subclass that is not itself
' MustInherit has to override all fourteen functions.
Imports HMSLibrary

Public MustInherit Class PatientDataProvider
    Public MustOverride Function GetPatientList() As List(Of PatientRegistration)
    Public MustOverride Function GetIPDPatientList() As List(Of AdmissionDisplay)
    ''' <summary>
    ''' These two return Lookups items rather than full records, for outpatients and admitted
    ''' patients respectively.
    ''' </summary>
    Public MustOverride Function GetPatientNameIDList() As List(Of Lookups)
    Public MustOverride Function GetIPDPatientNameIDList() As List(Of Lookups)
    Public MustOverride Function GetPatientByID(ByVal ID As Integer) As PatientRegistration
    Public MustOverride Function GetIPDPatientByID(ByVal ID As Integer) As PatientAddmissionInfo
    ''' <summary>
    ''' Each save function takes a FormAction mode and returns an Integer to the caller.
    ''' </summary>
    Public MustOverride Function SavePatient(ByVal patientObject As PatientRegistration, ByVal Mode As FormAction) As Integer
    Public MustOverride Function SavePatientAdmission(ByVal patientID As Integer, ByVal patientObject As PatientAddmissionInfo) As Integer
    Public MustOverride Function SavePaymentDetails(ByVal PatientID As Integer, ByVal ReceivedID As Integer, ByVal FormMode As FormAction, ByVal BillPaymentDetails As BillPayDetails) As Integer
    Public MustOverride Function SavePatientVisits(ByVal sender As PatientVisit, ByVal Mode As FormAction) As Integer
    Public MustOverride Function SavePatientExam(ByVal sender As PatientGeneralExmination, ByVal Mode As FormAction) As Integer
    ''' <summary>
    ''' This returns a single visit record, while GetPatientVisitInfo below returns a list of them
    ''' for the same ID parameter.
    ''' </summary>
    Public MustOverride Function GetPatientLastVisitInfo(ByVal ID As Integer) As PatientVisitInfo
    Public MustOverride Function GetPatientVisitInfo(ByVal ID As Integer) As List(Of PatientVisitInfo)
    Public MustOverride Function GetPatientVisitCompleteInfo(ByVal PatientID As Integer, ByVal VisitID As Integer) As PatientVisit

End Class
