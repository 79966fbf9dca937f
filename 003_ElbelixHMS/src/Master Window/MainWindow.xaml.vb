Imports HMSLibrary

''' <summary>
''' The dashboard: one tile for each module the user may view. A tile's title is its HMSFormName;
''' clicking it opens that screen.
''' </summary>
Public Class MainWindow

    Private Sub MainWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        CompanyTextBlock.Text = AppCommon.loginInfo.CompanyName
        SessionTextBlock.Text = String.Format("{0} - {1}{2}", AppCommon.loginInfo.UserName, AppCommon.FinYear,
                                              If(AppCommon.IsRegsiter, " - Licensed to " & AppCommon.LicenseTo, " - Trial version"))
        ' Complaints and treatment procedures are clinical master lists, like Problems & Complaints,
        ' which only super users see.
        Dim masterLists = If(AppCommon.loginInfo.IsSuperUser, Visibility.Visible, Visibility.Collapsed)
        ComplaintsButton.Visibility = masterLists
        TreatmentProceduresButton.Visibility = masterLists
        Dim metro As New Metrolizer
        metro.DisplayTiles(TilesStackPanel, AppCommon.loginInfo.ModulesList, AppCommon.loginInfo.IsSuperUser)
        For Each wrap As WrapPanel In TilesStackPanel.Children.OfType(Of WrapPanel)()
            For Each tile As Tile In wrap.Children.OfType(Of Tile)()
                AddHandler tile.MouseLeftButtonUp, AddressOf Tile_Click
            Next
        Next
    End Sub

    Private Sub Tile_Click(ByVal sender As Object, ByVal e As MouseButtonEventArgs)
        OpenScreen(CType(sender, Tile).TileTxtBlck.Text)
    End Sub

    ''' <summary>
    ''' The form a tile title (an HMSFormName constant) stands for; None for Alerts, which has no
    ''' FormsList member, and for unknown titles.
    ''' </summary>
    Public Shared Function FormOfTitle(ByVal title As String) As FormsList
        Select Case title
            Case HMSFormName.PatientVisit
                Return FormsList.PatientVisit
            Case HMSFormName.PatientRegistration
                Return FormsList.PatientRegistration
            Case HMSFormName.NextAppointment
                Return FormsList.NextAppointment
            Case HMSFormName.PatientAdmission
                Return FormsList.PatientAdmission
            Case HMSFormName.PatientDischarge
                Return FormsList.PatientDischarge
            Case HMSFormName.Billing
                Return FormsList.Billing
            Case HMSFormName.Purchase
                Return FormsList.Purchase
            Case HMSFormName.PurchaseOrder
                Return FormsList.PurchaseOrder
            Case HMSFormName.Medicines
                Return FormsList.Medicines
            Case HMSFormName.ItemsServices
                Return FormsList.ItemsServices
            Case HMSFormName.Diagnosis
                Return FormsList.Diagnosis
            Case HMSFormName.Employee
                Return FormsList.Employee
            Case HMSFormName.Vendors
                Return FormsList.Vendor
            Case HMSFormName.Lookups
                Return FormsList.Lookup
            Case HMSFormName.Doctors
                Return FormsList.Doctors
            Case HMSFormName.Departments
                Return FormsList.Departments
            Case HMSFormName.Rooms
                Return FormsList.Rooms
            Case HMSFormName.Wards
                Return FormsList.Wards
            Case HMSFormName.Banks
                Return FormsList.Banks
            Case HMSFormName.billTemplates
                Return FormsList.BillTemplate
            Case HMSFormName.Investigations
                Return FormsList.Investigations
            Case HMSFormName.Findings
                Return FormsList.Findings
            Case HMSFormName.Problems
                Return FormsList.Problems
            Case HMSFormName.PrescriptionTemplate
                Return FormsList.PrescriptionTemplate
            Case HMSFormName.UsersList
                Return FormsList.Users
            Case HMSFormName.UserProfile
                Return FormsList.UserProfile
            Case HMSFormName.CompanyInfo
                Return FormsList.CompanyInfo
            Case FormsList.Complaints.ToString
                Return FormsList.Complaints
            Case FormsList.TreatmentProcedures.ToString
                Return FormsList.TreatmentProcedures
            Case Else
                Return FormsList.None
        End Select
    End Function

    ''' <summary>
    ''' Patient, billing and purchase screens have windows of their own; appointments open the
    ''' appointment window; every other tile is a master list hosted by MasterWindow.
    ''' </summary>
    Private Sub OpenScreen(ByVal title As String)
        Dim screen As Window
        Select Case FormOfTitle(title)
            Case FormsList.PatientVisit
                screen = New PatientVisitWindow
            Case FormsList.PatientRegistration
                screen = New PatientRegistrationWindow
            Case FormsList.PatientAdmission
                screen = New PatientAdmissionWindow
            Case FormsList.PatientDischarge
                screen = New PatientDischargeWindow
            Case FormsList.Billing, FormsList.Purchase, FormsList.PurchaseOrder
                screen = New BillingWindow With {.FormType = FormOfTitle(title)}
            Case FormsList.NextAppointment
                screen = New AppointmentWindow With {.FormType = FormsList.NextAppointment}
            Case Else
                screen = New MasterWindow(title)
        End Select
        screen.Owner = Me
        screen.Show()
    End Sub

    ''' <summary>
    ''' Complaints and treatment procedures have no tile: they open from their own buttons, titled
    ''' by their FormsList names.
    ''' </summary>
    Private Sub MasterListButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles ComplaintsButton.Click, TreatmentProceduresButton.Click
        OpenScreen(If(sender Is ComplaintsButton, FormsList.Complaints, FormsList.TreatmentProcedures).ToString)
    End Sub

    Private Sub ReportsButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles ReportsButton.Click
        Dim reports As New ReportWindow
        reports.Owner = Me
        reports.Show()
    End Sub

    Private Sub AboutButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles AboutButton.Click
        Dim about As New AboutUsWindow
        about.Owner = Me
        about.ShowDialog()
    End Sub

End Class
