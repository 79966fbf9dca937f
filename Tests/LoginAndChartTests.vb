''' <summary>
''' Log-in and company info share the one company row, so they run in one class (xunit runs a
''' class's tests one after another).
''' </summary>
Public Class LoginAndCompanyTests
    Private ReadOnly dl As New MasterDataLayer

    Private Function NewUser(password As String, superUser As Boolean, profileID As Integer) As String
        Dim name = Unique("login")
        Dim user As New Users With {.Name = name, .Password = New HMS_Security().setEncrypt(password), .IsSuperUser = superUser, .ProfileID = profileID}
        Quietly(Function() dl.SaveUsers(user, FormAction.ADD))
        Return name
    End Function

    <Fact>
    Public Sub SeededAdminLogsInAsSuperUserWithTheCompanyName()
        Dim login = dl.ValidateUser("admin", "admin")
        Assert.True(login.UserID > 0)
        Assert.True(login.IsSuperUser)
        Assert.Equal(dl.GetCompanyInfo().Name, login.CompanyName)
        Assert.Empty(login.ModulesList)
    End Sub

    <Fact>
    Public Sub ProfileUserLogsInWithItsModuleRights()
        Dim profile As New UserProfile With {.Name = Unique("Desk"), .ModulesList = dl.GetModuleList(0)}
        profile.ModulesList.Single(Function(m) m.Name = HMSFormName.Banks).View = True
        Quietly(Function() dl.SaveUserProfile(profile, FormAction.Saving))
        Dim name = NewUser("s3cret", False, profile.ID)

        Dim login = dl.ValidateUser(name, "s3cret")
        Assert.Equal(name, login.UserName)
        Assert.False(login.IsSuperUser)
        Assert.Equal(profile.ID, login.ProfileID)
        Assert.Equal({HMSFormName.Banks}, login.ModulesList.Where(Function(m) m.View).Select(Function(m) m.Name))
    End Sub

    <Fact>
    Public Sub WrongPasswordOrUnknownUserGivesUserIdZero()
        Dim name = NewUser("right", True, 0)
        Dim captions As List(Of String)
        Dim login As LoginInfo
        Using closer As New DialogCloser
            login = dl.ValidateUser(name, "wrong")
            captions = closer.Captions
        End Using
        Assert.Equal(0, login.UserID)
        Assert.Contains("Login failed!", captions)
        Assert.Equal(0, dl.ValidateUser(Unique("nobody"), "right").UserID)
    End Sub

    <Fact>
    Public Sub LockedUserGetsNothing()
        Dim name = NewUser("pw", True, 0)
        Scalar("UPDATE SecurityMaster SET IsLocked = 1 WHERE UserName = @v0", name)
        Assert.Null(Quietly(Function() dl.ValidateUser(name, "pw")))
    End Sub

    <Fact>
    Public Sub CompanyInfoIsUpdatedAndLoginSeesItsNameAndItemNumberFlag()
        Dim original = dl.GetCompanyInfo()
        Dim changed As New CompanyInfo With {.Name = Unique("Clinic"), .Address = "Baner, Pune", .TelNo = "020-555", .Description = "24x7",
            .VATNo = "VAT1", .CSTNo = "CST2", .InvoiceTerm = "Net 30", .ItemNoAuto = Not original.ItemNoAuto,
            .SalesBillPrefix = "INV/", .SalesCurrentNo = 41, .SalesSufix = "/26"}
        Try
            Assert.True(Quietly(Function() dl.SaveCompanyInfo(changed)))
            Dim saved = dl.GetCompanyInfo()
            Assert.Equal({changed.Name, changed.Address, changed.TelNo, changed.Description, changed.VATNo, changed.CSTNo, changed.InvoiceTerm, changed.SalesBillPrefix, changed.SalesSufix},
                         {saved.Name, saved.Address, saved.TelNo, saved.Description, saved.VATNo, saved.CSTNo, saved.InvoiceTerm, saved.SalesBillPrefix, saved.SalesSufix})
            Assert.Equal(changed.ItemNoAuto, saved.ItemNoAuto)
            Assert.Equal(41, saved.SalesCurrentNo)
            Dim login = dl.ValidateUser("admin", "admin")
            Assert.Equal(changed.Name, login.CompanyName)
            Assert.Equal(changed.ItemNoAuto, login.isItemNoAuto)
        Finally
            Quietly(Function() dl.SaveCompanyInfo(original))
        End Try
    End Sub
End Class

Public Class ChartTests
    Private ReadOnly charts As New CommonDataLayer

    <Fact>
    Public Sub MonthlySalesCollectionsAndPatientInflowOfAYear()
        Dim year = New Random().Next(1901, 1990)
        Dim patient = Function(day As Date) Scalar("INSERT INTO PatientRegistration (FirstName, Gender, PatientType, RegistrationDate, Age) VALUES (@v0, 0, 1, @v1, 30); SELECT LAST_INSERT_ID()", Unique("P"), day)
        Dim bill = Function(day As Date, amount As Decimal) Scalar("INSERT INTO BillingMaster (BillDate, PatientID, GrAmt, OtherCharges, NetAmt, CreatedBy) VALUES (@v0, 1, @v1, 0, @v1, 1); SELECT LAST_INSERT_ID()", day, amount)
        Dim pay = Sub(billID As Object, amount As Decimal) Scalar("INSERT INTO BillPayDetails (BillID, Amount, PayMode) VALUES (@v0, @v1, 1)", billID, amount)
        patient(New Date(year, 3, 2))
        patient(New Date(year, 3, 28))
        patient(New Date(year, 7, 15))
        Dim marchBill = bill(New Date(year, 3, 2), 100D)
        bill(New Date(year, 3, 30), 50.25D)
        Dim julyBill = bill(New Date(year, 7, 15), 200D)
        pay(marchBill, 100D)
        pay(marchBill, 20D)
        pay(julyBill, 30D)

        Dim asText = Function(points As List(Of ChartData)) points.Select(Function(p) p.Key & "=" & p.Value).ToArray()
        Assert.Equal({"3=150.25", "7=200"}, asText(charts.GetSaleChartData(year)))
        Assert.Equal({"3=120", "7=30"}, asText(charts.GetCollectionChartData(year)))
        Assert.Equal({"3=2", "7=1"}, asText(charts.GetPatientInflowChartData(year)))
    End Sub

    <Fact>
    Public Sub AYearWithoutRowsGivesEmptySeries()
        Assert.Empty(charts.GetSaleChartData(1900))
        Assert.Empty(charts.GetCollectionChartData(1900))
        Assert.Empty(charts.GetPatientInflowChartData(1900))
    End Sub
End Class
