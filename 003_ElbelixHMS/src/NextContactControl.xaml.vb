' Records a follow-up contact as an alert built from a contact type, a date, a time and remarks.
' On load, AddNew sets add mode, presets the time to now and fills the contact types. SaveData
' validates, then passes an Alerts record stamped with the logged-in user's ID and the current
' ActionMode to MasterDataLayer.SaveAlert.
Imports System.Windows.Controls
Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Interaction logic for NextContactControl.xaml
''' </summary>
Partial Public Class NextContactControl
    Inherits UserControl
    Implements IHMSData

#Region "Public Properties"

    Public Property ID() As Integer Implements IHMSData.ID

    ''' <summary>
    ''' The date is checked before the contact type. The first missing one shows its message and the
    ''' result stays False, as it does after a logged exception.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim IsValidated As Boolean = False

        Try
            If AppointDateDatePicker.SelectedDate Is Nothing Then
                CommonMessages.ShowValidationMsg("Please select date!")
                Exit Function
            End If

            If String.IsNullOrEmpty(ContactTypeComboBox.Text) Then
                CommonMessages.ShowValidationMsg("Please enter contact type!")
                Exit Function
            End If

            IsValidated = True

        Catch ex As Exception
            LogError(ex)
        End Try

        Return IsValidated
    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements IHMSData.LoadData
        ActionMode = FormAction.EDIT

    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If DataValidation() = False Then
            Return False
        End If

        Dim controller As New MasterDataLayer
        ' Joins the picked day with the time of day from AppointmentTime, so a day picked with
        ' 14:30 gives that day at 14:30. An empty time becomes midnight through GetValueOrDefault.
        Dim _alert As New Alerts With {.Subject = ContactTypeComboBox.Text, .Note = RemarksTextBox.Text, .CreatedBy = AppCommon.loginInfo.UserID,
            .AlertDate = AppointDateDatePicker.SelectedDate.Value.Date + AppointmentTime.Value.GetValueOrDefault.TimeOfDay}
        ' Success is reported only when SaveAlert returns True; otherwise the function ends with
        ' the default False.
        If controller.SaveAlert(_alert, ActionMode) = True Then
            Return True
        Else
        End If

    End Function

    Public Property ActionMode() As FormAction Implements IHMSData.ActionMode

    Private Sub NextContactControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        AddNew()
    End Sub

    Public Sub AddNew() Implements IHMSData.AddNew


        Me.ActionMode = FormAction.ADD


        AppointmentTime.Value = Date.Now
        Dim controller As New MasterDataLayer
        Dim _contactTypes As List(Of Lookups) = controller.GetLookupList(HMSDataLayer.LookupTypes.ContactType)
        ContactTypeComboBox.ItemsSource = _contactTypes
    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Collapsed
        Dim ctrl As New MasterDataLayer
        Dim _alertList = ctrl.GetAlertsList
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)

    End Sub

#End Region


    Public Sub New(_PatientID As Long)

        InitializeComponent()

        PatientID = _PatientID

    End Sub


    Private PatientID As Long

   
End Class
