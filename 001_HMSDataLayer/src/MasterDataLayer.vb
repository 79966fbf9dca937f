Imports System.Collections.ObjectModel
Imports System.Data.Common
Imports HMSLibrary

''' <summary>
''' Implements the master-data provider for a hospital system, turning rows from the master tables
''' into HMSLibrary objects and sending objects back. Read methods open a reader, copy each row into
''' a new object and close the reader. Save methods pack object fields into an Object array in a
''' fixed slot order and pass it, with a procedure name, to db. They treat a zero or Nothing result
''' as failure and show a message box after a successful add or update, so a save blocks until the
''' user dismisses it.
''' </summary>
Public Class MasterDataLayer
    Inherits MasterDataProvider
    ''' <summary>
    ''' Shared by the instance: the reading methods overwrite it just before they execute, so its
    ''' value only means something inside the method that set it last.
    ''' </summary>
    Dim SQLQuery As String = String.Empty
    ''' <summary>
    ''' Reads one CompanyMaster row into a CompanyInfo; with no row the returned object is freshly
    ''' constructed and unfilled. Columns are taken by ordinal position, not by name, so inserting,
    ''' removing or reordering table columns shifts every field that follows. Ordinal n here matches
    ''' slot n-1 in SaveCompanyInfo.
    ''' </summary>
    Public Overrides Function GetCompanyInfo() As CompanyInfo
        Try
            Dim DR As IDataReader = Nothing
            ' Order by 1 sorts on the first column, and Top 1 keeps only that first row, so extra
            ' rows in the table are ignored.
            SQLQuery = "Select Top 1 * From CompanyMaster Order by 1"
            DR = db.ExecuteReader(CommandType.Text, SQLQuery)
            Dim ComInfo As New CompanyInfo
            If DR.Read Then
                ' Column 1 is read without the null wrapper, so the company name is expected never
                ' to be NULL. Note that Address is ordinal 2, TelNo ordinal 3 and Description
                ' ordinal 4, which is not the order of the assignments below.
                ComInfo.Name = DR(1)
                ComInfo.Address = DBNullCheck(DR(2))
                ComInfo.Description = DBNullCheck(DR(4))
                ComInfo.TelNo = DBNullCheck(DR(3))
                ComInfo.VATNo = DBNullCheck(DR(5))
                ComInfo.CSTNo = DBNullCheck(DR(6))
                ComInfo.InvoiceTerm = DBNullCheck(DR(7))
                ' ItemNoAuto is only overwritten when the column holds a value; a NULL leaves the
                ' property at whatever CompanyInfo starts with.
                If Not IsDBNull(DR(8)) Then ComInfo.ItemNoAuto = DR(8)
                ComInfo.SalesBillPrefix = DBNullCheck(DR(9))
                ' Val reads leading digits and stops at the first character it cannot use, and
                ' CInt then makes it an Integer: "0042" gives 42, "12A" gives 12, and "A12" gives
                ' 0.
                ComInfo.SalesCurrentNo = CInt(Val(DBNullCheck(DR(10))))
                ComInfo.SalesSufix = DBNullCheck(DR(11))

            End If
            DR.Close()
            Return ComInfo
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function GetItemByID(ID As Integer) As ItemsService

    End Function

    ''' <summary>
    ''' Lists inventory items from Proc_GetInventoryItemMaster, matching columns by name. Name,
    ''' ItemNo and ItemID are read directly and so must be non-NULL. Every other column passes
    ''' through DBNullCheck. GetItemServiceList builds the same shape from a different procedure.
    ''' </summary>
    Public Overrides Function GetItemList() As List(Of ItemsService)
        Try
            Dim DR As IDataReader = Nothing
            SQLQuery = "Proc_GetInventoryItemMaster"
            DR = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            Dim ItemList As New List(Of ItemsService)
            While DR.Read
                Dim Item As New ItemsService
                Item.Name = DR("Name")
                Item.ItemCode = DR("ItemNo")
                Item.ID = DR("ItemID")
                Item.Rate = DBNullCheck(DR("Rate"))
                Item.CategoryName = DBNullCheck(DR("Category"))
                Item.UOMName = DBNullCheck(DR("UnitName"))
                Item.UOM = DBNullCheck(DR("Unit"))
                Item.Description = DBNullCheck(DR("Remarks"))
                Item.SubCategoryName = DBNullCheck(DR("SubCategory"))
                Item.IsInventoryItem = DBNullCheck(DR("IsInventoryItem"))
                ItemList.Add(Item)
            End While
            ' Closes the reader only if it is still open; the list is returned either way, and is
            ' empty when the procedure yields no rows.
            If DR.IsClosed = False Then
                DR.Close()
            End If
            Return ItemList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function GetLookupByID(ID As Integer) As Lookups

    End Function

    ''' <summary>
    ''' Returns the lookups of one type, sorted by Name, carrying only ID, Name and Rate;
    ''' Description and LookupType are not filled. The list is created outside the Try, so a query
    ''' with no matching rows still returns an empty list rather than Nothing.
    ''' </summary>
    Public Overrides Function GetLookupList(LookupType As Integer) As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            ' The integer is joined into the text inside quotes: LookupType 3 gives "where Type =
            ' '3'". Because the parameter is an Integer, only a number can appear there.
            SQLQuery = "Select [Name],ID,Rate From LookupsMaster where Type = '" & LookupType & "' Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.ID = DR("ID")
                Lookup.Name = DR("Name")
                Lookup.Rate = DBNullCheck(DR("Rate"))
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    Public Overrides Function GetVendorByID(ID As Integer) As Vendor

    End Function

    ''' <summary>
    ''' Lists suppliers sorted by Name (column 2). SupplierID and Name are read directly; the other
    ''' fields go through DBNullCheck.
    ''' </summary>
    Public Overrides Function GetVendorList() As List(Of Vendor)
        Try
            Dim DR As IDataReader = Nothing
            SQLQuery = "Select SupplierID, Name, Address, [Telephone No], [Mobile No], [Contact Person], Email, CreditLimit, Address1 From SupplierMaster order by 2"
            DR = db.ExecuteReader(CommandType.Text, SQLQuery)
            Dim VendorList As New List(Of Vendor)
            While DR.Read
                Dim Vendor As New Vendor
                Vendor.ID = DR("SupplierID")
                Vendor.Name = DR("Name")
                Vendor.Address = DBNullCheck(DR("Address"))
                Vendor.TelNo = DBNullCheck(DR("Telephone No"))
                Vendor.MobileNo = DBNullCheck(DR("Mobile No"))
                Vendor.ContactPerson = DBNullCheck(DR("Contact Person"))
                Vendor.Email = DBNullCheck(DR("Email"))
                ' The Address1 column feeds Description, and SaveVendor sends Description as its
                ' third slot, so the two fields travel together.
                Vendor.Description = DBNullCheck(DR("Address1"))
                Vendor.Creditlimit = DBNullCheck(DR("CreditLimit"))
                VendorList.Add(Vendor)
            End While
            If DR.IsClosed = False Then
                DR.Close()
            End If
            Return VendorList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends the eleven company fields in slot order 0 to 10, the same order as columns 1 to 11
    ''' read by GetCompanyInfo. It returns False without a message when the call reports zero;
    ''' otherwise it shows a confirmation and returns True.
    ''' </summary>
    Public Overrides Function SaveCompanyInfo(CompanyInfoObject As CompanyInfo) As Boolean
        Dim listParams(10) As Object
        listParams(0) = CompanyInfoObject.Name
        listParams(1) = CompanyInfoObject.Address
        listParams(2) = CompanyInfoObject.TelNo
        listParams(3) = CompanyInfoObject.Description
        listParams(4) = CompanyInfoObject.VATNo
        listParams(5) = CompanyInfoObject.CSTNo
        listParams(6) = CompanyInfoObject.InvoiceTerm
        listParams(7) = CompanyInfoObject.ItemNoAuto
        listParams(8) = CompanyInfoObject.SalesBillPrefix
        listParams(9) = CompanyInfoObject.SalesCurrentNo
        listParams(10) = CompanyInfoObject.SalesSufix
        If db.ExecuteNonQuery("Proc_Update_CompanyMaster", listParams) = 0 Then Return False
        MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        Return True
    End Function

    ''' <summary>
    ''' Saves the shared item part of an item or medicine and returns an Integer. For ADD it returns
    ''' the value the insert call yields, or 0 when that is Nothing. Every other Mode returns -1.
    ''' SaveMedicine relies on 0 meaning a failed insert.
    ''' </summary>
    Public Overrides Function SaveItem(ItemObject As ItemsService, Mode As FormAction) As Integer
        Dim listParams(8) As Object
        ' Chooses the item code. With automatic numbering off, the caller's ItemCode is used. With
        ' it on, ADD takes a fresh number from GenerateItemNo and other modes keep the existing
        ' code. For example, with automatic numbering on and a highest ItemID of 57, a new item
        ' gets code 58.
        If ItemObject.isItemNoAuto = False Then
            listParams(0) = ItemObject.ItemCode
        Else
            If Mode = FormAction.ADD Then
                listParams(0) = GenerateItemNo()
            Else
                listParams(0) = ItemObject.ItemCode
            End If
        End If
        ' Slots 1 to 8 keep a fixed order (name, category, rate, unit, remarks, inventory flag,
        ' subcategory, ROL). Reordering them changes which value each slot carries.
        listParams(1) = ItemObject.Name
        listParams(2) = ItemObject.Category
        listParams(3) = ItemObject.Rate
        listParams(4) = ItemObject.UOM
        listParams(5) = ItemObject.Description
        listParams(6) = ItemObject.IsInventoryItem
        listParams(7) = ItemObject.SubCategory
        listParams(8) = ItemObject.ROL
        If Mode = FormAction.ADD Then
            Dim id = db.ExecuteScalar("Proc_Insert_ItemServiceMaster", listParams)
            If id Is Nothing Then Return 0
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
            ' id is an Object and is narrowed to the Integer return type here, so the value the
            ' call yields has to be convertible to a whole number.
            Return id
        ElseIf Mode = FormAction.Modify Then

        End If
        Return -1
    End Function

    ''' <summary>
    ''' Saves a medicine in two steps: first the item row through SaveItem, then the medicine detail
    ''' row keyed by the ItemID that step returned. The order is needed because the detail row's
    ''' first slot is that ID.
    ''' </summary>
    Public Overrides Function SaveMedicine(MedicineObject As MedicineItemsDtl, Mode As FormAction) As Boolean
        Dim itemID As Object = SaveItem(MedicineObject, Mode)
        ' Only the 0 that SaveItem gives for a failed insert stops here; the -1 it returns for
        ' other modes passes this check.
        If itemID = 0 Then Return False
        Dim listParams(8) As Object
        ' Slot 0 links the detail row to the item just saved, and slots 1 to 8 carry the medicine
        ' attributes. GetMedicineItemList reads the same attributes back, with their IDs and
        ' names.
        listParams(0) = itemID
        listParams(1) = MedicineObject.strenght
        listParams(2) = MedicineObject.medicineType
        listParams(3) = MedicineObject.genericDrug
        listParams(4) = MedicineObject.mfg
        listParams(5) = MedicineObject.composition
        listParams(6) = MedicineObject.shelfNo
        listParams(7) = MedicineObject.rackNo
        listParams(8) = MedicineObject.boxNo
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_MedicineItemsDtl", listParams) = 0 Then Return False
        ElseIf Mode = FormAction.Modify Then

        End If
        Return True
    End Function

    ''' <summary>
    ''' Proposes the next item number as one more than the highest ItemID, so it follows row IDs
    ''' rather than existing ItemNo values. On an empty table ISNULL turns the missing maximum into
    ''' 0, giving 1. If the highest ID is 57, the result is 58.
    ''' </summary>
    Private Function GenerateItemNo() As Integer
        Try
            Dim _query As String = "SELECT ISNULL( MAX(ItemID),0) + 1 AS ID FROM ItemServiceMaster"
            ' The scalar result is stored back into the same String variable, and Val turns it
            ' into a number; Val of text with no leading digits gives 0.
            _query = db.ExecuteScalar(CommandType.Text, _query)
            Return Val(_query)
        Catch ex As Exception
            ' Shows the message to the user and then rethrows with a bare Throw, so the caller
            ' still receives the original exception.
            MsgBox(ex.Message)
            Throw
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Adds a lookup from four slots: name, type, rate and description. For Modify, the array is
    ''' grown to five slots with ReDim Preserve, which keeps the first four, and the row ID goes
    ''' last. Each branch returns False without a message when the call reports zero.
    ''' </summary>
    Public Overrides Function SaveLookup(LookupObject As Lookups, Mode As FormAction) As Boolean
        Dim listParams(3) As Object
        listParams(0) = LookupObject.Name
        listParams(1) = LookupObject.LookupType
        listParams(2) = LookupObject.Rate
        listParams(3) = LookupObject.Description
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_LookupsMaster", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(4)
            listParams(4) = LookupObject.ID
            If db.ExecuteNonQuery("Proc_Update_LookupsMaster", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Inserts a supplier from nine slots. Name and Address are trimmed, so both must be
    ''' non-Nothing or Trim fails before anything is sent. Description goes in slot 2, next to the
    ''' address.
    ''' </summary>
    Public Overrides Function SaveVendor(VendorObject As Vendor, Mode As FormAction) As Boolean
        Dim listParams(8) As Object
        listParams(0) = VendorObject.Name.Trim
        listParams(1) = VendorObject.Address.Trim
        listParams(2) = VendorObject.Description
        listParams(3) = VendorObject.TelNo
        listParams(4) = VendorObject.MobileNo
        listParams(5) = VendorObject.ContactPerson
        listParams(6) = VendorObject.Email
        ' Val turns the credit limit text into a number: "5000.50" gives 5000.5 and an empty
        ' string gives 0.
        listParams(7) = Val(VendorObject.Creditlimit)
        ' Slot 8 is always sent as 0; nothing on the Vendor object feeds it.
        listParams(8) = 0
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_SupplierMaster", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then

        End If
        Return True
    End Function

    ''' <summary>
    ''' Authenticates a user and builds the session's LoginInfo in this order: look up the user,
    ''' compare the password, read company settings, read the profile and lock flags, then load the
    ''' module permissions. Callers must handle three outcomes. Nothing means a locked account. A
    ''' UserID of 0 or less means an unknown user or a wrong password. Otherwise the object is
    ''' filled.
    ''' </summary>
    Public Overrides Function ValidateUser(UserName As String, Password As String) As LoginInfo
        Dim loginObject As New LoginInfo
        Try
            Dim _query As String = "Select userid,password  from securitymaster where username = @UserName"
            Dim objuserid As Object = Nothing
            Dim userCommand As DbCommand = db.GetSqlStringCommand(_query)
            ' The user name is trimmed and bound as a parameter instead of being joined into the
            ' text.
            db.AddInParameter(userCommand, "@UserName", DbType.String, Trim(UserName))
            Dim datareader As IDataReader = db.ExecuteReader(userCommand)
            If datareader.Read Then
                loginObject.UserID = datareader("userid")
                loginObject.Password = datareader("password")
            End If
            datareader.Close()
            ' UserID is set only when a matching row was read, so an unknown user name skips
            ' everything below and returns the object with no message.
            If loginObject.UserID > 0 Then
                Dim HMSsecurity As New HMS_Security
                ' The trimmed input is compared with the result of setDecrypt on the stored
                ' password column. The comparison uses =, so its behaviour with letter case
                ' follows the project's Option Compare setting.
                If Trim(Password) = HMSsecurity.setDecrypt(loginObject.Password) Then
                    loginObject.UserName = UserName
                    ' Company name and automatic item numbering come from the first CompanyMaster
                    ' row the query returns; with no row both stay unset. SaveItem later uses
                    ' isItemNoAuto to choose how item codes are made.
                    _query = "SELECT [Company Name],ItemNoAuto FROM CompanyMaster"
                    datareader = db.ExecuteReader(CommandType.Text, _query)
                    If datareader.Read Then
                        loginObject.CompanyName = datareader(0)
                        If Not IsDBNull(datareader(1)) Then
                            loginObject.isItemNoAuto = datareader(1)
                        End If
                    End If
                    datareader.Close()
                    ' UserID is an integer here, so joining it into the text produces a plain
                    ' number such as "WHERE UserId = 7".
                    _query = "SELECT ProfileID,IsSuperUser,IsLocked FROM SecurityMaster WHERE UserId = " & loginObject.UserID
                    datareader = db.ExecuteReader(CommandType.Text, _query)
                    If datareader.Read Then
                        ' IIf evaluates both branches before choosing, which is harmless here
                        ' because both branches are plain reads of the same row. A NULL ProfileID
                        ' becomes 0 and a NULL IsSuperUser becomes False.
                        loginObject.ProfileID = IIf(IsDBNull(datareader("ProfileID")), 0, datareader("ProfileID"))
                        loginObject.IsSuperUser = IIf(IsDBNull(datareader("IsSuperUser")), False, datareader("IsSuperUser"))
                        If Not IsDBNull(datareader("IsLocked")) Then
                            ' A locked account closes the reader, shows a message and returns
                            ' Nothing instead of the partly filled object, so callers must test
                            ' for Nothing before reading any field.
                            If datareader("IsLocked") = True Then
                                MsgBox("Your account is locked by administrator.", , "HMS")
                                datareader.Close()
                                Return Nothing
                            End If
                        End If
                    End If
                    ' Super users get no module list; only other users have their permissions
                    ' loaded, using the ProfileID read above (0 when it was NULL).
                    If Not loginObject.IsSuperUser Then
                        ' The modules are read through a separate instance, so this instance's
                        ' SQLQuery field is not touched by that call.
                        Dim dataLayer As New MasterDataLayer
                        loginObject.ModulesList = dataLayer.GetModuleList(loginObject.ProfileID)
                    End If
                    datareader.Close()
                Else
                    MsgBox("Please check your user id or password", MsgBoxStyle.Critical, "Login failed!")
                    ' A failed password check resets UserID to 0, so callers can use the same
                    ' UserID test for unknown users and wrong passwords.
                    loginObject.UserID = 0
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
        Return loginObject
    End Function

    ''' <summary>
    ''' Overload without a type filter: lists every lookup from Proc_GetLookupList with its
    ''' LookupType and Remarks, but not Rate, unlike the filtered overload.
    ''' </summary>
    Public Overrides Function GetLookupList() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Proc_GetLookupList"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.ID = DR("ID")
                Lookup.Name = DR("Name")
                Lookup.LookupType = DR("LookupType")
                Lookup.Description = DBNullCheck(DR("Remarks"))
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Lists users sorted by UserName. Only ID, name, flags and profile are selected, so the
    ''' returned objects carry no password.
    ''' </summary>
    Public Overrides Function GetUsersList() As System.Collections.Generic.List(Of HMSLibrary.Users)
        Try
            Dim DR As IDataReader = Nothing
            SQLQuery = "Select [UserId] ,[UserName],[IsSuperUser] ,[IsLocked],ProfileID From [SecurityMaster] order by 2"
            DR = db.ExecuteReader(CommandType.Text, SQLQuery)
            Dim UsersList As New List(Of Users)
            While DR.Read
                Dim user As New Users
                user.Name = DR("UserName")
                user.ID = DR("UserId")
                ' NULL lock, super-user and profile values are replaced with 0 before they are
                ' assigned to the Users properties.
                user.IsLocked = IIf(IsDBNull(DR("IsLocked")), 0, DR("IsLocked"))
                user.IsSuperUser = IIf(IsDBNull(DR("IsSuperUser")), 0, DR("IsSuperUser"))
                user.ProfileID = IIf(IsDBNull(DR("ProfileID")), 0, DR("ProfileID"))
                UsersList.Add(user)
            End While
            If DR.IsClosed = False Then
                DR.Close()
            End If
            Return UsersList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sorted by FinYearName in descending text order, so the first entry is the name that sorts
    ''' highest as text, not necessarily the latest year by date.
    ''' </summary>
    Public Overrides Function GetFinYearList() As System.Collections.Generic.List(Of HMSLibrary.FinancialYear)
        Try
            Dim DR As IDataReader = Nothing
            SQLQuery = "Select [FinYearName],FinYearID From tbl_FinYear Order by 1 DESC"
            DR = db.ExecuteReader(CommandType.Text, SQLQuery)
            Dim FinYearList As New List(Of FinancialYear)
            While DR.Read
                Dim finYear As New FinancialYear
                finYear.ID = DR("FinYearID")
                finYear.Name = DR("FinYearName")
                FinYearList.Add(finYear)
            End While
            If DR.IsClosed = False Then
                DR.Close()
            End If
            Return FinYearList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads every BankMaster column but maps five by name, all read directly. A NULL in any of
    ''' them is expected not to occur, because none goes through DBNullCheck.
    ''' </summary>
    Public Overrides Function GetBanksList() As List(Of Banks)
        Dim BanksList As New List(Of Banks)
        Try
            SQLQuery = "Select * From BankMaster Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Bank As New Banks
                Bank.ID = DR("BankID")
                Bank.Name = DR("BankName")
                Bank.BranchName = DR("BranchName")
                Bank.Address = DR("Address")
                Bank.TelNo = DR("TelNo")
                BanksList.Add(Bank)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return BanksList
    End Function

    ''' <summary>
    ''' Maps four DepartmentMaster columns directly. Charges, which SaveDepartments sends, is not
    ''' read back, so listed departments leave it unset.
    ''' </summary>
    Public Overrides Function GetDepartmentsList() As List(Of Departments)
        Dim DepartmentsList As New List(Of Departments)
        Try
            SQLQuery = "Select * From DepartmentMaster Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Department As New Departments
                Department.ID = DR("DeptID")
                Department.Name = DR("DeptName")
                Department.Incharge = DR("Incharge")
                Department.Description = DR("Remarks")
                DepartmentsList.Add(Department)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return DepartmentsList
    End Function

    ''' <summary>
    ''' Complaints are stored in DiseasesMaster. Only the DID and Diseases columns are mapped, to ID
    ''' and Name.
    ''' </summary>
    Public Overrides Function GetComplaintsList() As List(Of Complaints)
        Dim ComplaintsList As New List(Of Complaints)
        Try
            SQLQuery = "Select * From DiseasesMaster Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Complaint As New Complaints
                Complaint.ID = DR("DID")
                Complaint.Name = DR("Diseases")

                ComplaintsList.Add(Complaint)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return ComplaintsList
    End Function

    ''' <summary>
    ''' Maps DoctorMaster columns by name. Only LastName, SurName, Address and the phone numbers go
    ''' through DBNullCheck; the rest are read directly. Specialization and DrType, which
    ''' SaveDoctors sends, are not read back.
    ''' </summary>
    Public Overrides Function GetDoctorsList() As List(Of Doctors)
        Dim DoctorsList As New List(Of Doctors)
        Try
            SQLQuery = "Select * From DoctorMaster Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Doctor As New Doctors
                Doctor.DrID = DR("DrID")
                Doctor.FirstName = DR("FirstName")
                Doctor.LastName = DBNullCheck(DR("LastName"))
                Doctor.SurName = DBNullCheck(DR("SurName"))
                Doctor.Address = DBNullCheck(DR("Address"))
                Doctor.TelephoneNo = DBNullCheck(DR("TelephoneNo"))
                Doctor.MobileNo = DBNullCheck(DR("MobileNo"))
                Doctor.Gender = DR("Gender")
                Doctor.Age = DR("Age")
                Doctor.LicenseNo = DR("LicenseNo")
                Doctor.ConsultationCharge = DR("ConsultationCharge")
                DoctorsList.Add(Doctor)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return DoctorsList
    End Function

    ''' <summary>
    ''' Employees are keyed here by EmpNo, whereas GetEmployeesLookList uses EmpID. The phone
    ''' columns have spaces in their names, and Gender and EmpType are not read back.
    ''' </summary>
    Public Overrides Function GetEmployeesList() As List(Of Employees)
        Dim EmployeesList As New List(Of Employees)
        Try
            SQLQuery = "Select * From EmpMaster Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Employee As New Employees
                Employee.EmpNo = DR("EmpNo")
                Employee.FirstName = DR("FirstName")
                Employee.LastName = DBNullCheck(DR("LastName"))
                Employee.SurName = DBNullCheck(DR("SurName"))
                Employee.Address = DBNullCheck(DR("Address"))
                Employee.TelephoneNo = DBNullCheck(DR("Telephone No"))
                Employee.MobileNo = DBNullCheck(DR("Mobile No"))
                Employee.Age = DR("Age")
                EmployeesList.Add(Employee)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return EmployeesList
    End Function
    ''' <summary>
    ''' Lists rooms with ID, number and remarks only. The cost, charge, department and ward fields
    ''' that SaveRooms sends are left unset.
    ''' </summary>
    Public Overrides Function GetRoomsList() As List(Of Rooms)
        Dim RoomList As New List(Of Rooms)
        Try
            SQLQuery = "Select * From RoomMaster Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Room As New Rooms
                Room.ID = DR("RoomID")
                Room.RoomNo = DR("RoomNo")
                Room.Description = DBNullCheck(DR("Remarks"))
                RoomList.Add(Room)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return RoomList
    End Function
    ''' <summary>
    ''' Lists wards with ID, number and remarks; DeptID, which SaveWards sends, is not read back.
    ''' </summary>
    Public Overrides Function GetWardsList() As List(Of Wards)
        Dim WardList As New List(Of Wards)
        Try
            SQLQuery = "Select * From WardMaster Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Ward As New Wards
                Ward.ID = DR("WardID")
                Ward.WardNo = DR("WardNo")
                Ward.Description = DBNullCheck(DR("Remarks"))
                WardList.Add(Ward)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return WardList
    End Function

    ''' <summary>
    ''' Adds a bank from four slots: name, branch, address and phone. A zero result returns False
    ''' before any message is shown.
    ''' </summary>
    Public Overrides Function SaveBanks(BankObject As Banks, Mode As FormAction) As Boolean
        Dim listParams(3) As Object
        listParams(0) = BankObject.Name
        listParams(1) = BankObject.BranchName
        listParams(2) = BankObject.Address
        listParams(3) = BankObject.TelNo
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_Banks", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)
            listParams(3) = BankObject.ID
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Four slots in the order name, charges, in-charge and remarks; Modify appends the department
    ''' ID as a fifth slot and uses the update procedure.
    ''' </summary>
    Public Overrides Function SaveDepartments(DepartmentObject As Departments, Mode As FormAction) As Boolean
        Dim listParams(3) As Object
        listParams(0) = DepartmentObject.Name
        listParams(1) = DepartmentObject.Charges
        listParams(2) = DepartmentObject.Incharge
        listParams(3) = DepartmentObject.Description
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_DepartmentMaster", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(4)
            listParams(4) = DepartmentObject.ID
            If db.ExecuteNonQuery("Proc_Update_DepartmentMaster", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends only the complaint name; Modify grows the array to two slots and puts the ID in slot
    ''' 1.
    ''' </summary>
    Public Overrides Function SaveComplaints(ComplaintObject As Complaints, Mode As FormAction) As Boolean
        Dim listParams(0) As Object
        listParams(0) = ComplaintObject.Name
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_DiseasesMaster", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(1)
            listParams(1) = ComplaintObject.ID
            If db.ExecuteNonQuery("Proc_Update_DiseasesMaster", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds a doctor from twelve slots in a fixed order. It ends with specialization, doctor type
    ''' and consultation charge, three fields that GetDoctorsList does not all read back.
    ''' </summary>
    Public Overrides Function SaveDoctors(DoctorObject As Doctors, Mode As FormAction) As Boolean
        Dim listParams(11) As Object
        listParams(0) = DoctorObject.FirstName
        listParams(1) = DoctorObject.LastName
        listParams(2) = DoctorObject.SurName
        listParams(3) = DoctorObject.Address
        listParams(4) = DoctorObject.TelephoneNo
        listParams(5) = DoctorObject.MobileNo
        listParams(6) = DoctorObject.Gender
        listParams(7) = DoctorObject.Age
        listParams(8) = DoctorObject.LicenseNo
        listParams(9) = DoctorObject.Specialization
        listParams(10) = DoctorObject.DrType
        listParams(11) = DoctorObject.ConsultationCharge
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_DoctorMaster", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)

            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds an employee from ten slots. EmpNo comes from the caller in slot 0 rather than being
    ''' generated, unlike item codes in SaveItem.
    ''' </summary>
    Public Overrides Function SaveEmployees(EmployeeObject As Employees, Mode As FormAction) As Boolean
        Dim listParams(9) As Object
        listParams(0) = EmployeeObject.EmpNo
        listParams(1) = EmployeeObject.FirstName
        listParams(2) = EmployeeObject.LastName
        listParams(3) = EmployeeObject.SurName
        listParams(4) = EmployeeObject.Address
        listParams(5) = EmployeeObject.TelephoneNo
        listParams(6) = EmployeeObject.MobileNo
        listParams(7) = EmployeeObject.EmpType
        listParams(8) = EmployeeObject.Gender
        listParams(9) = EmployeeObject.Age
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_EmpMaster", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)

            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Nine slots describe the room: number, department, ward, cost, remarks, visit, nurse and IV
    ''' charges, and room type. Modify grows the array to ten with ReDim Preserve and puts the room
    ''' ID in slot 9.
    ''' </summary>
    Public Overrides Function SaveRooms(RoomObject As Rooms, Mode As FormAction) As Boolean
        Dim listParams(8) As Object
        listParams(0) = RoomObject.RoomNo
        listParams(1) = RoomObject.DeptID
        listParams(2) = RoomObject.WardID
        listParams(3) = RoomObject.RoomCost
        listParams(4) = RoomObject.Description
        listParams(5) = RoomObject.DrVisit
        listParams(6) = RoomObject.NurseCharges
        listParams(7) = RoomObject.IVCharges
        listParams(8) = RoomObject.RoomType
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_RoomMaster", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(9)
            listParams(9) = RoomObject.ID
            If db.ExecuteNonQuery("Proc_Update_RoomMaster", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds a user from seven slots. Slot 2 is fixed at 0 and slots 4 and 5 at empty strings.
    ''' ValidateUser compares login input with setDecrypt of the stored password, so the Password
    ''' passed in slot 1 has to be in the form that comparison expects.
    ''' </summary>
    Public Overrides Function SaveUsers(UserObject As Users, Mode As FormAction) As Boolean
        Dim listParams(6) As Object
        listParams(0) = UserObject.Name
        listParams(1) = UserObject.Password
        listParams(2) = 0
        listParams(3) = UserObject.IsSuperUser
        listParams(4) = ""
        listParams(5) = ""
        listParams(6) = UserObject.ProfileID

        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_SecurityMaster", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)

            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If

        Return True
    End Function

    ''' <summary>
    ''' Three slots (number, department, remarks); Modify appends the ward ID as slot 3 and uses the
    ''' update procedure.
    ''' </summary>
    Public Overrides Function SaveWards(WardObject As Wards, Mode As FormAction) As Boolean
        Dim listParams(2) As Object
        listParams(0) = WardObject.WardNo
        listParams(1) = WardObject.DeptID
        listParams(2) = WardObject.Description
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_WardMaster", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)
            listParams(3) = WardObject.ID
            If db.ExecuteNonQuery("Proc_Update_WardMaster", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds a doctor pick list whose display name is SurName, FirstName and LastName joined by
    ''' single spaces. For example, X, Y and Z give "X Y Z". FirstName is read directly and the
    ''' other two pass through DBNullCheck.
    ''' </summary>
    Public Overrides Function GetDoctorsLookList() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select DrID,FirstName,LastName,SurName From DoctorMaster Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.ID = DR("DrID")
                Lookup.Name = DBNullCheck(DR("SurName")) & " " & DR("FirstName") & " " & DBNullCheck(DR("LastName"))
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Same display pattern as the doctor pick list, keyed by EmpID.
    ''' </summary>
    Public Overrides Function GetEmployeesLookList() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select [EmpID],FirstName,LastName,SurName From EmpMaster Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.ID = DR("EmpID")
                Lookup.Name = DBNullCheck(DR("SurName")) & " " & DR("FirstName") & " " & DBNullCheck(DR("LastName"))
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Returns the module permissions for one profile; ValidateUser calls it for users who are not
    ''' super users. The profile number is joined into an EXEC statement, for example profile 4
    ''' gives "EXEC Proc_GetModuleList 4". NULL permission flags become 0.
    ''' </summary>
    Public Overrides Function GetModuleList(ProfileID As Integer) As List(Of ModulePermissions)
        Dim ModuleList As New List(Of ModulePermissions)
        Try
            SQLQuery = "EXEC Proc_GetModuleList " & ProfileID.ToString
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim module_item As New ModulePermissions
                module_item.ID = DR("ModuleID")
                module_item.Name = DR("ModuleName")
                module_item.ModuleType = DR("ModuleType")
                module_item.Add = IIf(IsDBNull(DR("PAdd")), 0, DR("PAdd"))
                module_item.Edit = IIf(IsDBNull(DR("PEdit")), 0, DR("PEdit"))
                module_item.Delete = IIf(IsDBNull(DR("PDelete")), 0, DR("PDelete"))
                module_item.View = IIf(IsDBNull(DR("PView")), 0, DR("PView"))
                module_item.Print = IIf(IsDBNull(DR("PPrint")), 0, DR("PPrint"))
                ModuleList.Add(module_item)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return ModuleList
    End Function

    ''' <summary>
    ''' Saves a profile header and then its permission rows. For ADD, the new ID the insert call
    ''' yields is written into sender.ID before the details are saved, because the details are keyed
    ''' by it; a Nothing result returns False. For Modify, the existing sender.ID is used. The
    ''' details are saved for any Mode, and their results are not checked.
    ''' </summary>
    Public Overrides Function SaveUserProfile(sender As UserProfile, Mode As FormAction) As Boolean
        Dim listParams(0) As Object
        listParams(0) = sender.Name
        If Mode = FormAction.ADD Then
            Dim id = db.ExecuteScalar("Proc_InsertUserProfile", listParams)
            If id Is Nothing Then Return False
            sender.ID = id
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)

            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        'save details
        SaveProfilePermissionDetails(sender.ID, sender.ModulesList, Mode)
        Return True
    End Function
    ''' <summary>
    ''' Replaces a profile's permissions. For Modify it first deletes the existing rows, then
    ''' inserts one row per module. Slot 0 keeps the ProfileID through the ReDim Preserve, and slots
    ''' 1 to 6 are rewritten for each element. Three modules give three insert calls; an empty list
    ''' under Modify leaves the profile with no permission rows.
    ''' </summary>
    Private Sub SaveProfilePermissionDetails(ProfileID As Integer, sender As List(Of ModulePermissions), Mode As FormAction)
        Dim listParams(0) As Object
        listParams(0) = ProfileID
        If Mode = FormAction.Modify Then
            db.ExecuteNonQuery("Proc_DeleteModulePermissions", listParams)
        End If
        ReDim Preserve listParams(6)
        For Each element As ModulePermissions In sender
            listParams(1) = element.ID
            listParams(2) = element.Add
            listParams(3) = element.Edit
            listParams(4) = element.Delete
            listParams(5) = element.View
            listParams(6) = element.Print
            db.ExecuteNonQuery("Proc_InsertModulePermissions", listParams)
        Next
    End Sub

    ''' <summary>
    ''' Lists user profiles as lookups sorted by ProfileName.
    ''' </summary>
    Public Overrides Function GetUserProfile() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select [ProfileName],ProfileID From UserProfile Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.ID = DR("ProfileID")
                Lookup.Name = DR("ProfileName")
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Lists bill templates as lookups sorted by TemplateName.
    ''' </summary>
    Public Overrides Function GetBillTemplate() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select [TemplateName],BillTemplateID From BillTemplates Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.ID = DR("BillTemplateID")
                Lookup.Name = DR("TemplateName")
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Same header-then-details pattern as SaveUserProfile. For ADD, the ID the insert yields is
    ''' stored in sender.ID, and SaveBillTemplateDetails then writes the item rows under that ID.
    ''' </summary>
    Public Overrides Function SaveBillTemplate(sender As BillTemplate, Mode As FormAction) As Boolean
        Dim listParams(2) As Object
        listParams(0) = sender.Name
        listParams(1) = sender.Description
        listParams(2) = sender.CreatedBy
        Dim id As Object
        If Mode = FormAction.ADD Then
            id = db.ExecuteScalar("Proc_Insert_BillTemplates", listParams)
            If id Is Nothing Then Return False
            sender.ID = id
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)

            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        SaveBillTemplateDetails(sender.ID, sender.ItemsList, Mode)
        Return True
    End Function

    ''' <summary>
    ''' For Modify, deletes the template's item rows and then inserts one row per item with its
    ''' ItemID and ItemOrder. The order values come from the caller and are not renumbered here.
    ''' </summary>
    Private Sub SaveBillTemplateDetails(BillTemplateID As Integer, sender As List(Of BillTemplateItems), Mode As FormAction)
        Dim listParams(0) As Object
        listParams(0) = BillTemplateID
        If Mode = FormAction.Modify Then
            db.ExecuteNonQuery("Proc_Delete_BillTemplateDetails", listParams)
        End If
        ReDim Preserve listParams(2)
        For Each element As BillTemplateItems In sender
            listParams(1) = element.ItemID
            listParams(2) = element.ItemOrder
            db.ExecuteNonQuery("Proc_Insert_BillTemplateDetails", listParams)
        Next
    End Sub

    ''' <summary>
    ''' Lists the items attached to one bill template, passing the template ID as a number in an
    ''' EXEC statement. Only the name, code, ID, rate and unit fields are filled.
    ''' </summary>
    Public Overrides Function GetTemplateItemsList(TemplateID As Integer) As List(Of ItemsService)
        Try
            Dim DR As IDataReader = Nothing
            SQLQuery = "EXEC Proc_GetTemplateItems " & TemplateID.ToString
            DR = db.ExecuteReader(CommandType.Text, SQLQuery)
            Dim ItemList As New List(Of ItemsService)
            While DR.Read
                Dim Item As New ItemsService
                Item.Name = DR("Name")
                Item.ItemCode = DR("ItemNo")
                Item.ID = DR("ItemID")
                Item.Rate = DBNullCheck(DR("Rate"))
                Item.UOMName = DBNullCheck(DR("UnitName"))
                Item.UOM = DBNullCheck(DR("Unit"))

                ItemList.Add(Item)
            End While
            If DR.IsClosed = False Then
                DR.Close()
            End If
            Return ItemList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lists reminders in AlertDate order, with a NULL note turned into an empty string. The alert
    ''' ID is not selected, so the returned items carry no ID for a later Modify through SaveAlert.
    ''' </summary>
    Public Overrides Function GetAlertsList() As List(Of Alerts)
        Dim AlertList As New List(Of Alerts)
        Try
            SQLQuery = "Select [AlertSubject],[AlertNote],[AlertDate],AlertStatus From [AlertsReminder] Order by [AlertDate]"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim AlertItem As New Alerts
                AlertItem.Subject = DR("AlertSubject")
                AlertItem.Note = IIf(IsDBNull(DR("AlertNote")), String.Empty, DR("AlertNote"))
                AlertItem.AlertDate = DR("AlertDate")
                AlertItem.AlertStatus = DR("AlertStatus")
                AlertList.Add(AlertItem)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return AlertList
    End Function

    ''' <summary>
    ''' Four slots (subject, note, date, creator); Modify appends sender.ID as slot 4 for the update
    ''' procedure.
    ''' </summary>
    Public Overrides Function SaveAlert(sender As Alerts, Mode As FormAction) As Boolean
        Dim listParams(3) As Object
        listParams(0) = sender.Subject
        listParams(1) = sender.Note
        listParams(2) = sender.AlertDate
        listParams(3) = sender.CreatedBy
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_AlertsReminder", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(4)
            listParams(4) = sender.ID
            If db.ExecuteNonQuery("Proc_Update_AlertsReminder", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Lists the lookup types, sorted by name, with LookupTypeID as the ID.
    ''' </summary>
    Public Overrides Function GetLookupTypeList() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select [LookupType],LookupTypeID From LookupTypes Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.ID = DR("LookupTypeID")
                Lookup.Name = DR("LookupType")
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Lists the findings in one category, passing the category as a number in an EXEC statement;
    ''' for example, 2 gives "Exec Proc_GetFindingCategoryList 2".
    ''' </summary>
    Public Overrides Function GetFindingsCategoryList(category As Integer) As List(Of Finding)
        Dim FindingList As New List(Of Finding)
        Try
            SQLQuery = "Exec Proc_GetFindingCategoryList " & CStr(category)
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim FindingItem As New Finding
                FindingItem.ID = DR("FindingID")
                FindingItem.Name = DR("Finding")
                FindingItem.findingCategoryName = DR("FindingCategory")
                FindingList.Add(FindingItem)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return FindingList
    End Function
    ''' <summary>
    ''' Lists all findings with their category names; all three columns are read directly.
    ''' </summary>
    Public Overrides Function GetFindingsList() As List(Of Finding)
        Dim FindingList As New List(Of Finding)
        Try
            SQLQuery = "Proc_GetFindingsList"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            While DR.Read
                Dim FindingItem As New Finding
                FindingItem.ID = DR("FindingID")
                FindingItem.Name = DR("Finding")
                FindingItem.findingCategoryName = DR("FindingCategory")
                FindingList.Add(FindingItem)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return FindingList
    End Function

    ''' <summary>
    ''' Lists investigations with their category names; only Remarks goes through DBNullCheck.
    ''' </summary>
    Public Overrides Function GetInvestigationList() As List(Of Investigation)
        Dim InvestigationList As New List(Of Investigation)
        Try
            SQLQuery = "Proc_GetInvestigationsList"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            While DR.Read
                Dim InvestigationItem As New Investigation
                InvestigationItem.ID = DR("InvestigationID")
                InvestigationItem.Name = DR("Investigation")
                InvestigationItem.investigationCategoryName = DR("InvestigationCategory")
                InvestigationItem.Description = DBNullCheck(DR("Remarks"))
                InvestigationList.Add(InvestigationItem)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return InvestigationList
    End Function

    ''' <summary>
    ''' Lists problems. A NULL ChiefComplaint becomes False, which matches the ChiefComplaint = 1
    ''' filter in GetComplaintLookList.
    ''' </summary>
    Public Overrides Function GetProblemsList() As List(Of Problems)
        Dim ProblemList As New List(Of Problems)
        Try
            SQLQuery = "Proc_GetProblemsList"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            While DR.Read
                Dim ProblemItem As New Problems
                ProblemItem.ID = DR("ProblemID")
                ProblemItem.Name = DR("Problem")
                ProblemItem.problemCategoryName = DR("ProblemCategory")
                ProblemItem.ChiefComplaint = IIf(IsDBNull(DR("ChiefComplaint")), False, DR("ChiefComplaint"))
                ProblemItem.Description = DBNullCheck(DR("Remarks"))
                ProblemList.Add(ProblemItem)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return ProblemList
    End Function

    ''' <summary>
    ''' Lists treatment procedures. The procedure name is sent as command text, which T-SQL runs as
    ''' a procedure call because it is the first statement of the batch.
    ''' </summary>
    Public Overrides Function GetTreatmentProceduresList() As List(Of TreatmentProcedure)
        Dim TreatmentProceduresList As New List(Of TreatmentProcedure)
        Try
            SQLQuery = "Proc_GetTreatmentProceduresList"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim TreatmentProcedureItem As New TreatmentProcedure
                TreatmentProcedureItem.ID = DR("ProcedureID")
                TreatmentProcedureItem.Name = DR("ProcedureDesc")
                TreatmentProcedureItem.procedureCategoryName = DR("ProcedureCategory")
                TreatmentProcedureItem.Description = DBNullCheck(DR("Remarks"))
                TreatmentProceduresList.Add(TreatmentProcedureItem)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return TreatmentProceduresList
    End Function

    ''' <summary>
    ''' The category goes in slot 0 and the name in slot 1, the reverse of the investigation,
    ''' problem and procedure saves. For Modify, the ID is appended as slot 2.
    ''' </summary>
    Public Overrides Function SaveFinding(sender As Finding, Mode As FormAction) As Boolean
        Dim listParams(1) As Object
        listParams(0) = sender.findingCategory
        listParams(1) = sender.Name
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_Findings", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(2)
            listParams(2) = sender.ID
            If db.ExecuteNonQuery("Proc_UpdateFinding", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Three slots (name, category, remarks); Modify appends the ID as slot 3.
    ''' </summary>
    Public Overrides Function SaveInvestigation(sender As Investigation, Mode As FormAction) As Boolean
        Dim listParams(2) As Object
        listParams(0) = sender.Name
        listParams(1) = sender.investigationCategory
        listParams(2) = sender.Description
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_Investigation", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)
            listParams(3) = sender.ID
            If db.ExecuteNonQuery("Proc_UpdateInvestigations", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Slot 2 carries the ChiefComplaint flag, which decides whether the problem appears in
    ''' GetComplaintLookList. Modify appends the ID as slot 4.
    ''' </summary>
    Public Overrides Function SaveProblem(sender As Problems, Mode As FormAction) As Boolean
        Dim listParams(3) As Object
        listParams(0) = sender.Name
        listParams(1) = sender.problemCategory
        listParams(2) = sender.ChiefComplaint
        listParams(3) = sender.Description
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_Problem", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(4)
            listParams(4) = sender.ID
            If db.ExecuteNonQuery("Proc_UpdateProblem", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Three slots (name, category, remarks); Modify appends the ID as slot 3.
    ''' </summary>
    Public Overrides Function SaveTreatmentProcedures(sender As TreatmentProcedure, Mode As FormAction) As Boolean
        Dim listParams(2) As Object
        listParams(0) = sender.Name
        listParams(1) = sender.procedureCategory
        listParams(2) = sender.Description
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_TreatmentProcedures", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)
            listParams(3) = sender.ID
            If db.ExecuteNonQuery("Proc_UpdateTreatmentProcedures", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Lists the problems in one category, passing the category ID as a number in an EXEC
    ''' statement.
    ''' </summary>
    Public Overrides Function GetProblemsCategoryWiseList(categoryID As Integer) As List(Of Problems)
        Dim ProblemList As New List(Of Problems)
        Try
            SQLQuery = "EXEC Proc_GetProblemsCategoryWiseList " & categoryID.ToString
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim ProblemItem As New Problems
                ProblemItem.ID = DR("ProblemID")
                ProblemItem.Name = DR("Problem")
                ProblemItem.problemCategoryName = DR("ProblemCategory")
                ProblemList.Add(ProblemItem)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return ProblemList
    End Function

    ''' <summary>
    ''' Builds a diagnosis tree from a flat result. A row with a NULL ParentID becomes a root. A row
    ''' with a positive ParentID is attached under the matching node already built, and rows with a
    ''' ParentID of 0 or below are skipped. A parent must be read before its children. For example,
    ''' rows (1, NULL), (2, 1) and (3, 2) give root 1, then child 2 under it, then child 3 under 2.
    ''' </summary>
    Public Overrides Function GetDiagnosisList() As System.Collections.ObjectModel.ObservableCollection(Of HMSLibrary.Diagnosis)
        Dim DiagnosisList As New ObservableCollection(Of Diagnosis)
        Try
            SQLQuery = "Proc_GetDiagnosisList"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            While DR.Read
                If IsDBNull(DR("ParentID")) Then
                    Dim DiagnosisItem As New Diagnosis
                    DiagnosisItem.ID = DR("DiagnosisID")
                    DiagnosisItem.Name = DR("Diagnosis")
                    DiagnosisItem.Description = DBNullCheck(DR("Remarks"))
                    DiagnosisList.Add(DiagnosisItem)
                ElseIf Val(DR("ParentID")) > 0 Then
                    Dim parentItem As Diagnosis = Nothing
                    Dim DiagnosisItem As New Diagnosis
                    ' Searches the whole tree built so far, not just the roots, so a child can
                    ' hang under a node at any depth.
                    parentItem = GetDiagnosisParent(DiagnosisList, DR("ParentID"))
                    DiagnosisItem.ID = DR("DiagnosisID")
                    DiagnosisItem.Name = DR("Diagnosis")
                    DiagnosisItem.Description = DBNullCheck(DR("Remarks"))
                    DiagnosisItem.parentName = parentItem.Name
                    parentItem.subItems.Add(DiagnosisItem)
                End If
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return DiagnosisList
    End Function

    ''' <summary>
    ''' Depth-first lookup by ID. It checks the given level first, then recurses into each element's
    ''' subItems in order, and returns the first match or Nothing. For example, looking for ID 3 in
    ''' the tree 1 &gt; 2 &gt; 3: the root level holds only 1, so it recurses into 1's children,
    ''' finds no match at 2 there, recurses into 2's children and returns 3.
    ''' </summary>
    Private Function GetDiagnosisParent(sender As ObservableCollection(Of Diagnosis), ParentID As Integer) As Diagnosis
        Dim result As Object = Nothing
        If result Is Nothing Then
            result = (From dia In sender
                      Where dia.ID = ParentID
                      Select dia).FirstOrDefault
            If Not result Is Nothing Then Return result
            If sender.Count > 0 Then
                For Each element As Diagnosis In sender
                    result = GetDiagnosisParent(element.subItems, ParentID)
                    If Not result Is Nothing Then Return result
                Next
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' The parent ID goes in slot 1 and builds the hierarchy that GetDiagnosisList rebuilds. Modify
    ''' appends the row ID as slot 3.
    ''' </summary>
    Public Overrides Function SaveDiagnosis(sender As Diagnosis, Mode As FormAction) As Boolean
        Dim listParams(2) As Object
        listParams(0) = sender.Name
        listParams(1) = sender.parentID
        listParams(2) = sender.Description
        If Mode = FormAction.ADD Then
            If db.ExecuteNonQuery("Proc_Insert_Diagnosis", listParams) = 0 Then Return False
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)
            listParams(3) = sender.ID
            If db.ExecuteNonQuery("Proc_Update_Diagnosis", listParams) = 0 Then Return False
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Lists only problems whose ChiefComplaint flag is 1, as ID and name lookups.
    ''' </summary>
    Public Overrides Function GetComplaintLookList() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select ProblemID,Problem From Problems WHERE ChiefComplaint = 1 Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.ID = DR("ProblemID")
                Lookup.Name = DR("Problem")
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Lists each distinct BoxNo once, sorted; only Name is set, so these lookups carry no ID.
    ''' </summary>
    Public Overrides Function GetBoxNos() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select Distinct BoxNo From MedicineItemsDtl Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.Name = DR("BoxNo")
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Lists each distinct RackNo once, sorted, with only Name set.
    ''' </summary>
    Public Overrides Function GetRackNos() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select Distinct RackNo From MedicineItemsDtl Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.Name = DR("RackNo")
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Lists each distinct ShelfNo once, sorted, with only Name set.
    ''' </summary>
    Public Overrides Function GetShelfNos() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select Distinct ShelfNo From MedicineItemsDtl Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.Name = DR("ShelfNo")
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Lists medicines with both the ID and the display name for generic drug, manufacturer and
    ''' type. The ID columns fill genericDrug, mfg and medicineType, the same properties
    ''' SaveMedicine sends. Name, ItemNo and ItemID are read directly.
    ''' </summary>
    Public Overrides Function GetMedicineItemList() As List(Of MedicineItemsDtl)
        Try
            Dim DR As IDataReader = Nothing
            SQLQuery = "Proc_GetMedicineItemsDtl"
            DR = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            Dim ItemList As New List(Of MedicineItemsDtl)
            While DR.Read
                Dim Item As New MedicineItemsDtl
                Item.Name = DR("Name")
                Item.ItemCode = DR("ItemNo")
                Item.ID = DR("ItemID")
                Item.CategoryName = DBNullCheck(DR("Category"))
                Item.Description = DBNullCheck(DR("Remarks"))
                Item.SubCategoryName = DBNullCheck(DR("SubCategory"))
                Item.genericDrugName = DBNullCheck(DR("GenericDrug"))
                Item.genericDrug = DBNullCheck(DR("GenericDrugID"))
                Item.mfg = DBNullCheck(DR("MfgID"))
                Item.mfgName = DBNullCheck(DR("Mfg"))
                Item.medicineType = DBNullCheck(DR("MedicineTypeID"))
                Item.medicineTypeName = DBNullCheck(DR("MedicineType"))
                Item.strenght = DBNullCheck(DR("Strenght"))
                Item.composition = DBNullCheck(DR("Composition"))
                Item.shelfNo = DBNullCheck(DR("ShelfNo"))
                Item.rackNo = DBNullCheck(DR("RackNo"))
                Item.boxNo = DBNullCheck(DR("BoxNo"))

                ItemList.Add(Item)
            End While
            If DR.IsClosed = False Then
                DR.Close()
            End If
            Return ItemList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lists the lines of one prescription template. The Integer TemplateID is joined into the EXEC
    ''' text, for example 5 gives "Exec Proc_Select_PrescriptionTempDetails 5". Only the medicine ID
    ''' and name are read directly.
    ''' </summary>
    Public Overrides Function GetPrescriptionTemplateItemsList(TemplateID As Integer) As List(Of PatientPrescription)
        Dim prescriptionList As New List(Of PatientPrescription)
        Try
            Dim DR As IDataReader
            SQLQuery = "Exec Proc_Select_PrescriptionTempDetails " & TemplateID
            DR = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read()
                Dim prescriptionItem As New PatientPrescription
                prescriptionItem.medicineItemID = DR("MedicineItemID")
                prescriptionItem.medicineItem = DR("Name")
                prescriptionItem.dosage = DBNullCheck(DR("Dosage"))
                prescriptionItem.frequencyName = DBNullCheck(DR("FrequencyName"))
                prescriptionItem.frequency = DBNullCheck(DR("Frequency"))
                prescriptionItem.duaration = DBNullCheck(DR("Duaration"))
                prescriptionItem.periods = DBNullCheck(DR("Periods"))
                prescriptionList.Add(prescriptionItem)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return prescriptionList
    End Function

    ''' <summary>
    ''' Saves a prescription template header and then its lines. For ADD, the ID the insert yields
    ''' becomes prescriptionTempID before the lines are written under it; a Nothing result returns
    ''' False. For Modify, the existing prescriptionTempID is used.
    ''' </summary>
    Public Overrides Function SavePrescriptionTemplate(sender As PrescriptionTemplate, Mode As FormAction) As Boolean
        Dim listParams(1) As Object
        listParams(0) = sender.prescription
        listParams(1) = sender.remarks
        Dim id As Object
        If Mode = FormAction.ADD Then
            id = db.ExecuteScalar("Proc_Insert_PrescriptionTemplate", listParams)
            If id Is Nothing Then Return False
            sender.prescriptionTempID = id
            MsgBox("New Record added sucessfully!", MsgBoxStyle.Information, "HMS")
        ElseIf Mode = FormAction.Modify Then
            ReDim Preserve listParams(3)
            MsgBox("Record Updated sucessfully!", MsgBoxStyle.Information, "HMS")
        End If
        SavePrescriptionTemplateDetails(sender.prescriptionTempID, sender.ItemsList, Mode)
        Return True
    End Function

    ''' <summary>
    ''' Rewrites the template's lines. For Modify it first deletes the old lines, then inserts each
    ''' element with a serial number starting at 1. Three items are numbered 1, 2 and 3, so the
    ''' numbering follows the collection's current order on every save. The counter is Int16, so it
    ''' cannot count past 32767.
    ''' </summary>
    Private Sub SavePrescriptionTemplateDetails(PrescriptionTemplateID As Integer, sender As ObservableCollection(Of PatientPrescription), Mode As FormAction)
        Dim listParams(0) As Object
        listParams(0) = PrescriptionTemplateID
        If Mode = FormAction.Modify Then
            db.ExecuteNonQuery("Proc_Delete_PrescriptionTempDetails", listParams)
        End If
        ReDim Preserve listParams(6)
        Dim Slno As Int16 = 0
        For Each element As PatientPrescription In sender
            Slno += 1
            listParams(1) = Slno
            listParams(2) = element.medicineItemID
            listParams(3) = element.dosage
            listParams(4) = element.frequency
            listParams(5) = element.duaration
            listParams(6) = element.periods
            db.ExecuteNonQuery("Proc_Insert_PrescriptionTempDetails", listParams)
        Next
    End Sub

    ''' <summary>
    ''' Builds a light medicine list for pick lists. Here genericDrug, mfg and medicineType take the
    ''' GenericDrug, Mfg and MedicineType columns, whereas GetMedicineItemList fills them from the
    ''' matching ID columns.
    ''' </summary>
    Public Overrides Function GetMedicineLookupItems() As List(Of MedicineItemsDtl)
        Dim MedicineLookupList As New List(Of MedicineItemsDtl)
        Try
            SQLQuery = "Proc_GetMedicineLookupItems"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            While DR.Read
                Dim LookupItem As New MedicineItemsDtl
                LookupItem.ID = DR("ItemID")
                LookupItem.Name = DR("Name")
                LookupItem.genericDrug = DBNullCheck(DR("GenericDrug"))
                LookupItem.mfg = DBNullCheck(DR("Mfg"))
                LookupItem.medicineType = DBNullCheck(DR("MedicineType"))
                MedicineLookupList.Add(LookupItem)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return MedicineLookupList
    End Function

    ''' <summary>
    ''' Lists prescription templates as lookups ordered by ID (column 1), not by name.
    ''' </summary>
    Public Overrides Function GetPrescriptionTemplate() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Select PrescriptionTempID,Prescription From PrescriptionTemplate Order by 1"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.Name = DR("Prescription")
                Lookup.ID = DR("PrescriptionTempID")
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

    ''' <summary>
    ''' Same mapping as GetItemList, but reads from Proc_GetItemMaster instead of the inventory
    ''' procedure.
    ''' </summary>
    Public Overrides Function GetItemServiceList() As List(Of ItemsService)
        Try
            Dim DR As IDataReader = Nothing
            SQLQuery = "Proc_GetItemMaster"
            DR = db.ExecuteReader(CommandType.StoredProcedure, SQLQuery)
            Dim ItemList As New List(Of ItemsService)
            While DR.Read
                Dim Item As New ItemsService
                Item.Name = DR("Name")
                Item.ItemCode = DR("ItemNo")
                Item.ID = DR("ItemID")
                Item.Rate = DBNullCheck(DR("Rate"))
                Item.CategoryName = DBNullCheck(DR("Category"))
                Item.UOMName = DBNullCheck(DR("UnitName"))
                Item.UOM = DBNullCheck(DR("Unit"))
                Item.Description = DBNullCheck(DR("Remarks"))
                Item.SubCategoryName = DBNullCheck(DR("SubCategory"))
                Item.IsInventoryItem = DBNullCheck(DR("IsInventoryItem"))
                ItemList.Add(Item)
            End While
            If DR.IsClosed = False Then
                DR.Close()
            End If
            Return ItemList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lists rooms as lookups (RoomID and RoomNo) through an EXEC statement with no arguments.
    ''' </summary>
    Public Overrides Function GetRoomsLookupList() As List(Of Lookups)
        Dim LookupList As New List(Of Lookups)
        Try
            SQLQuery = "Exec Proc_GetRoomLookups"
            Dim DR As IDataReader = db.ExecuteReader(CommandType.Text, SQLQuery)
            While DR.Read
                Dim Lookup As New Lookups
                Lookup.ID = DR("RoomID")
                Lookup.Name = DR("RoomNo")
                LookupList.Add(Lookup)
            End While
            DR.Close()
        Catch ex As Exception
            Throw ex
        End Try
        Return LookupList
    End Function

End Class
