' Declares the abstract contract for reading and saving the application's reference data, so
' callers can work against one base type while a derived class supplies the storage access. Every
' member is MustOverride, so a concrete provider must implement all of them before it can be
' instantiated. Most entities follow a pair pattern: a Get method returning a list or a single
' record, and a Save method taking the record plus a FormAction mode. Several Get methods return
' the shared Lookups type instead of the full entity, giving lighter lists for selection.
Imports System.Collections.ObjectModel
Imports HMSLibrary
''' <summary>
''' The class declares no fields or constructor, so any state a provider needs has to be declared in
''' the derived class.
''' </summary>
Public MustInherit Class MasterDataProvider
    ''' <summary>
    ''' The result is a LoginInfo rather than a Boolean, so the shape returned for a failed match is
    ''' left to the implementation.
    ''' </summary>
    Public MustOverride Function ValidateUser(ByVal UserName As String, ByVal Password As String) As LoginInfo
    Public MustOverride Function GetVendorList() As List(Of Vendor)
    Public MustOverride Function GetVendorByID(ByVal ID As Integer) As Vendor
    ''' <summary>
    ''' Save methods share this shape: the entity plus a FormAction telling the implementation which
    ''' kind of write to perform, so one method per entity covers every mode.
    ''' </summary>
    Public MustOverride Function SaveVendor(ByVal VendorObject As Vendor, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetItemList() As List(Of ItemsService)
    Public MustOverride Function GetItemServiceList() As List(Of ItemsService)
    Public MustOverride Function GetMedicineItemList() As List(Of MedicineItemsDtl)
    Public MustOverride Function GetItemByID(ByVal ID As Integer) As ItemsService
    ''' <summary>
    ''' Unlike the other Save methods, this returns Integer rather than Boolean, so its result
    ''' cannot be read as a simple flag.
    ''' </summary>
    Public MustOverride Function SaveItem(ByVal ItemObject As ItemsService, ByVal Mode As FormAction) As Integer
    Public MustOverride Function SaveMedicine(ByVal MedicineObject As MedicineItemsDtl, ByVal Mode As FormAction) As Boolean
    ''' <summary>
    ''' Overloaded with the parameterless GetLookupList below; Visual Basic picks this version when
    ''' a type number is passed.
    ''' </summary>
    Public MustOverride Function GetLookupList(ByVal LookupType As Integer) As List(Of Lookups)
    Public MustOverride Function GetLookupTypeList() As List(Of Lookups)
    Public MustOverride Function GetLookupList() As List(Of Lookups)
    Public MustOverride Function SaveLookup(ByVal LookupObject As Lookups, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetLookupByID(ByVal ID As Integer) As Lookups
    Public MustOverride Function GetCompanyInfo() As CompanyInfo
    ''' <summary>
    ''' Takes no FormAction, unlike the other Save methods, so the implementation alone decides what
    ''' kind of write to perform.
    ''' </summary>
    Public MustOverride Function SaveCompanyInfo(ByVal CompanyInfoObject As CompanyInfo) As Boolean
    Public MustOverride Function GetFinYearList() As List(Of FinancialYear)
    Public MustOverride Function GetBanksList() As List(Of Banks)
    Public MustOverride Function SaveBanks(ByVal BankObject As Banks, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetDepartmentsList() As List(Of Departments)
    Public MustOverride Function SaveDepartments(ByVal DepartmentObject As Departments, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetComplaintsList() As List(Of Complaints)
    Public MustOverride Function SaveComplaints(ByVal ComplaintObject As Complaints, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetDoctorsList() As List(Of Doctors)
    Public MustOverride Function GetDoctorsLookList() As List(Of Lookups)
    Public MustOverride Function SaveDoctors(ByVal DoctorObject As Doctors, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetEmployeesList() As List(Of Employees)
    Public MustOverride Function GetEmployeesLookList() As List(Of Lookups)
    Public MustOverride Function SaveEmployees(ByVal EmployeeObject As Employees, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetRoomsLookupList() As List(Of Lookups)
    Public MustOverride Function GetRoomsList() As List(Of Rooms)
    Public MustOverride Function SaveRooms(ByVal RoomObject As Rooms, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetUsersList() As List(Of Users)
    Public MustOverride Function SaveUsers(ByVal UserObject As Users, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetWardsList() As List(Of Wards)
    Public MustOverride Function SaveWards(ByVal WardObject As Wards, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetModuleList(ByVal ProfileID As Integer) As List(Of ModulePermissions)
    Public MustOverride Function SaveUserProfile(ByVal sender As UserProfile, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetUserProfile() As List(Of Lookups)
    Public MustOverride Function SaveBillTemplate(ByVal sender As BillTemplate, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetBillTemplate() As List(Of Lookups)
    ''' <summary>
    ''' Template contents reuse ItemsService, the same type GetItemList returns, so template items
    ''' and catalogue items share one shape.
    ''' </summary>
    Public MustOverride Function GetTemplateItemsList(ByVal TemplateID As Integer) As List(Of ItemsService)
    Public MustOverride Function GetAlertsList() As List(Of Alerts)
    Public MustOverride Function SaveAlert(ByVal sender As Alerts, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetFindingsList() As List(Of Finding)
    Public MustOverride Function GetFindingsCategoryList(ByVal category As Integer) As List(Of Finding)
    Public MustOverride Function SaveFinding(ByVal sender As Finding, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetInvestigationList() As List(Of Investigation)
    Public MustOverride Function SaveInvestigation(ByVal sender As Investigation, ByVal Mode As FormAction) As Boolean

    Public MustOverride Function GetProblemsList() As List(Of Problems)
    Public MustOverride Function GetProblemsCategoryWiseList(ByVal categoryID As Integer) As List(Of Problems)
    Public MustOverride Function SaveProblem(ByVal sender As Problems, ByVal Mode As FormAction) As Boolean

    Public MustOverride Function GetTreatmentProceduresList() As List(Of TreatmentProcedure)
    Public MustOverride Function SaveTreatmentProcedures(ByVal sender As TreatmentProcedure, ByVal Mode As FormAction) As Boolean
    ''' <summary>
    ''' The only member returning ObservableCollection instead of List, which is why
    ''' System.Collections.ObjectModel is imported; that collection raises change notifications when
    ''' items are added or removed.
    ''' </summary>
    Public MustOverride Function GetDiagnosisList() As ObservableCollection(Of Diagnosis)
    Public MustOverride Function SaveDiagnosis(ByVal sender As Diagnosis, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetComplaintLookList() As List(Of Lookups)
    ''' <summary>
    ''' Shelf, rack and box numbers come back as Lookups and take no filter argument.
    ''' </summary>
    Public MustOverride Function GetShelfNos() As List(Of Lookups)
    Public MustOverride Function GetRackNos() As List(Of Lookups)
    Public MustOverride Function GetBoxNos() As List(Of Lookups)
    Public MustOverride Function SavePrescriptionTemplate(ByVal sender As PrescriptionTemplate, ByVal Mode As FormAction) As Boolean
    Public MustOverride Function GetPrescriptionTemplate() As List(Of Lookups)
    Public MustOverride Function GetMedicineLookupItems() As List(Of MedicineItemsDtl)
    ''' <summary>
    ''' Template lines come back as PatientPrescription rather than a template-specific type,
    ''' matching the shape of a patient's prescription records.
    ''' </summary>
    Public MustOverride Function GetPrescriptionTemplateItemsList(ByVal TemplateID As Integer) As List(Of PatientPrescription)
End Class
