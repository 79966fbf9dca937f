Option Strict Off
Option Explicit On

Imports System.Text.RegularExpressions

''' <summary>
''' Fills a report table from the program's database (AppCommon.db): the values are bound, in
''' order, to the SELECT's parameters (@p0, @BillID, ...) in the order they first appear.
''' </summary>
Public MustInherit Class ReportTableAdapter
    Inherits System.ComponentModel.Component

    Public Overridable Property ClearBeforeFill As Boolean = True

    Protected Function FillFrom(ByVal table As DataTable, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Dim command = AppCommon.db.GetSqlStringCommand(sql)
        Dim names = (From m As Match In Regex.Matches(sql, "@\w+") Select m.Value).Distinct().ToList()
        For i As Integer = 0 To values.Length - 1
            AppCommon.db.AddInParameter(command, names(i), DbType.Int64, values(i))
        Next
        If ClearBeforeFill Then table.Clear()
        Dim before As Integer = table.Rows.Count
        Using reader = AppCommon.db.ExecuteReader(command)
            table.Load(reader)
        End Using
        Return table.Rows.Count - before
    End Function

    Protected Const CompanySql As String = "SELECT Address AS Address_Office, Description, InvoiceTerm, `Company Name` AS CompanyName, TelNo AS TelephoneNo FROM CompanyMaster ORDER BY CompanyID LIMIT 1"
    Protected Const PaymentSql As String = "SELECT bp.BillPayID, bp.BillID, bp.Cheque_CC_No, bp.ChequeDate, bp.Amount, l.Name AS PayMode, b.BankName FROM BillPayDetails bp INNER JOIN LookupsMaster l ON bp.PayMode = l.ID LEFT JOIN BankMaster b ON bp.BankID = b.BankID WHERE "
End Class

''' <summary>
''' The advance-receipt report's DataSet: the payment, the company, the patient and the link
''' between patient and payment.
''' </summary>
Public Class AdvReceiptDataSrc
    Inherits DataSet

    Public ReadOnly Property BillPayDetails As New DataTable("BillPayDetails")
    Public ReadOnly Property CompanyMaster As New DataTable("CompanyMaster")
    Public ReadOnly Property PatientRegistration As New PatientRegistrationDataTable
    Public ReadOnly Property PatientPayDetails As New DataTable("PatientPayDetails")

    Public Sub New()
        DataSetName = "AdvReceiptDataSrc"
        Tables.Add(BillPayDetails)
        Tables.Add(CompanyMaster)
        Tables.Add(PatientRegistration)
        Tables.Add(PatientPayDetails)
    End Sub

    Public Class PatientRegistrationDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("PatientRegistration")
        End Sub
    End Class
End Class

Namespace AdvReceiptDataSrcTableAdapters
    Public Class BillPayDetailsTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable, ByVal BillPayID As Long) As Integer
            Return FillFrom(dataTable, PaymentSql & "bp.BillPayID = @p0", BillPayID)
        End Function
    End Class

    Public Class CompanyMasterTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, CompanySql)
        End Function
    End Class

    Public Class PatientPayDetailsTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable, ByVal BillPayID As Long, ByVal PatientID As Long) As Integer
            Return FillFrom(dataTable, "SELECT PatientID, BillPayID, ReceivedID FROM PatientPayDetails WHERE BillPayID = @p0 AND PatientID = @p1", BillPayID, PatientID)
        End Function
    End Class
End Namespace

