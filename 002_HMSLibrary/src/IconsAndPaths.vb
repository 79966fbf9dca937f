''' <summary>
''' Builds the ordered list of module tiles, pairing each module title with an image path for the
''' caller to display. One overload adds a fixed set of modules only where the given permissions
''' hold an entry of that name with View set. The other adds a larger fixed set with no permission
''' check. Both fill the shared IconsPathsList through AddToList, which skips titles already
''' present. Both return that same list object, so calls on one instance build on what earlier calls
''' left.
''' </summary>
Public Class IconsAndPaths
    ''' <summary>
    ''' Never cleared, so a second call on the same instance keeps the first call's entries; its
    ''' order is the order in which AddToList first saw each title.
    ''' </summary>
    Public IconsPathsList As New List(Of ModuleInfo)

    ''' <summary>
    ''' Tiles come out in the order of the checks below, not in the order of _ModulesList, and input
    ''' names matching none of these titles are ignored. A Nothing list makes the first query throw.
    ''' Example: Billing with View true and Alerts with View false give one tile, Billing with
    ''' Images/business.png.
    ''' </summary>
    Public Function GetIconsAndPaths(_ModulesList As List(Of ModulePermissions)) As List(Of ModuleInfo)
        Dim ModPem As ModulePermissions
        ' Only the first entry with this name is read, so a later duplicate's View flag never
        ' counts; no match gives Nothing, which the next line treats as no access.
        ModPem = (From ml In _ModulesList Where ml.Name = "Patient Visit" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Patient Visit", "Images/PatientVisit.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Patient Registration" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Patient Registration", "Images/kuzer.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Patient Admission" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Patient Admission", "Images/Admission.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Patient Discharge" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Patient Discharge", "Images/Discharge.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Billing" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Billing", "Images/business.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Purchase" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Purchase", "Images/kaddressbook.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Purchase Order" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Purchase Order", "Images/parallels.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Alerts" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Alerts", "Images/alert.png")
        End If


        ModPem = (From ml In _ModulesList Where ml.Name = "Items & Services" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Items & Services", "Images/warehause.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Employee" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Employee", "Images/personal.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Vendors" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Vendors", "Images/gvim.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Look-ups" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Look-ups", "Images/starthere.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Doctors" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Doctors", "Images/assistant.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Departments" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Departments", "Images/katomic.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Rooms" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Rooms", "Images/kbounce.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Wards" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Wards", "Images/parallels.png")
        End If


        ModPem = (From ml In _ModulesList Where ml.Name = "Banks" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Banks", "Images/ksirtet.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Users List" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Users List", "Images/personal.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "User Profile" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("User Profile", "Images/Community Help.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Bill Templates" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToList("Bill Templates", "Images/kate.png")
        End If

        Return IconsPathsList
    End Function


    ''' <summary>
    ''' Adds every listed module without consulting permissions, including titles the filtered
    ''' overload never offers, such as Appointments, Medicines and Company Info. Some shared titles
    ''' get other images here: Patient Registration uses PatientRegistration.png rather than
    ''' kuzer.png. If the filtered overload ran first on the same instance, its path stays, because
    ''' AddToList keeps the first entry.
    ''' </summary>
    Public Function GetIconsAndPaths() As List(Of ModuleInfo)
        AddToList("Patient Visit", "Images/PatientVisit.png")
        AddToList("Patient Registration", "Images/PatientRegistration.png")
        AddToList("Appointments", "Images/schedule.png")
        AddToList("Patient Admission", "Images/Admission.png")
        AddToList("Patient Discharge", "Images/Discharge.png")
        AddToList("Billing", "Images/Billing.png")
        AddToList("Purchase", "Images/Purchase.png")
        AddToList("Purchase Order", "Images/PurchaseOrder.png")
        AddToList("Medicines", "Images/Medicines.png")
        AddToList("Items & Services", "Images/ItemsServices.png")
        AddToList("Diagnosis", "Images/Diagnosis.png")
        AddToList("Alerts", "Images/alert.png")
        AddToList("Employee", "Images/Employee.png")
        AddToList("Vendors", "Images/Vendors.png")
        AddToList("Look-ups", "Images/Lookups.png")
        AddToList("Doctors", "Images/Doctors.png")
        AddToList("Departments", "Images/Departments.png")
        AddToList("Rooms", "Images/Rooms.png")
        AddToList("Wards", "Images/Wards.png")
        AddToList("Banks", "Images/Banks.png")
        AddToList("Bill Templates", "Images/billTemplates.png")
        AddToList("Investigations", "Images/Investigations.png")
        AddToList("Findings", "Images/Findings.png")
        AddToList("Problems & Complaints", "Images/Problems.png")
        AddToList("Prescription Template", "Images/PrescriptionTemplate.png")
        AddToList("Users List", "Images/UsersList.png")
        AddToList("User Profile", "Images/UserProfile.png")
        AddToList("Company Info", "Images/CompanyInfo.png")
        Return IconsPathsList
    End Function

    ''' <summary>
    ''' Matching ignores case and surrounding spaces, and the first path stored for a title wins.
    ''' Example: AddToList("Billing", "a.png") then AddToList(" BILLING", "b.png") leaves one entry,
    ''' with a.png.
    ''' </summary>
    Private Sub AddToList(displayName As String, tileIconPath As String)
        ' Trim runs on each stored ModuleTitle, so no stored title may be Nothing; the titles this
        ' class adds are always literals.
        Dim ml = (From icon In IconsPathsList Where icon.ModuleTitle.Trim.ToLower = displayName.Trim.ToLower Select icon).FirstOrDefault
        If ml Is Nothing Then
            IconsPathsList.Add(New ModuleInfo With {
                .ModuleTitle = displayName, .tileIconPath = tileIconPath})
        End If
    End Sub
End Class
