''' <summary>
''' Supplies a fixed list of licence key strings written directly in code. The class keeps no state
''' and offers only this one shared function. Each key is four dash-separated groups of four
''' characters.
''' </summary>
Public Class Licence
#Region "Methods"

    ''' <summary>
    ''' Shared, so callers need no instance; a new list of 50 keys is built on every call, so a
    ''' caller that edits the returned list changes only its own copy.
    ''' </summary>
    Public Shared Function getLicenceKey() As List(Of String)
        Dim licKeys As New List(Of String)
        ' Entries keep insertion order, and the blank lines between groups change nothing in the
        ' list.
        licKeys.Add("076A-0E2D-A25D-4200")
        licKeys.Add("B22E-010E-3CF2-46CE")
        licKeys.Add("F170-C70F-9EE6-42FA")
        licKeys.Add("A8D0-81C5-8163-4C0F")
        licKeys.Add("919D-BA04-51FC-4514")
        licKeys.Add("7CE9-2B7A-B262-4304")
        licKeys.Add("F2AC-4F01-0E22-4B00")
        licKeys.Add("F278-8BBD-6E07-4319")
        licKeys.Add("E8C0-193E-8D8E-4CB6")
        licKeys.Add("2D65-5F24-61A1-426B")
        licKeys.Add("4121-CD7A-2D31-4542")
        licKeys.Add("57ED-060F-C6FC-4B4C")
        licKeys.Add("8893-D19A-CCDA-4BB4")
        licKeys.Add("829A-C376-5243-4935")
        licKeys.Add("4F9A-9EC2-57BF-4D6C")
        licKeys.Add("D84A-C4B0-80FD-4175")
        licKeys.Add("46E4-1B66-EC6B-4C9A")
        licKeys.Add("2C55-EF15-9A9F-401E")

        licKeys.Add("83B3-0891-F8A8-48F3")
        licKeys.Add("2DA9-B533-AE5B-4E95")
        licKeys.Add("AD44-35C7-C9B1-44B4")
        licKeys.Add("51D5-F808-89AE-4EBF")
        licKeys.Add("DA42-437F-4BDF-4AD4")
        licKeys.Add("893C-82F9-4194-4FEF")
        licKeys.Add("BDCC-BDDB-4854-4CE0")
        licKeys.Add("C626-BEEE-4924-4E5E")
        licKeys.Add("11C6-D3A5-F8FA-4164")
        licKeys.Add("92E5-679C-C459-4EBC")
        licKeys.Add("1DD8-71F9-8B23-4641")
        licKeys.Add("5F5E-46D2-5A9E-4A82")
        licKeys.Add("2320-07CC-709F-48E4")

        licKeys.Add("0EAA-386F-2EB3-42B4")
        licKeys.Add("557C-C673-3B2C-49DC")
        licKeys.Add("38BF-AC8D-544E-4F37")
        licKeys.Add("DD3C-E3DE-064E-4FE9")
        licKeys.Add("F799-D2E1-529C-4386")
        licKeys.Add("1848-5FAE-FBAC-47FC")
        licKeys.Add("CF16-DCE6-B684-4F11")
        licKeys.Add("D3D5-435C-D23D-4F9F")
        licKeys.Add("26CB-9C38-2164-4AD4")
        licKeys.Add("BE80-36E7-9206-4A3B")
        licKeys.Add("E101-3949-9A41-4754")
        licKeys.Add("EA40-EAB2-5768-4559")
        licKeys.Add("EC96-44A9-A5DA-4BE3")
        licKeys.Add("CABB-25DB-FD5E-4502")
        licKeys.Add("CB59-7B2F-DDC4-476D")
        licKeys.Add("48AF-5293-2CD8-454A")
        licKeys.Add("B737-488C-A8AF-4064")
        licKeys.Add("8083-CD36-A525-4A42")
        licKeys.Add("A68D-351D-AA7A-4A15")

        Return licKeys
    End Function

#End Region

End Class
