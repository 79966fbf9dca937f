Public Class LibraryTests

    <Fact>
    Public Sub AmountInWordsUsesIndianGrouping()
        Dim cf As New CommonFunctions
        Assert.Equal("One Lakh Twenty Three Thousand Four Hundred Fifty Six ", cf.num_to_word("123456"))
        Assert.Equal("Twelve Crore Thirty Four Lakh Fifty Six Thousand Seven Hundred Eighty Nine ", cf.num_to_word("123456789"))
        Assert.Equal("Ninety Nine ", cf.num_to_word("99.75"))
        Assert.True(String.IsNullOrEmpty(cf.num_to_word("0")))
    End Sub

    <Fact>
    Public Sub AmountInWordsReadsOnlyNineCharacters()
        Assert.Equal("Twelve Crore Thirty Four Lakh Fifty Six Thousand Seven Hundred Eighty Nine ", New CommonFunctions().num_to_word("1234567890"))
    End Sub

    <Fact>
    Public Sub YearAndMonthLists()
        Dim years = CommonFunctions.YearList()
        Assert.Equal(6, years.Count)
        Assert.Equal(Now.Year - 2, years(1))
        Assert.Equal(Now.Year + 3, years(6))
        Dim months = CommonFunctions.MonthList()
        Assert.Equal(12, months.Count)
        Assert.Equal("Mar", months("3"))
        Assert.Equal("Dec", months("12"))
    End Sub

    <Fact>
    Public Sub SecurityDecryptGivesBackWhatEncryptTook()
        Dim security As New HMS_Security
        Dim stored = security.setEncrypt("secret 42")
        Assert.NotEqual("secret 42", stored)
        Assert.Equal(stored, security.setEncrypt("secret 42"))
        Assert.Equal("secret 42", New HMS_Security().setDecrypt(stored))
    End Sub

    <Fact>
    Public Sub OrdinaryUserGetsOnlyModulesWithView()
        Dim modules As New List(Of ModulePermissions) From {
            New ModulePermissions With {.Name = HMSFormName.Billing, .View = True},
            New ModulePermissions With {.Name = HMSFormName.PatientAdmission, .View = False, .Add = True},
            New ModulePermissions With {.Name = HMSFormName.Banks, .View = True}}
        Dim tiles = New IconsAndPaths().GetIconsAndPaths(modules)
        Assert.Equal({HMSFormName.Banks, HMSFormName.Billing}.OrderBy(Function(t) t), tiles.Select(Function(t) t.ModuleTitle).OrderBy(Function(t) t))
    End Sub

    <Fact>
    Public Sub SuperUserGetsEveryTileTitledByItsFormName()
        Dim tiles = New IconsAndPaths().GetIconsAndPaths()
        Assert.Equal(28, tiles.Count)
        Dim formNames = GetType(HMSFormName).GetFields().Select(Function(f) CStr(f.GetValue(Nothing))).ToList()
        Assert.All(tiles, Sub(t) Assert.Contains(t.ModuleTitle, formNames))
    End Sub
End Class
