' Prepares a blank patient history. AddNew creates a new PatientHistory and turns the immunization
' and habit lookups into unchecked checklist entries stored on that object. It then binds both
' checklists and both data grids to that object's collections. As a result, what the user sees and
' edits is held in _patientHistory.
Imports System.Windows.Controls
Imports HMSLibrary
Imports HMSDataLayer
Imports WpfCheckListBox

Partial Public Class PatientHistoryUserControl
    Implements IHMSData
    ''' <summary>
    ''' This field is replaced on every AddNew call.
    ''' </summary>
    Private _patientHistory As PatientHistory
    Public Property ActionMode As FormAction Implements IHMSData.ActionMode

    Public Sub AddNew() Implements IHMSData.AddNew
        ' A new instance is created on each call, which drops any items checked or entered
        ' earlier.
        _patientHistory = New PatientHistory
        ActionMode = FormAction.AddNew
        Dim mas As New MasterDataLayer
        Dim items As List(Of Lookups) = mas.GetLookupList(HMSDataLayer.LookupTypes.Immunization)
        For Each item As Lookups In items
            ' Each entry shows the lookup Name, keeps the ID converted to a string, and starts
            ' unchecked.
            _patientHistory.immunizationItems.Add(New CheckedListBoxItem(item.Name, CType(item.ID, String), False))
        Next
        ImmunizationCheckedListBox.ListBox.ItemsSource = _patientHistory.immunizationItems

        items = mas.GetLookupList(HMSDataLayer.LookupTypes.Habits)
        For Each item As Lookups In items
            _patientHistory.HabitsItems.Add(New CheckedListBoxItem(item.Name, CType(item.ID, String), False))
        Next
        HabitsCheckedListBox.ListBox.ItemsSource = _patientHistory.HabitsItems

        ' Medical history and allergy grids start with whatever collections a new PatientHistory
        ' holds.
        PastMedicalDataGrid.ItemsSource = _patientHistory.MedicalHistoryItems
        AllergyDataGrid.ItemsSource = _patientHistory.AllergyItems
    End Sub

    Public Sub BackView() Implements IHMSData.BackView

    End Sub

    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation

    End Function

    Public Sub FindData() Implements IHMSData.FindData

    End Sub

    Public Property ID As Integer Implements IHMSData.ID

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData

    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData

    End Function


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
