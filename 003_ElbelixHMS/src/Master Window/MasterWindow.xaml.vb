Imports HMSLibrary

''' <summary>
''' Hosts the master-data control of a tile, with SidePanel as its toolbar: Add, Save, Find, Back,
''' Print and Cancel. For an ordinary user the module's rights decide which buttons show.
''' </summary>
Public Class MasterWindow

    Private ReadOnly _title As String
    Private ReadOnly _form As FormsList
    Private _control As IHMSData

    Public Sub New()
        Me.New(String.Empty)
    End Sub

    Public Sub New(ByVal title As String)
        InitializeComponent()
        _title = title
        _form = MainWindow.FormOfTitle(title)
    End Sub

    Private Sub MasterWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        Title = _title
        _control = ControlOf(_form, _title)
        If _control Is Nothing Then
            Close()
            Exit Sub
        End If
        HostContent.Content = _control
        AddHandler Toolbar.AddButtonClickEvent, AddressOf Toolbar_Add
        AddHandler Toolbar.SaveButtonClickEvent, AddressOf Toolbar_Save
        AddHandler Toolbar.FindButtonClickEvent, AddressOf Toolbar_Find
        AddHandler Toolbar.BackButtonClickEvent, AddressOf Toolbar_Back
        AddHandler Toolbar.PrintButtonClickEvent, AddressOf Toolbar_Print
        AddHandler Toolbar.CancelButtonClickEvent, AddressOf Toolbar_Cancel
        ShowEntryButtons()
    End Sub

    ''' <summary>
    ''' The control of a master form; Alerts, which has no FormsList member, goes by its title.
    ''' </summary>
    Private Shared Function ControlOf(ByVal form As FormsList, ByVal title As String) As IHMSData
        Select Case form
            Case FormsList.Medicines
                Return New MedicinesControl
            Case FormsList.ItemsServices
                Return New ItemsServiceControl
            Case FormsList.Diagnosis
                Return New DiagnosisControl
            Case FormsList.Employee
                Return New EmployeesControl
            Case FormsList.Vendor
                Return New VendorsControl
            Case FormsList.Lookup
                Return New LookupsControl
            Case FormsList.Doctors
                Return New DoctorsControl
            Case FormsList.Departments
                Return New DepartmentControl
            Case FormsList.Rooms
                Return New RoomsControl
            Case FormsList.Wards
                Return New WardsControl
            Case FormsList.Banks
                Return New BanksControl
            Case FormsList.BillTemplate
                Return New BillTemplatesControl
            Case FormsList.Investigations
                Return New InvestigationControl
            Case FormsList.Findings
                Return New FindingsControl
            Case FormsList.Problems
                Return New ProblemsControl
            Case FormsList.Complaints
                Return New ComplaintsControl
            Case FormsList.TreatmentProcedures
                Return New TreatmentProceduresControl
            Case FormsList.PrescriptionTemplate
                Return New PrescriptionTemplateControl
            Case FormsList.Users
                Return New UsersControl
            Case FormsList.UserProfile
                Return New UserProfileControl
            Case FormsList.CompanyInfo
                Return New CompanyInfoControl
        End Select
        If title = HMSFormName.Alerts Then Return New AlertsEntryControl
        Return Nothing
    End Function

    ''' <summary>
    ''' The register report of a master list, where ReportViewerUserControl has one.
    ''' </summary>
    Private Shared Function ReportOf(ByVal form As FormsList) As ReportsList
        Select Case form
            Case FormsList.Vendor
                Return ReportsList.RegisterVendors
            Case FormsList.ItemsServices
                Return ReportsList.RegisterItems
            Case FormsList.Employee
                Return ReportsList.RegisterEmp
            Case FormsList.Doctors
                Return ReportsList.RegisterDoctors
            Case FormsList.Complaints
                Return ReportsList.RegisterComplaints
            Case Else
                Return ReportsList.None
        End Select
    End Function

    Private Sub ShowEntryButtons()
        Dim r = AppCommon.RightsOf(_title)
        Toolbar.AddVisibility = r.Add
        Toolbar.SaveVisibility = r.Add
        Toolbar.FindVisibility = r.View
        Toolbar.PrintVisibility = r.Print AndAlso ReportOf(_form) <> ReportsList.None
        Toolbar.BackVisibility = False
    End Sub

    Private Sub Toolbar_Add()
        _control.AddNew()
    End Sub

    Private Sub Toolbar_Save()
        _control.SaveData()
    End Sub

    Private Sub Toolbar_Find()
        _control.FindData()
        Toolbar.AddVisibility = False
        Toolbar.SaveVisibility = False
        Toolbar.FindVisibility = False
        Toolbar.BackVisibility = True
    End Sub

    Private Sub Toolbar_Back()
        _control.BackView()
        ShowEntryButtons()
    End Sub

    Private Sub Toolbar_Print()
        Dim viewer As New ReportViewerWindow
        viewer.ReportType = ReportOf(_form)
        viewer.ID = _control.ID
        viewer.Owner = Me
        viewer.ShowDialog()
    End Sub

    Private Sub Toolbar_Cancel()
        Close()
    End Sub

End Class
