Public Class IconsAndPaths
    ''' <summary>
    ''' Entries build up across calls on one instance. The callers shown create a new IconsAndPaths
    ''' for each call, and the returned list is this same field.
    ''' </summary>
    Public IconsPathsDi As New List(Of ModuleInfo)

    ''' <summary>
    ''' Tile order follows the order of the checks below, not the order of _ModulesList. Names must
    ''' match exactly, case included, and only the first entry with a given name counts. A missing
    ''' entry or View false hides the module. A null list throws.
    ''' </summary>
    Public Function GetIconsAndPaths(_ModulesList As List(Of ModulePermissions)) As List(Of ModuleInfo)
        Dim ModPem As ModulePermissions
        ModPem = (From ml In _ModulesList Where ml.Name = "Patient Visit" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Patient Visit", "Images/PatientVisit.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Patient Registration" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            ' Several icon paths here differ from the super-user list, so an icon change must be
            ' made in both functions.
            AddToDictionary("Patient Registration", "Images/kuzer.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Patient Admission" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Patient Admission", "Images/Admission.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Patient Discharge" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Patient Discharge", "Images/Discharge.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Billing" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Billing", "Images/business.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Purchase" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Purchase", "Images/kaddressbook.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Purchase Order" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Purchase Order", "Images/parallels.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Alerts" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Alerts", "Images/alert.png")
        End If


        ModPem = (From ml In _ModulesList Where ml.Name = "Items & Services" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Items & Services", "Images/warehause.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Employee" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Employee", "Images/personal.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Vendors" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Vendors", "Images/gvim.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Look-ups" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Look-ups", "Images/starthere.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Doctors" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Doctors", "Images/assistant.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Departments" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Departments", "Images/katomic.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Rooms" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Rooms", "Images/kbounce.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Wards" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            ' Purchase Order and Wards share an icon file. Duplicates are found by title, not
            ' path, so both tiles appear.
            AddToDictionary("Wards", "Images/parallels.png")
        End If


        ModPem = (From ml In _ModulesList Where ml.Name = "Banks" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Banks", "Images/ksirtet.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Users List" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Users List", "Images/personal.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "User Profile" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("User Profile", "Images/Community Help.png")
        End If

        ModPem = (From ml In _ModulesList Where ml.Name = "Bill Templates" Select ml).FirstOrDefault
        If ModPem IsNot Nothing AndAlso ModPem.View Then
            AddToDictionary("Bill Templates", "Images/kate.png")
        End If

        Return IconsPathsDi
    End Function


    ''' <summary>
    ''' This is the full list for super users, with no permission check, and its order is the tile
    ''' order. Appointments, Medicines, Diagnosis, Investigations, Findings, Problems &amp;
    ''' Complaints, Prescription Template and Company Info appear only here, never for ordinary
    ''' users.
    ''' </summary>
    Public Function GetIconsAndPaths() As List(Of ModuleInfo)
        AddToDictionary("Patient Visit", "Images/PatientVisit.png")
        AddToDictionary("Patient Registration", "Images/PatientRegistration.png")
        AddToDictionary("Appointments", "Images/schedule.png")
        AddToDictionary("Patient Admission", "Images/Admission.png")
        AddToDictionary("Patient Discharge", "Images/Discharge.png")
        AddToDictionary("Billing", "Images/Billing.png")
        AddToDictionary("Purchase", "Images/Purchase.png")
        AddToDictionary("Purchase Order", "Images/PurchaseOrder.png")
        AddToDictionary("Medicines", "Images/Medicines.png")
        AddToDictionary("Items & Services", "Images/ItemsServices.png")
        AddToDictionary("Diagnosis", "Images/Diagnosis.png")
        AddToDictionary("Alerts", "Images/alert.png")
        AddToDictionary("Employee", "Images/Employee.png")
        AddToDictionary("Vendors", "Images/Vendors.png")
        AddToDictionary("Look-ups", "Images/Lookups.png")
        AddToDictionary("Doctors", "Images/Doctors.png")
        AddToDictionary("Departments", "Images/Departments.png")
        AddToDictionary("Rooms", "Images/Rooms.png")
        AddToDictionary("Wards", "Images/Wards.png")
        AddToDictionary("Banks", "Images/Banks.png")
        AddToDictionary("Bill Templates", "Images/billTemplates.png")
        AddToDictionary("Investigations", "Images/Investigations.png")
        AddToDictionary("Findings", "Images/Findings.png")
        AddToDictionary("Problems & Complaints", "Images/Problems.png")
        AddToDictionary("Prescription Template", "Images/PrescriptionTemplate.png")
        AddToDictionary("Users List", "Images/UsersList.png")
        AddToDictionary("User Profile", "Images/UserProfile.png")
        AddToDictionary("Company Info", "Images/CompanyInfo.png")
        Return IconsPathsDi
    End Function

    Private Sub AddToDictionary(displayName As String, tileIconPath As String)
        ' Titles are compared trimmed and lower-cased in the current culture, so "Billing " and
        ' "billing" count as one. The first entry added wins, and its untrimmed title is kept.
        Dim ml = (From icon In IconsPathsDi Where icon.ModuleTitle.Trim.ToLower = displayName.Trim.ToLower Select icon).FirstOrDefault
        If ml Is Nothing Then
            IconsPathsDi.Add(New ModuleInfo With {
                .ModuleTitle = displayName, .tileIconPath = tileIconPath})
        End If
    End Sub
End Class