''' <summary>
''' The diseases (complaints) register's DataSet.
''' </summary>
Public Class DiseasesDataSrc
    Inherits DataSet

    Public ReadOnly Property DiseasesMaster As New DataTable("DiseasesMaster")

    Public Sub New()
        DataSetName = "DiseasesDataSrc"
        Tables.Add(DiseasesMaster)
    End Sub
End Class

Namespace DiseasesDataSrcTableAdapters
    Public Class DiseasesMasterTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, "SELECT DID, Diseases FROM DiseasesMaster ORDER BY 1")
        End Function
    End Class
End Namespace

Namespace BillCumRecieptDataSetTableAdapters
    Public Class CompanyMasterTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, CompanySql)
        End Function
    End Class

    Public Class BillServiceDetailsTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable, ByVal BillID As Long, ByVal ItemNo As Integer) As Integer
            Return FillFrom(dataTable, "SELECT d.BillID, i.Name, IFNULL(u.Name, '') AS UOM, d.Qty, d.Rate, d.TotalAmt, d.ItemDesc, d.ItemNo FROM BillServiceDetails d INNER JOIN ItemServiceMaster i ON d.ItemID = i.ItemID LEFT JOIN LookupsMaster u ON d.Unit = u.ID WHERE d.BillID = @p0 ORDER BY d.ItemNo", BillID)
        End Function
    End Class

    Public Class BillChargesDetailsTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable, ByVal BillID As Long) As Integer
            Return FillFrom(dataTable, "SELECT c.BillID, l.Name, c.Rate, c.TotalAmt FROM BillChargesDetails c INNER JOIN LookupsMaster l ON c.Charges = l.ID WHERE c.BillID = @p0", BillID)
        End Function
    End Class
End Namespace

Namespace PrescriptionDataSetTableAdapters
    Public Class Proc_GetPatienVisitInfoTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable, ByVal PatientID As Long, ByVal VisitID As Long) As Integer
            Return FillFrom(dataTable, "SELECT VisitID, VisitDataTime, VisitNote, ConsultingDoc, CompalinedDiseases, PatientID FROM PatientVisits WHERE PatientID = @p0 AND VisitID = @p1", PatientID, VisitID)
        End Function
    End Class

    Public Class PatientInfoTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable, ByVal PatientID As Long) As Integer
            Return FillFrom(dataTable, "SELECT PatientId, FirstName, LastName, SurName, Gender, Age FROM PatientRegistration WHERE PatientId = @p0", PatientID)
        End Function
    End Class

    Public Class CompanyMasterTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, "SELECT Address AS Address_Office, Description, `Company Name` AS CompanyName, TelNo AS TelephoneNo FROM CompanyMaster ORDER BY CompanyID LIMIT 1")
        End Function
    End Class

    Public Class DoctorInfoTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable, ByVal DrID As Long) As Integer
            Return FillFrom(dataTable, "SELECT d.FirstName, d.LastName, d.SurName, d.TelephoneNo, d.LicenseNo, s.Name AS Specialization FROM DoctorMaster d LEFT JOIN LookupsMaster s ON d.Specialization = s.ID WHERE d.DrID = @p0", DrID)
        End Function
    End Class
End Namespace

Namespace ItemsServicesDataSrcTableAdapters
    Public Class ViewItemsServicesTableAdapter
        Inherits ReportTableAdapter
        Public Function FillItems(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, "SELECT ItemNo, Name, Category, Rate, UOM, Remarks, IsInventoryItem, SubCategory, ROL FROM ViewItemsServices WHERE IsInventoryItem = 1")
        End Function

        Public Function FillServices(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, "SELECT ItemNo, Name, Category, Rate, UOM, Remarks, IsInventoryItem, SubCategory, ROL FROM ViewItemsServices WHERE IFNULL(IsInventoryItem, 0) = 0")
        End Function
    End Class
End Namespace

Namespace EmpRegisterDataSrcTableAdapters
    Public Class ViewEmpRegisterTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, "SELECT * FROM ViewEmpRegister")
        End Function
    End Class
End Namespace

Namespace DrRegisterDataSrcTableAdapters
    Public Class ViewDrRegisterTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, "SELECT * FROM ViewDrRegister")
        End Function
    End Class
End Namespace

Namespace BillRegisterDataSrcTableAdapters
    Public Class ViewBillRegisterTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, "SELECT * FROM ViewBillRegister")
        End Function
    End Class
End Namespace

Namespace PatientRegisterDataSrcTableAdapters
    Public Class ViewPatientRegisterTableAdapter
        Inherits ReportTableAdapter
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillFrom(dataTable, "SELECT * FROM ViewPatientRegister")
        End Function
    End Class
End Namespace
