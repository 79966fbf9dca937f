''' <summary>
''' Declares the shared enumerations and string constants that forms and data code use to name
''' actions, screens, reports, lookups and search states. FormAction carries the mode a form is in,
''' and its many aliases collapse onto the ADD or EDIT values, so comparisons by value cannot tell
''' them apart. HMSFormName and HMSReports map screens and reports to display or key strings. None
''' of these types hold state, and most enum members take implicit values counted up from zero, so
''' their declaration order fixes their numbers.
''' </summary>
Public Enum FormAction
    ''' <summary>
    ''' None is 0, the default of an unassigned FormAction field, so a form whose mode was never set
    ''' reads as None rather than ADD.
    ''' </summary>
    None
    ADD
    EDIT
    DELETE
    CANCEL
    SEARCH
    ' The forms and data layers name the same two modes by other words; each is an alias.
    AddNew = ADD
    ''' <summary>
    ''' Every alias shares the number of ADD (1), so Select Case and equality treat it as ADD;
    ''' Enum.ToString on such a value may print any of the matching names.
    ''' </summary>
    NewRecord = ADD
    Create = ADD
    CreateNew = ADD
    NewDataMode = ADD
    NewMode = ADD
    Saving = ADD
    SaveNew = ADD
    Save = ADD
    INSERT = ADD
    InsertAction = ADD
    ''' <summary>
    ''' Like the ADD aliases, these all equal EDIT (2).
    ''' </summary>
    Modify = EDIT
    Update = EDIT
    EditMode = EDIT
    EditData = EDIT
    Updating = EDIT
    UpdateMode = EDIT
    UpdateAction = EDIT
    ''' <summary>
    ''' View and ViewData are also EDIT, so code that switches on EDIT runs for a view request too.
    ''' </summary>
    View = EDIT
    ViewData = EDIT
End Enum

Public Enum PurchaseEnum
    Order
    Invoice
    ''' <summary>
    ''' PurchaseOrder equals Order (0) and PurchaseInvoice equals Invoice (1).
    ''' </summary>
    PurchaseOrder = Order
    PurchaseInvoice = Invoice
End Enum

''' <summary>
''' Friend limits this enum to the declaring assembly.
''' </summary>
Friend Enum LookItems
    BillCharges
    CustomerType
    ItemCategory
    Model
    UOM
End Enum

''' <summary>
''' Values run from None = 0 upward in declaration order, for example Billing = 1; inserting a
''' member shifts every later value, so any number kept outside the program would then name a
''' different form.
''' </summary>
Public Enum FormsList
    None
    Billing
    PatientRegistration
    PatientAdmission
    PatientVisit
    PatientDischarge
    Employee
    PurchaseOrder
    Purchase
    CompanyInfo
    ItemsServices
    Lookup
    Vendor
    Users
    UserProfile
    Doctors
    Departments
    Rooms
    Wards
    Complaints
    Banks
    BillTemplate
    Medicines
    Investigations
    Findings
    Problems
    TreatmentProcedures
    PrescriptionTemplate
    NextAppointment
    NextContact
    NextRecall
    Diagnosis
End Enum

''' <summary>
''' Same zero-based order rule as FormsList, but the two enums share names, not numbers: Employee is
''' 6 in FormsList and 2 here.
''' </summary>
Public Enum ReportsList
    None
    Billing
    Employee
    Purchase
    PurchaseOrder
    ItemsServices
    PatientRegistration
    Vendors
    Doctors
    Departments
    Rooms
    Wards
    Complaints
    Banks
End Enum

Public Enum LookupsList
    None
    PatientList
    ItemsServicesList
    InventoryItemsList
    UOMList
    VendorList
    EmpList
    Ledgers
    BillCharges
    EmpType
    MaritalStatus
    Relationship
    Specialization
    DoctorType
    ComplaintsList
End Enum

''' <summary>
''' Male is 0, so an unset Genders value reads as Male.
''' </summary>
Public Enum Genders
    Male
    Female
End Enum

Public Enum SearchBoxState
    Prompt
    Input
    Text
    Search
End Enum

Public Enum SearchMode
    Instant
    Regular
End Enum

''' <summary>
''' Display titles, some differing from the matching FormsList names, for example Problems is
''' "Problems &amp; Complaints".
''' </summary>
Public Class HMSFormName
    Public Const Billing As String = "Billing"
    Public Const Employee As String = "Employee"
    Public Const Purchase As String = "Purchase"
    Public Const PurchaseOrder As String = "Purchase Order"

    'Lookups
    Public Const ItemsServices As String = "Items & Services"

    'Patient
    Public Const PatientRegistration As String = "Patient Registration"
    Public Const PatientAdmission As String = "Patient Admission"
    Public Const PatientVisit As String = "Patient Visit"
    Public Const PatientDischarge As String = "Patient Discharge"
    Public Const Alerts As String = "Alerts"
    Public Const Medicines As String = "Medicines"
    Public Const Investigations As String = "Investigations"
    Public Const Findings As String = "Findings"
    Public Const Problems As String = "Problems & Complaints"
    Public Const PrescriptionTemplate As String = "Prescription Template"
    Public Const AlertsReminder As String = "Alerts & Reminder"

    Public Const Vendors As String = "Vendors"
    Public Const Lookups As String = "Look-ups"
    Public Const CompanyInfo As String = "Company Info"
    ' User
    Public Const UsersList As String = "Users List"
    Public Const UserProfile As String = "User Profile"
    ' Doctor
    Public Const Doctors As String = "Doctors"
    Public Const Departments As String = "Departments"

    Public Const Rooms As String = "Rooms"
    Public Const Wards As String = "Wards"

    Public Const Banks As String = "Banks"
    Public Const aboutUs As String = "About us"

    Public Const billTemplates As String = "Bill Templates"

    Public Const NextAppointment As String = "Appointments"
    Public Const NextContact As String = "Follow-Up Contact"
    Public Const NextRecall As String = "Recalls"

    Public Const Diagnosis As String = "Diagnosis"

End Class

Public Class HMSReports
    ''' <summary>
    ''' Constants without an As clause take String from their literal; the values mix lowercase and
    ''' title case, so any case-sensitive comparison must use them exactly as written.
    ''' </summary>
    Public Const Bills = "bills"
    Public Const Employee As String = "employee"
    Public Const Purchase As String = "purchase"
    Public Const PurchaseOrder As String = "Purchase Order"
    Public Const Items = "items"
    Public Const Services = "services"
    'Patient
    Public Const PatientRegistration = "Patient Registration"
    Public Const Vendors = "vendors"
    Public Const Doctors = "doctors"
    Public Const Departments = "Departments"
    Public Const Rooms = "rooms"
    Public Const Wards = "Wards"
    Public Const Complaints = "Complaints"
    Public Const Banks = "Banks"
    Public Const Patients = "patients"
End Class
