Imports System.Collections.ObjectModel

Public Class MasterDataTests
    Private ReadOnly dl As New MasterDataLayer

    <Fact>
    Public Sub BankIsAddedAndListed()
        Dim name = Unique("Bank")
        Assert.True(Quietly(Function() dl.SaveBanks(New Banks With {.Name = name, .BranchName = "Fort", .Address = "MG Road", .TelNo = "022-1"}, FormAction.AddNew)))
        Dim bank = dl.GetBanksList().Single(Function(b) b.Name = name)
        Assert.Equal({"Fort", "MG Road", "022-1"}, {bank.BranchName, bank.Address, bank.TelNo})
    End Sub

    <Fact>
    Public Sub DepartmentIsAddedWithItsInchargeListedAndUpdated()
        Dim name = Unique("Dept")
        Assert.True(Quietly(Function() dl.SaveDepartments(New Departments With {.Name = name, .Charges = 0, .Incharge = 7, .Description = "first floor"}, FormAction.ADD)))
        Dim dept = dl.GetDepartmentsList().Single(Function(d) d.Name = name)
        Assert.Equal(7, dept.Incharge)
        Assert.Equal("first floor", dept.Description)
        dept.Name = Unique("Dept")
        dept.Description = "second floor"
        Assert.True(Quietly(Function() dl.SaveDepartments(dept, FormAction.Update)))
        Dim saved = dl.GetDepartmentsList().Single(Function(d) d.ID = dept.ID)
        Assert.Equal({dept.Name, "second floor"}, {saved.Name, saved.Description})
    End Sub

    <Fact>
    Public Sub ComplaintIsAddedListedAndUpdated()
        Dim name = Unique("Cough")
        Assert.True(Quietly(Function() dl.SaveComplaints(New Complaints With {.Name = name}, FormAction.NewDataMode)))
        Dim complaint = dl.GetComplaintsList().Single(Function(c) c.Name = name)
        complaint.Name = Unique("Cold")
        Assert.True(Quietly(Function() dl.SaveComplaints(complaint, FormAction.EditMode)))
        Assert.Equal(complaint.Name, dl.GetComplaintsList().Single(Function(c) c.ID = complaint.ID).Name)
    End Sub

    <Fact>
    Public Sub DoctorIsAddedAndListedInBothLists()
        Dim first = Unique("Dr")
        Dim doctor As New Doctors With {.FirstName = first, .LastName = "Rao", .SurName = "K", .Gender = CType(CInt(True), Genders),
            .Age = 45, .LicenseNo = "LIC-" & first, .ConsultationCharge = 300, .Specialization = NewLookup(LookupTypes.Specialization),
            .DrType = NewLookup(LookupTypes.DoctorType), .MobileNo = "98200"}
        Assert.True(Quietly(Function() dl.SaveDoctors(doctor, FormAction.ADD)))
        Dim saved = dl.GetDoctorsList().Single(Function(d) d.FirstName = first)
        Assert.Equal({"Rao", "LIC-" & first, "98200"}, {saved.LastName, saved.LicenseNo, saved.MobileNo})
        Assert.Equal(45.0, saved.Age)
        Assert.Equal(300.0, saved.ConsultationCharge)
        Assert.Contains(dl.GetDoctorsLookList(), Function(l) l.ID = saved.DrID AndAlso l.Name = "K " & first & " Rao")
    End Sub

    <Fact>
    Public Sub EmployeeIsAddedAndListedInBothLists()
        Dim empNo = Unique("E")
        Dim emp As New Employees With {.EmpNo = empNo, .FirstName = "Asha", .LastName = "Nair", .SurName = "P", .TelephoneNo = "0484",
            .MobileNo = "9447", .Age = 31, .Gender = Genders.Female, .EmpType = NewLookup(LookupTypes.EmployeeType)}
        Assert.True(Quietly(Function() dl.SaveEmployees(emp, FormAction.AddNew)))
        Dim saved = dl.GetEmployeesList().Single(Function(e) e.EmpNo = empNo)
        Assert.Equal({"Asha", "Nair", "0484", "9447"}, {saved.FirstName, saved.LastName, saved.TelephoneNo, saved.MobileNo})
        Assert.Equal(31.0, saved.Age)
        Assert.Contains(dl.GetEmployeesLookList(), Function(l) l.Name = "P Asha Nair")
    End Sub

    <Fact>
    Public Sub RoomIsAddedListedAndUpdated()
        Dim roomNo = Unique("R")
        Dim room As New Rooms With {.RoomNo = roomNo, .DeptID = 1, .WardID = 1, .RoomCost = 1500, .DrVisit = 200, .NurseCharges = 100,
            .IVCharges = 50, .RoomType = NewLookup(LookupTypes.RoomType), .Description = "AC"}
        Assert.True(Quietly(Function() dl.SaveRooms(room, FormAction.ADD)))
        room.ID = dl.GetRoomsList().Single(Function(r) r.RoomNo = roomNo).ID
        Assert.Contains(dl.GetRoomsLookupList(), Function(l) l.ID = room.ID AndAlso l.Name = roomNo)
        room.RoomNo = Unique("R")
        room.Description = "non-AC"
        Assert.True(Quietly(Function() dl.SaveRooms(room, FormAction.Update)))
        Dim saved = dl.GetRoomsList().Single(Function(r) r.ID = room.ID)
        Assert.Equal({room.RoomNo, "non-AC"}, {saved.RoomNo, saved.Description})
    End Sub

    <Fact>
    Public Sub WardIsAddedListedAndUpdated()
        Dim wardNo = Unique("W")
        Assert.True(Quietly(Function() dl.SaveWards(New Wards With {.WardNo = wardNo, .DeptID = 1, .Description = "general"}, FormAction.ADD)))
        Dim ward = dl.GetWardsList().Single(Function(w) w.WardNo = wardNo AndAlso w.Description = "general")
        ward.WardNo = Unique("W")
        ward.Description = "private"
        Assert.True(Quietly(Function() dl.SaveWards(ward, FormAction.EDIT)))
        Dim saved = dl.GetWardsList().Single(Function(w) w.ID = ward.ID)
        Assert.Equal({ward.WardNo, "private"}, {saved.WardNo, saved.Description})
    End Sub

    <Fact>
    Public Sub VendorIsAddedAndListed()
        Dim name = Unique("Vendor")
        Dim vendor As New Vendor With {.Name = name & "  ", .Address = " Pune ", .Description = "Bldg 4", .TelNo = "020", .MobileNo = "98",
            .ContactPerson = "Ravi", .Email = "v@x.in", .Creditlimit = 5000}
        Assert.True(Quietly(Function() dl.SaveVendor(vendor, FormAction.ADD)))
        Dim saved = dl.GetVendorList().Single(Function(v) v.Name = name)
        Assert.Equal({"Pune", "Bldg 4", "020", "98", "Ravi", "v@x.in"}, {saved.Address, saved.Description, saved.TelNo, saved.MobileNo, saved.ContactPerson, saved.Email})
        Assert.Equal(5000.0, saved.Creditlimit)
    End Sub

    <Fact>
    Public Sub LookupIsAddedListedByTypeAndUpdated()
        Dim name = Unique("GST")
        Dim lookup As New Lookups With {.Name = name, .LookupType = LookupTypes.BillCharges, .Rate = 18, .Description = "tax"}
        Assert.True(Quietly(Function() dl.SaveLookup(lookup, FormAction.Save)))
        Dim byType = dl.GetLookupList(LookupTypes.BillCharges).Single(Function(l) l.Name = name)
        Assert.Equal(18.0, byType.Rate)
        Dim all = dl.GetLookupList().Single(Function(l) l.ID = byType.ID)
        Assert.Equal(CInt(LookupTypes.BillCharges), all.LookupType)
        Assert.Equal("tax", all.Description)

        lookup.ID = byType.ID
        lookup.Name = Unique("CGST")
        lookup.Rate = 9
        Assert.True(Quietly(Function() dl.SaveLookup(lookup, FormAction.Update)))
        Dim updated = dl.GetLookupList(LookupTypes.BillCharges).Single(Function(l) l.ID = lookup.ID)
        Assert.Equal({lookup.Name, "9"}, {updated.Name, CStr(updated.Rate)})
    End Sub

    <Fact>
    Public Sub LookupTypesAreNumberedAsTheEnum()
        Dim types = dl.GetLookupTypeList()
        Assert.Equal([Enum].GetValues(GetType(LookupTypes)).Length - 1, types.Count)
        Assert.Equal("Bill Charges", types.Single(Function(t) t.ID = LookupTypes.BillCharges).Name)
        Assert.Equal("Periods", types.Single(Function(t) t.ID = LookupTypes.Periods).Name)
    End Sub

    <Fact>
    Public Sub ItemKeepsItsTypedCodeOrGetsANumberWhenTheCompanySaysSo()
        Dim unit = NewLookup(LookupTypes.UOM, Unique("Box"))
        Dim category = NewLookup(LookupTypes.ItemCategory, Unique("Cat"))
        Dim typed As New ItemsService With {.ItemCode = Unique("C"), .Name = Unique("Gauze"), .Rate = 12.5, .UOM = unit, .Category = category,
            .IsInventoryItem = True, .Description = "roll", .ROL = 10}
        Dim typedID = Quietly(Function() dl.SaveItem(typed, FormAction.NewMode))
        Assert.True(typedID > 0)
        Dim saved = dl.GetItemList().Single(Function(i) i.ID = typedID)
        Assert.Equal(typed.ItemCode, saved.ItemCode)
        Assert.Equal(unit, saved.UOM)
        Assert.Equal("roll", saved.Description)
        Assert.Equal(12.5, saved.Rate)
        Assert.True(saved.IsInventoryItem)

        Dim auto As New ItemsService With {.ItemCode = "typed", .Name = Unique("X-Ray"), .Rate = 400, .isItemNoAuto = True}
        Dim autoID = Quietly(Function() dl.SaveItem(auto, FormAction.NewMode))
        Dim service = dl.GetItemServiceList().Single(Function(i) i.ID = autoID)
        Assert.InRange(CInt(service.ItemCode), typedID + 1, autoID)
        Assert.False(service.IsInventoryItem)
        Assert.DoesNotContain(dl.GetItemList(), Function(i) i.ID = autoID)
    End Sub

    <Fact>
    Public Sub MedicineIsAddedWithItsDetailsAndPlaces()
        Dim shelf = Unique("S"), rack = Unique("K"), box = Unique("B")
        Dim generic = NewLookup(LookupTypes.GenericDrug), maker = NewLookup(LookupTypes.MedicineManufacturer), kind = NewLookup(LookupTypes.MedicineType)
        Dim medicine As New MedicineItemsDtl With {.ItemCode = Unique("M"), .Name = Unique("Paracetamol"), .IsInventoryItem = True,
            .strenght = "500 mg", .composition = "paracetamol", .genericDrug = generic, .mfg = maker, .medicineType = kind,
            .shelfNo = shelf, .rackNo = rack, .boxNo = box}
        Assert.True(Quietly(Function() dl.SaveMedicine(medicine, FormAction.INSERT)))
        Dim saved = dl.GetMedicineItemList().Single(Function(m) m.Name = medicine.Name)
        Assert.Equal({"500 mg", "paracetamol", shelf, rack, box}, {saved.strenght, saved.composition, saved.shelfNo, saved.rackNo, saved.boxNo})
        Assert.Equal({generic, maker, kind}, {saved.genericDrug, saved.mfg, saved.medicineType})
        Assert.False(String.IsNullOrEmpty(saved.genericDrugName))
        Dim lookupItem = dl.GetMedicineLookupItems().Single(Function(m) m.ID = saved.ID)
        Assert.Equal({generic, maker, kind}, {lookupItem.genericDrug, lookupItem.mfg, lookupItem.medicineType})
        Assert.Contains(dl.GetShelfNos(), Function(l) l.Name = shelf)
        Assert.Contains(dl.GetRackNos(), Function(l) l.Name = rack)
        Assert.Contains(dl.GetBoxNos(), Function(l) l.Name = box)
    End Sub

    <Fact>
    Public Sub AlertIsAddedListedAndUpdated()
        Dim subject = Unique("Call lab")
        Dim alert As New Alerts With {.Subject = subject, .Note = "reports", .AlertDate = New Date(2030, 5, 6, 10, 30, 0), .CreatedBy = 1}
        Assert.True(Quietly(Function() dl.SaveAlert(alert, FormAction.AddNew)))
        Dim saved = dl.GetAlertsList().Single(Function(a) a.Subject = subject)
        Assert.Equal("reports", saved.Note)
        Assert.Equal(alert.AlertDate, saved.AlertDate)
        Assert.False(saved.AlertStatus)
        alert.ID = CInt(Scalar("SELECT AlertID FROM AlertsReminder WHERE AlertSubject = @v0", subject))
        alert.Note = "results"
        Assert.True(Quietly(Function() dl.SaveAlert(alert, FormAction.EditData)))
        Assert.Equal("results", dl.GetAlertsList().Single(Function(a) a.Subject = subject).Note)
    End Sub

    <Fact>
    Public Sub UserProfileIsSavedWithItsModuleRights()
        Dim profile As New UserProfile With {.Name = Unique("Nurses"), .ModulesList = dl.GetModuleList(0)}
        Assert.All(profile.ModulesList, Sub(m) Assert.False(m.View Or m.Add))
        Dim billing = profile.ModulesList.Single(Function(m) m.Name = HMSFormName.Billing)
        billing.View = True
        billing.Print = True
        Assert.True(Quietly(Function() dl.SaveUserProfile(profile, FormAction.Saving)))
        Assert.Contains(dl.GetUserProfile(), Function(l) l.ID = profile.ID AndAlso l.Name = profile.Name)
        Dim rights = dl.GetModuleList(profile.ID)
        Assert.Equal(profile.ModulesList.Count, rights.Count)
        Dim saved = rights.Single(Function(m) m.Name = HMSFormName.Billing)
        Assert.Equal({True, True, False, False, False}, {saved.View, saved.Print, saved.Add, saved.Edit, saved.Delete})
        Assert.Equal({HMSFormName.Billing}, rights.Where(Function(m) m.View).Select(Function(m) m.Name))
    End Sub

    <Fact>
    Public Sub UserIsAddedWithEncryptedPasswordAndListed()
        Dim name = Unique("user")
        Dim user As New Users With {.Name = name, .Password = New HMS_Security().setEncrypt("pw"), .IsSuperUser = True}
        Assert.True(Quietly(Function() dl.SaveUsers(user, FormAction.ADD)))
        Dim saved = dl.GetUsersList().Single(Function(u) u.Name = name)
        Assert.True(saved.IsSuperUser)
        Assert.False(saved.IsLocked)
        Assert.Equal(0, saved.ProfileID)
    End Sub

    <Fact>
    Public Sub BillTemplateIsSavedWithItsItemsInOrder()
        Dim first = Quietly(Function() dl.SaveItem(New ItemsService With {.ItemCode = Unique("T"), .Name = Unique("Dressing"), .Rate = 50}, FormAction.ADD))
        Dim second = Quietly(Function() dl.SaveItem(New ItemsService With {.ItemCode = Unique("T"), .Name = Unique("Injection"), .Rate = 80}, FormAction.ADD))
        Dim template As New BillTemplate With {.Name = Unique("OPD"), .Description = "opd visit", .CreatedBy = 1,
            .ItemsList = New List(Of BillTemplateItems) From {New BillTemplateItems With {.ItemID = second, .ItemOrder = 1},
                                                               New BillTemplateItems With {.ItemID = first, .ItemOrder = 2}}}
        Assert.True(Quietly(Function() dl.SaveBillTemplate(template, FormAction.NewRecord)))
        Assert.Contains(dl.GetBillTemplate(), Function(l) l.ID = template.ID AndAlso l.Name = template.Name)
        Dim items = dl.GetTemplateItemsList(template.ID)
        Assert.Equal({second, first}, items.Select(Function(i) i.ID))
        Assert.Equal(80.0, items(0).Rate)
    End Sub

    <Fact>
    Public Sub FindingIsAddedListedByCategoryAndUpdated()
        Dim categoryName = Unique("Eye")
        Dim category = NewLookup(LookupTypes.FindingCategory, categoryName)
        Dim finding As New Finding With {.Name = Unique("Redness"), .findingCategory = category}
        Assert.True(Quietly(Function() dl.SaveFinding(finding, FormAction.Create)))
        Dim saved = dl.GetFindingsList().Single(Function(f) f.Name = finding.Name)
        Assert.Equal(categoryName, saved.findingCategoryName)
        Assert.Equal({saved.ID}, dl.GetFindingsCategoryList(category).Select(Function(f) f.ID))
        finding.ID = saved.ID
        finding.Name = Unique("Swelling")
        Assert.True(Quietly(Function() dl.SaveFinding(finding, FormAction.Update)))
        Assert.Equal(finding.Name, dl.GetFindingsCategoryList(category).Single().Name)
    End Sub

    <Fact>
    Public Sub InvestigationIsAddedListedAndUpdated()
        Dim categoryName = Unique("Blood")
        Dim investigation As New Investigation With {.Name = Unique("CBC"), .investigationCategory = NewLookup(LookupTypes.InvestigationCategory, categoryName), .Description = "fasting"}
        Assert.True(Quietly(Function() dl.SaveInvestigation(investigation, FormAction.Create)))
        Dim saved = dl.GetInvestigationList().Single(Function(i) i.Name = investigation.Name)
        Assert.Equal({categoryName, "fasting"}, {saved.investigationCategoryName, saved.Description})
        investigation.ID = saved.ID
        investigation.Description = "any time"
        Assert.True(Quietly(Function() dl.SaveInvestigation(investigation, FormAction.Update)))
        Assert.Equal("any time", dl.GetInvestigationList().Single(Function(i) i.ID = saved.ID).Description)
    End Sub

    <Fact>
    Public Sub ProblemIsAddedListedByCategoryAsChiefComplaintAndUpdated()
        Dim categoryName = Unique("Chest")
        Dim category = NewLookup(LookupTypes.ProblemCategory, categoryName)
        Dim chief As New Problems With {.Name = Unique("Chest pain"), .problemCategory = category, .ChiefComplaint = True, .Description = "acute"}
        Dim other As New Problems With {.Name = Unique("Wheeze"), .problemCategory = category}
        Assert.True(Quietly(Function() dl.SaveProblem(chief, FormAction.ADD)))
        Assert.True(Quietly(Function() dl.SaveProblem(other, FormAction.ADD)))
        Dim saved = dl.GetProblemsList().Single(Function(p) p.Name = chief.Name)
        Assert.Equal({categoryName, "acute"}, {saved.problemCategoryName, saved.Description})
        Assert.True(saved.ChiefComplaint)
        Assert.Equal(2, dl.GetProblemsCategoryWiseList(category).Count)
        Dim complaints = dl.GetComplaintLookList()
        Assert.Contains(complaints, Function(l) l.ID = saved.ID AndAlso l.Name = chief.Name)
        Assert.DoesNotContain(complaints, Function(l) l.Name = other.Name)

        chief.ID = saved.ID
        chief.ChiefComplaint = False
        Assert.True(Quietly(Function() dl.SaveProblem(chief, FormAction.EDIT)))
        Assert.DoesNotContain(dl.GetComplaintLookList(), Function(l) l.ID = saved.ID)
    End Sub

    <Fact>
    Public Sub TreatmentProcedureIsAddedListedAndUpdated()
        Dim categoryName = Unique("Dental")
        Dim procedure As New TreatmentProcedure With {.Name = Unique("Scaling"), .procedureCategory = NewLookup(LookupTypes.ProcedureCategory, categoryName), .Description = "30 min"}
        Assert.True(Quietly(Function() dl.SaveTreatmentProcedures(procedure, FormAction.Create)))
        Dim saved = dl.GetTreatmentProceduresList().Single(Function(p) p.Name = procedure.Name)
        Assert.Equal({categoryName, "30 min"}, {saved.procedureCategoryName, saved.Description})
        procedure.ID = saved.ID
        procedure.Name = Unique("Polishing")
        Assert.True(Quietly(Function() dl.SaveTreatmentProcedures(procedure, FormAction.Update)))
        Assert.Equal(procedure.Name, dl.GetTreatmentProceduresList().Single(Function(p) p.ID = saved.ID).Name)
    End Sub

    <Fact>
    Public Sub DiagnosisTreeHoldsChildrenUnderTheirParentAndIsUpdated()
        Dim root As New Diagnosis With {.Name = Unique("fever"), .Description = "root"}
        Assert.True(Quietly(Function() dl.SaveDiagnosis(root, FormAction.NewDataMode)))
        root.ID = dl.GetDiagnosisList().Single(Function(d) d.Name = root.Name).ID
        Dim child As New Diagnosis With {.Name = Unique("malaria"), .parentID = root.ID}
        Assert.True(Quietly(Function() dl.SaveDiagnosis(child, FormAction.NewDataMode)))
        Dim grandChild As New Diagnosis With {.Name = Unique("vivax")}
        Dim tree = dl.GetDiagnosisList()
        Dim savedChild = tree.Single(Function(d) d.ID = root.ID).subItems.Single()
        Assert.Equal({child.Name, root.Name}, {savedChild.Name, savedChild.parentName})
        Assert.DoesNotContain(tree, Function(d) d.ID = savedChild.ID)

        grandChild.parentID = savedChild.ID
        Assert.True(Quietly(Function() dl.SaveDiagnosis(grandChild, FormAction.NewDataMode)))
        savedChild.Description = "updated"
        savedChild.parentID = Nothing
        Assert.True(Quietly(Function() dl.SaveDiagnosis(savedChild, FormAction.EditMode)))
        tree = dl.GetDiagnosisList()
        Assert.Empty(tree.Single(Function(d) d.ID = root.ID).subItems)
        Dim moved = tree.Single(Function(d) d.ID = savedChild.ID)
        Assert.Equal("updated", moved.Description)
        Assert.Equal(grandChild.Name, moved.subItems.Single().Name)
    End Sub

    <Fact>
    Public Sub PrescriptionTemplateIsSavedWithItsItems()
        Dim medicine As New MedicineItemsDtl With {.ItemCode = Unique("P"), .Name = Unique("Amoxicillin"), .IsInventoryItem = True}
        Quietly(Function() dl.SaveMedicine(medicine, FormAction.INSERT))
        Dim medicineID = dl.GetMedicineLookupItems().Single(Function(m) m.Name = medicine.Name).ID
        Dim frequencyName = Unique("TDS")
        Dim frequency = NewLookup(LookupTypes.MedicineFrequency, frequencyName)
        Dim template As New PrescriptionTemplate With {.prescription = Unique("Throat"), .remarks = "adult",
            .ItemsList = New ObservableCollection(Of PatientPrescription) From {
                New PatientPrescription With {.medicineItemID = medicineID, .dosage = 1, .frequency = frequency, .duaration = 5, .periods = "Days"}}}
        Assert.True(Quietly(Function() dl.SavePrescriptionTemplate(template, FormAction.Create)))
        Assert.Contains(dl.GetPrescriptionTemplate(), Function(l) l.ID = template.prescriptionTempID AndAlso l.Name = template.prescription)
        Dim item = dl.GetPrescriptionTemplateItemsList(template.prescriptionTempID).Single()
        Assert.Equal({medicine.Name, frequencyName, "Days"}, {item.medicineItem, item.frequencyName, item.periods})
        Assert.Equal({medicineID, frequency}, {item.medicineItemID, item.frequency})
        Assert.Equal({1.0, 5.0}, {item.dosage, item.duaration})
    End Sub

    <Fact>
    Public Sub FinancialYearsAreListed()
        Assert.Contains(dl.GetFinYearList(), Function(y) y.ID = 1 AndAlso y.Name = "2026-2027")
    End Sub

    <Fact>
    Public Sub UpdatesOfAnUnknownIdReportFailure()
        Dim nobody = Integer.MaxValue
        Assert.False(dl.SaveLookup(New Lookups With {.ID = nobody, .Name = "x", .LookupType = 1}, FormAction.Update))
        Assert.False(dl.SaveRooms(New Rooms With {.ID = nobody, .RoomNo = "x"}, FormAction.Update))
        Assert.False(dl.SaveFinding(New Finding With {.ID = nobody, .Name = "x"}, FormAction.Update))
        Assert.False(dl.SaveInvestigation(New Investigation With {.ID = nobody, .Name = "x"}, FormAction.Update))
        Assert.False(dl.SaveProblem(New Problems With {.ID = nobody, .Name = "x"}, FormAction.Update))
        Assert.False(dl.SaveTreatmentProcedures(New TreatmentProcedure With {.ID = nobody, .Name = "x"}, FormAction.Update))
        Assert.False(dl.SaveDiagnosis(New Diagnosis With {.ID = nobody, .Name = "x"}, FormAction.Update))
    End Sub

    <Fact>
    Public Sub ListsOfAnUnknownIdAreEmpty()
        Dim nobody = Integer.MaxValue
        Assert.Empty(dl.GetLookupList(nobody))
        Assert.Empty(dl.GetFindingsCategoryList(nobody))
        Assert.Empty(dl.GetProblemsCategoryWiseList(nobody))
        Assert.Empty(dl.GetTemplateItemsList(nobody))
        Assert.Empty(dl.GetPrescriptionTemplateItemsList(nobody))
        Assert.All(dl.GetModuleList(nobody), Sub(m) Assert.False(m.View Or m.Add Or m.Edit Or m.Delete Or m.Print))
    End Sub
End Class
