' Records a patient visit in a WPF control: chief complaint, consulting doctor, visit date, notes,
' and four lists (problems, exam findings, diagnoses, prescriptions) shown in data grids. AddNew
' resets the form, numbers the visit from the patient's last visit and binds fresh collections to
' the grids. The Add buttons open dialog windows whose returned lists are appended to those
' collections. SaveData validates, copies the form values and the same collection instances into a
' PatientVisit and hands it with ActionMode to PatientDataLayer, while clicking a visit number
' loads a stored visit into the form; saving and loading both enable prescription printing.
Imports System.Collections.ObjectModel
Imports System.Windows
Imports System.Windows.Controls
Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Interaction logic for PatientVisitUserControl.xaml
''' </summary>
Public Class PatientVisitUserControl
    Inherits UserControl
    Implements IHMSData
    ''' <summary>
    ''' Set to AddNew when the form is reset and passed with the visit to SavePatientVisits.
    ''' </summary>
    Public Property ActionMode As FormAction Implements IHMSData.ActionMode
    ''' <summary>
    ''' These lists are shared by the grids, the Add handlers and SaveData; AddNew or a visit load
    ''' must assign them first, or they are Nothing.
    ''' </summary>
    Dim ProblemList As ObservableCollection(Of PatientProblem)
    Dim findingList As ObservableCollection(Of PatientExamFinding)
    Dim DiagnosisList As ObservableCollection(Of PatientDiagnosis)
    Dim TreatmentList As ObservableCollection(Of PatientPrescription)
    Public Sub AddNew() Implements IHMSData.AddNew
        ChiefComplaintsComboBox.SelectedIndex = -1
        NotesTextBox.Text = String.Empty
        ' The date defaults to now, and DisplayDateEnd keeps the calendar from showing days after
        ' today.
        VisitDateDatePicker.SelectedDate = DateTime.Now
        VisitDateDatePicker.DisplayDateEnd = DateTime.Now
        ActionMode = FormAction.AddNew
        ' A new visit takes the number after the patient's last visit (1 for the first).
        IDTextBlock.Text = New PatientDataLayer().GetPatientLastVisitInfo(ID).VisitID + 1

        ' Fresh collections keep a previous visit's items from carrying over, and as
        ' ObservableCollections they let the bound grids refresh as the Add handlers append.
        ProblemList = New ObservableCollection(Of PatientProblem)
        findingList = New ObservableCollection(Of PatientExamFinding)
        DiagnosisList = New ObservableCollection(Of PatientDiagnosis)
        TreatmentList = New ObservableCollection(Of PatientPrescription)
        'bind grid
        ProblemsDataGrid.ItemsSource = ProblemList
        FindingsDataGrid.ItemsSource = findingList
        DiagnosisDataGrid.ItemsSource = DiagnosisList
        TreatmentsDataGrid.ItemsSource = TreatmentList
        AddDiagnosisButton.IsEnabled = True
        AddFindingsButton.IsEnabled = True
        AddProblemsButton.IsEnabled = True
        AddTreatmentButton.IsEnabled = True
        ' Printing stays off until the visit is saved, because the report is opened by visit
        ' number.
        PrintPrescriptionButton.IsEnabled = False
    End Sub

    Public Sub BackView() Implements IHMSData.BackView

    End Sub

    ''' <summary>
    ''' Fields are checked in order and the first missing one ends the check with one message; with
    ''' neither doctor nor complaint, only the doctor message shows. Notes are optional.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        If String.IsNullOrEmpty(ConsultingDocComboBox.Text) Then
            CommonMessages.ShowValidationMsg("Please select doctor name!")
            Return False
        ElseIf String.IsNullOrEmpty(ChiefComplaintsComboBox.Text) Then
            CommonMessages.ShowValidationMsg("Please select Chief Complaints!")
            Return False
        ElseIf VisitDateDatePicker.SelectedDate Is Nothing Then
            CommonMessages.ShowValidationMsg("Please select visit date!")
            Return False
        Else
            Return True
        End If
    End Function

    Public Sub FindData() Implements IHMSData.FindData

    End Sub

    ''' <summary>
    ''' The patient's ID; AddNew, SaveData and the visit loader all use it, so it must be set before
    ''' they run.
    ''' </summary>
    Public Property ID As Integer Implements IHMSData.ID

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData
    End Sub

    ''' <summary>
    ''' Returns False without touching the data layer when validation fails, otherwise the data
    ''' layer's result.
    ''' </summary>
    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If Not DataValidation() Then
            Return False
        Else

            Dim dl As New PatientDataLayer

            Dim patientVisit As New PatientVisit

            'gather data
            patientVisit.patientID = Me.ID
            ' Val reads the leading number of the shown text, so "7" gives 7; the text was set by
            ' AddNew or by loading a visit.
            patientVisit.visitID = Val(Me.IDTextBlock.Text)
            patientVisit.visitNote = Me.NotesTextBox.Text.Trim
            ' DataValidation has checked that the picker holds a date.
            patientVisit.visitDataTime = CDate(Me.VisitDateDatePicker.SelectedDate)
            ' SelectedValue comes from the Lookups lists bound on Loaded; validation checked only
            ' the combo's Text.
            patientVisit.compalinedComplaints = CInt(Me.ChiefComplaintsComboBox.SelectedValue)
            patientVisit.consultingDoc = CInt(Me.ConsultingDocComboBox.SelectedValue)
            ' The collections themselves are handed over, so the items shown in the grids are what
            ' gets saved.
            patientVisit.ProblemList = ProblemList
            patientVisit.findingList = findingList
            patientVisit.DiagnosisList = DiagnosisList
            patientVisit.TreatmentList = TreatmentList
            ' Only a successful save enables printing.
            If dl.SavePatientVisits(patientVisit, ActionMode) = True Then
                PrintPrescriptionButton.IsEnabled = True
                Return True
            Else
                Return False
            End If
        End If
    End Function


    Public Sub New()

        InitializeComponent()
    End Sub

    Private Sub AddDiagnosisButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles AddDiagnosisButton.Click
        Dim window As New PatientDiagnosisWindow
        window.ShowDialog()

        ' A Nothing list leaves the current collection as it is.
        If window.DiagnosisList Is Nothing Then Exit Sub

        'add to collection
        For Each dgnItem As PatientDiagnosis In window.DiagnosisList
            ' Items are appended with no duplicate check, so repeated dialog use accumulates
            ' entries.
            DiagnosisList.Add(dgnItem)
        Next

    End Sub

    Private Sub AddFindingsButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles AddFindingsButton.Click
        Dim window As New PatientFindingsWindow
        window.ShowDialog()

        If window.findingList Is Nothing Then Exit Sub

        'add to collection
        For Each finditem As PatientExamFinding In window.findingList
            findingList.Add(finditem)
        Next
    End Sub

    Private Sub AddProblemsButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles AddProblemsButton.Click
        Dim window As New PatientProblemsWindow
        window.ShowDialog()

        If window.ProblemList Is Nothing Then Exit Sub

        'add to collection
        For Each problemitem As PatientProblem In window.ProblemList
            ProblemList.Add(problemitem)
        Next
    End Sub

    Private Sub AddTreatmentButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles AddTreatmentButton.Click
        Dim window As New PatientTreatmentWindow
        window.ShowDialog()

        If window.PatientPrescriptionList Is Nothing Then Exit Sub

        'add to collection
        For Each treatmentitem As PatientPrescription In window.PatientPrescriptionList
            TreatmentList.Add(treatmentitem)
        Next
    End Sub

    Private Sub PrintPrescriptionButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles PrintPrescriptionButton.Click
        Dim RptViewWin As New ReportViewerWindow()

        ' The report takes the visit number, patient and selected doctor from the form and is
        ' shown modally.
        RptViewWin.VisitID = Val(Me.IDTextBlock.Text)
        RptViewWin.PatientID = Me.ID
        RptViewWin.DrID = CInt(Me.ConsultingDocComboBox.SelectedValue)
        RptViewWin.ReportType = ReportsList.PrescriptionReport

        RptViewWin.ShowDialog()
    End Sub

    ''' <summary>
    ''' The lookups run each time Loaded fires and feed both combo boxes that validation and saving
    ''' read.
    ''' </summary>
    Private Sub PatientVisitUserControl_Loaded(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        Dim MDl As New HMSDataLayer.MasterDataLayer
        Dim ComplntList As List(Of Lookups) = MDl.GetComplaintLookList
        ChiefComplaintsComboBox.ItemsSource = ComplntList

        Dim DoctorList As List(Of Lookups) = MDl.GetDoctorsLookList
        ConsultingDocComboBox.ItemsSource = DoctorList
    End Sub

    ''' <summary>
    ''' The sender's Text holds a visit number; if no such visit is found for this patient, the form
    ''' stays unchanged.
    ''' </summary>
    Private Sub VisitIDTextBlock_MouseLeftButtonDown(sender As System.Object, e As System.Windows.Input.MouseButtonEventArgs)
        Dim visitID As Integer = Val(sender.Text)

        Dim dl As New PatientDataLayer
        Dim Visit As PatientVisit = dl.GetPatientVisitCompleteInfo(Me.ID, visitID)

        If Visit Is Nothing Then Exit Sub

        'full data
        Me.VisitDateDatePicker.SelectedDate = Visit.visitDataTime
        Me.ConsultingDocComboBox.SelectedValue = Visit.consultingDoc
        Me.ChiefComplaintsComboBox.SelectedValue = Visit.compalinedComplaints
        Me.NotesTextBox.Text = Visit.visitNote

        'lists
        Me.ProblemList = Visit.ProblemList
        Me.findingList = Visit.findingList
        Me.DiagnosisList = Visit.DiagnosisList
        Me.TreatmentList = Visit.TreatmentList

        'bind grid
        ProblemsDataGrid.ItemsSource = ProblemList
        FindingsDataGrid.ItemsSource = findingList
        DiagnosisDataGrid.ItemsSource = DiagnosisList
        TreatmentsDataGrid.ItemsSource = TreatmentList

        'buttons status
        Me.PrintPrescriptionButton.IsEnabled = True
        ' Showing the loaded number makes a later save or print use this visit.
        Me.IDTextBlock.Text = visitID
    End Sub
End Class
