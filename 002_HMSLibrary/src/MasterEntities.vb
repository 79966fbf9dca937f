Imports System.ComponentModel

Public Class Lookups
    Inherits BaseMasterInfo
    Public Property Rate As Double
    Public Property LookupType As Integer
End Class

Public Class ItemsService
    Inherits BaseMasterInfo
    Public Property ItemCode As String = String.Empty
    Public Property Rate As Double
    Public Property UOM As Integer
    Public Property UOMName As String = String.Empty
    Public Property Category As Integer?
    Public Property CategoryName As String = String.Empty
    Public Property SubCategory As Integer?
    Public Property SubCategoryName As String = String.Empty
    Public Property IsInventoryItem As Boolean
    Public Property isItemNoAuto As Boolean
    Public Property ROL As Double
End Class

Public Class MedicineItemsDtl
    Inherits ItemsService
    Public Property strenght As String = String.Empty
    Public Property medicineType As Integer?
    Public Property medicineTypeName As String = String.Empty
    Public Property genericDrug As Integer?
    Public Property genericDrugName As String = String.Empty
    Public Property mfg As Integer?
    Public Property mfgName As String = String.Empty
    Public Property composition As String = String.Empty
    Public Property shelfNo As String = String.Empty
    Public Property rackNo As String = String.Empty
    Public Property boxNo As String = String.Empty
End Class

Public Class Vendor
    Inherits BaseMasterInfo
    Public Property Address As String = String.Empty
    Public Property TelNo As String = String.Empty
    Public Property MobileNo As String = String.Empty
    Public Property ContactPerson As String = String.Empty
    Public Property Email As String = String.Empty
    Public Property Creditlimit As Double
    Public Property VATNo As String = String.Empty
End Class

Public Class Problems
    Inherits BaseMasterInfo
    Public Property problemCategory As Integer
    Public Property problemCategoryName As String = String.Empty
    Public Property ChiefComplaint As Boolean
End Class

Public Class Finding
    Inherits BaseMasterInfo
    Public Property findingCategory As Integer
    Public Property findingCategoryName As String = String.Empty
End Class

Public Class Investigation
    Inherits BaseMasterInfo
    Public Property investigationCategory As Integer
    Public Property investigationCategoryName As String = String.Empty
End Class

Public Class TreatmentProcedure
    Inherits BaseMasterInfo
    Public Property procedureCategory As Integer
    Public Property procedureCategoryName As String = String.Empty
End Class

''' <summary>
''' A node of the diagnosis tree; parentID is Nothing for a root.
''' </summary>
Public Class Diagnosis
    Inherits BaseMasterInfo
    Public Property parentID As Integer?
    Public Property parentName As String = String.Empty
    Public Property subItems As New ObservableCollection(Of Diagnosis)
End Class

Public Class Wards
    Inherits BaseMasterInfo
    Public Property WardNo As String = String.Empty
    Public Property DeptID As Integer
End Class

Public Class Rooms
    Inherits BaseMasterInfo
    Public Property RoomNo As String = String.Empty
    Public Property DeptID As Integer
    Public Property WardID As Integer
    Public Property RoomType As Integer
    Public Property RoomCost As Double
    Public Property DrVisit As Double
    Public Property NurseCharges As Double
    Public Property IVCharges As Double
End Class

Public Class Departments
    Inherits BaseMasterInfo
    Public Property Incharge As Integer
    Public Property Charges As Double
End Class

Public Class Complaints
    Inherits BaseMasterInfo
End Class

Public Class Banks
    Inherits BaseMasterInfo
    Public Property BranchName As String = String.Empty
    Public Property Address As String = String.Empty
    Public Property TelNo As String = String.Empty
End Class

Public Class CompanyInfo
    Inherits BaseMasterInfo
    Public Property Address As String = String.Empty
    Public Property TelNo As String = String.Empty
    Public Property VATNo As String = String.Empty
    Public Property CSTNo As String = String.Empty
    Public Property InvoiceTerm As String = String.Empty
    Public Property ItemNoAuto As Boolean
    Public Property SalesBillPrefix As String = String.Empty
    Public Property SalesCurrentNo As Integer
    Public Property SalesSufix As String = String.Empty
End Class

Public Class Users
    Inherits BaseMasterInfo
    Public Property Password As String = String.Empty
    Public Property ProfileID As Integer
    Public Property IsSuperUser As Boolean
    Public Property IsLocked As Boolean
End Class

Public Class UserProfile
    Inherits BaseMasterInfo
    Public Property ModulesList As New List(Of ModulePermissions)
End Class

Public Class FinancialYear
    Inherits BaseMasterInfo
End Class

''' <summary>
''' A module's rights in a profile. The rights raise PropertyChanged, so a grid repaints when the
''' select-all box changes them.
''' </summary>
Public Class ModulePermissions
    Inherits BaseMasterInfo
    Implements INotifyPropertyChanged
    Public Property ModuleType As Object
    Private _Add, _Edit, _Delete, _View, _Print As Boolean

    Public Property Add As Boolean
        Get
            Return _Add
        End Get
        Set(value As Boolean)
            _Add = value
            NotifyPropertyChanged("Add")
        End Set
    End Property

    Public Property Edit As Boolean
        Get
            Return _Edit
        End Get
        Set(value As Boolean)
            _Edit = value
            NotifyPropertyChanged("Edit")
        End Set
    End Property

    Public Property Delete As Boolean
        Get
            Return _Delete
        End Get
        Set(value As Boolean)
            _Delete = value
            NotifyPropertyChanged("Delete")
        End Set
    End Property

    Public Property View As Boolean
        Get
            Return _View
        End Get
        Set(value As Boolean)
            _View = value
            NotifyPropertyChanged("View")
        End Set
    End Property

    Public Property Print As Boolean
        Get
            Return _Print
        End Get
        Set(value As Boolean)
            _Print = value
            NotifyPropertyChanged("Print")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Private Sub NotifyPropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

Public Class BillTemplate
    Inherits BaseMasterInfo
    Public Property CreatedBy As Integer
    Public Property ItemsList As New List(Of BillTemplateItems)
End Class

''' <summary>
''' A template row is a bill row with its place in the template.
''' </summary>
Public Class BillTemplateItems
    Inherits BillItems
    Public Property ItemOrder As Integer
