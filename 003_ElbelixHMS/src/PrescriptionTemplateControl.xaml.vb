' Edits a prescription template made of a name, remarks and a grid of medicine lines. When the
' control loads, it fills the lookup combo boxes and the full medicine list, then calls AddNew to
' start an empty template in Create mode. The three filter combo boxes narrow the medicine choices
' through MedicineFilter. The add button appends a PatientPrescription to the template's
' ItemsList, which the grid displays directly. SaveData validates, copies the name and remarks
' into the template, and hands it to the data layer together with ActionMode, while FindData and
' BackView switch between the edit grid and a search panel.
Imports System
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Data.Common
Imports System.Windows
Imports System.Windows.Controls
Imports HMSLibrary
Imports HMSDataLayer

Partial Public Class PrescriptionTemplateControl
    Implements IHMSData

    Public Property ID As Integer Implements IHMSData.ID
    Public Property ActionMode As FormAction Implements IHMSData.ActionMode

    ''' <summary>
    ''' Full, unfiltered medicine list loaded once; MedicineFilter always starts from it, so filters
    ''' are recomputed from scratch rather than stacking across selections.
    ''' </summary>
    Dim lstMed As New List(Of MedicineItemsDtl)
    ''' <summary>
    ''' Created by AddNew; SaveData and AddPrescriptionButton_Click dereference it, so they rely on
    ''' AddNew having run, which Loaded ensures.
    ''' </summary>
    Dim PresTemp As PrescriptionTemplate

    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        ' Each Exit Function below returns the function's default False, and a caught exception is
        ' logged and also yields False, so True comes only from reaching the end of the checks.
        Dim IsValid As Boolean = False
        Try
            If Trim(NameTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter template name!")
                Exit Function
            End If
            ' The duplicate-name check runs only in Create mode, so an update keeps its own name
            ' without matching itself. Any non-null PrescriptionTempID returned for the trimmed
            ' name counts as a duplicate.
            If Me.ActionMode = FormAction.Create Then
                Dim str As String = "SELECT  [PrescriptionTempID] FROM dbo.PrescriptionTemplate WHERE  " & _
                                    "([Prescription] = @TemplateName) "
                Dim cmd As DbCommand = db.GetSqlStringCommand(str)
                db.AddInParameter(cmd, "@TemplateName", DbType.String, NameTextBox.Text.Trim)
                Dim obj As Object = Nothing
                obj = db.ExecuteScalar(cmd)
                If obj IsNot Nothing Then
                    If Not IsDBNull(obj) Then
                        CommonMessages.ShowValidationMsg("Template already exist!")
                        Exit Function
                    End If
                End If
            End If
            IsValid = True
        Catch ex As Exception
            LogError(ex)
        End Try
        Return IsValid
    End Function

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData
        ' Only the mode changes here, which makes later validation skip the duplicate-name check
        ' and makes SaveData pass Update to the data layer.
        Me.ActionMode = FormAction.Update
    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        Dim dl As HMSDataLayer.MasterDataLayer

        ' Validation runs first, so input that fails it never reaches the data layer.
        If Not DataValidation() Then
            Return False
        End If
        dl = New HMSDataLayer.MasterDataLayer
        PresTemp.prescription = NameTextBox.Text
        PresTemp.remarks = DescriptionTextBox.Text

        If dl.SavePrescriptionTemplate(PresTemp, Me.ActionMode) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub PrescriptionTemplateControl_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Dim dl As New HMSDataLayer.MasterDataLayer
        Dim lst As List(Of Lookups)

        lst = dl.GetLookupList(LookupTypes.MedicineFrequency)
        FrequencyComboBox.ItemsSource = lst

        lst = dl.GetLookupList(LookupTypes.Periods)
        PeriodComboBox.ItemsSource = lst


        lst = dl.GetLookupList(LookupTypes.GenericDrug)
        lst.Insert(0, New Lookups() With {.ID = 0, .Name = "All"})
        GenericDrugComboBox.ItemsSource = lst
        GenericDrugComboBox.SelectedIndex = 0

        lst = dl.GetLookupList(LookupTypes.MedicineManufacturer)
        lst.Insert(0, New Lookups() With {.ID = 0, .Name = "All"})
        ManufacturerComboBox.ItemsSource = lst
        ManufacturerComboBox.SelectedIndex = 0

        lst = dl.GetLookupList(LookupTypes.MedicineType)
        lst.Insert(0, New Lookups() With {.ID = 0, .Name = "All"})
        MedicineTypeComboBox.ItemsSource = lst
        MedicineTypeComboBox.SelectedIndex = 0

        lstMed = dl.GetMedicineLookupItems
        MedicineComboBox.ItemsSource = lstMed

        ' Runs last, so the template and the grid binding exist before the user can add lines or
        ' save.
        AddNew()
    End Sub

    Sub AddNew() Implements IHMSData.AddNew
        NameTextBox.Text = String.Empty
        PresTemp = New HMSLibrary.PrescriptionTemplate

        Me.ActionMode = Global.HMSLibrary.FormAction.Create

        ' The grid is bound to this same collection, so each Add in AddPrescriptionButton_Click
        ' appears at once without rebinding.
        PresTemp.ItemsList = New ObservableCollection(Of PatientPrescription)
        TemplateDataGrid.ItemsSource = PresTemp.ItemsList
    End Sub

    Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Windows.Visibility.Visible
        Dim dl As New HMSDataLayer.MasterDataLayer
        SearchDataGrid.ItemsSource = dl.GetPrescriptionTemplate()
    End Sub

    Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As RoutedEventArgs)

    End Sub

    Private Sub AddPrescriptionButton_Click(sender As Object, e As RoutedEventArgs) Handles AddPrescriptionButton.Click
        Dim prescription As PatientPrescription

        If Trim(MedicineComboBox.Text) = "" Then
            CommonMessages.ShowValidationMsg("Please select medicine!")
            Exit Sub
        End If

        prescription = New PatientPrescription
        prescription.medicineItem = MedicineComboBox.Text
        prescription.medicineItemID = MedicineComboBox.SelectedValue
        ' Val reads a leading number and gives 0 for text that is not numeric, e.g. "5 tabs" gives
        ' 5 and "abc" gives 0.
        prescription.dosage = Val(DosageTextBox.Text)
        prescription.duaration = Val(DurationTextBox.Text)
        prescription.frequency = FrequencyComboBox.SelectedValue
        prescription.frequencyName = FrequencyComboBox.Text
        prescription.periods = PeriodComboBox.Text

        PresTemp.ItemsList.Add(prescription)
    End Sub

    Private Sub GenericDrugComboBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles GenericDrugComboBox.SelectionChanged
        MedicineFilter()
    End Sub

    Private Sub ManufacturerComboBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles ManufacturerComboBox.SelectionChanged
        MedicineFilter()
    End Sub

    Private Sub MedicineTypeComboBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles MedicineTypeComboBox.SelectionChanged
        MedicineFilter()
    End Sub

    Private Sub MedicineFilter()
        Dim lst As List(Of MedicineItemsDtl)

        ' The filters narrow the list one after another, so for example generic drug 3 and type 2
        ' keep only items that match both, and any combo box left at 0 ("All") is skipped.
        lst = lstMed

        If GenericDrugComboBox.SelectedValue > 0 Then
            lst = (From l In lst
                   Where l.genericDrug = GenericDrugComboBox.SelectedValue
                   Select l).ToList()
        End If
        If MedicineTypeComboBox.SelectedValue > 0 Then
            lst = (From l In lst
                   Where l.medicineType = MedicineTypeComboBox.SelectedValue
                   Select l).ToList()
        End If
        If ManufacturerComboBox.SelectedValue > 0 Then
            lst = (From l In lst
                   Where l.mfg = ManufacturerComboBox.SelectedValue
                   Select l).ToList()
        End If
        MedicineComboBox.ItemsSource = lst
    End Sub
End Class