End Class

Public Class Doctors
    Public Property DrID As Integer
    Public Property FirstName As String = String.Empty
    Public Property LastName As String = String.Empty
    Public Property SurName As String = String.Empty
    Public Property Address As String = String.Empty
    Public Property TelephoneNo As String = String.Empty
    Public Property MobileNo As String = String.Empty
    Public Property LicenseNo As String = String.Empty
    Public Property Gender As Genders
    Public Property Age As Double
    Public Property ConsultationCharge As Double
    Public Property Specialization As Integer
    Public Property DrType As Integer
End Class

Public Class Employees
    Public Property EmpNo As String = String.Empty
    Public Property FirstName As String = String.Empty
    Public Property LastName As String = String.Empty
    Public Property SurName As String = String.Empty
    Public Property Address As String = String.Empty
    Public Property TelephoneNo As String = String.Empty
    Public Property MobileNo As String = String.Empty
    Public Property Age As Double
    Public Property EmpType As Integer
    Public Property Gender As Genders
End Class

Public Class Alerts
    Public Property ID As Integer
    Public Property Subject As String = String.Empty
    Public Property Note As String = String.Empty
    Public Property AlertDate As Date
    Public Property AlertStatus As Boolean
    Public Property CreatedBy As Integer
End Class

''' <summary>
''' The signed-in user, with the company's name and item-number setting and, for an ordinary user,
''' the profile's module rights.
''' </summary>
Public Class LoginInfo
    Public Property UserID As Integer
    Public Property UserName As String = String.Empty
    Public Property Password As String = String.Empty
    Public Property CompanyName As String = String.Empty
    Public Property isItemNoAuto As Boolean
    Public Property ProfileID As Integer
    Public Property IsSuperUser As Boolean
    Public Property ModulesList As New List(Of ModulePermissions)
End Class

Public Class ChartData
    Public Property Key As String
    Public Property Value As Double
End Class

Public Class PrescriptionTemplate
    Public Property prescriptionTempID As Integer
    Public Property prescription As String = String.Empty
    Public Property remarks As String = String.Empty
    Public Property ItemsList As New ObservableCollection(Of PatientPrescription)
End Class

Public Class PatientPrescription
    Public Property medicineItemID As Integer
    Public Property medicineItem As String = String.Empty
    Public Property dosage As Double
    Public Property frequency As Integer
    Public Property frequencyName As String = String.Empty
    Public Property duaration As Double
    Public Property periods As String = String.Empty
End Class

Public Class BillDiscountTax
    Public Property TaxDiscID As Integer
    Public Property TaxDiscName As String = String.Empty
    Public Property Rate As Double
    Public Property Amount As Double
End Class
