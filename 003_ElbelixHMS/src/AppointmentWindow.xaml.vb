Imports HMSLibrary

''' <summary>
''' Books a follow-up for one patient: FormType picks the appointment, phone contact or recall
''' screen, which is shown with Save and Close.
''' </summary>
Public Class AppointmentWindow

    Private ReadOnly _patientID As Integer

    Public Property FormType As FormsList = FormsList.NextAppointment

    Public Sub New()
        Me.New(0)
    End Sub

    Public Sub New(ByVal patientID As Integer)
        InitializeComponent()
        _patientID = patientID
    End Sub

    Private Sub AppointmentWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        Select Case FormType
            Case FormsList.NextContact
                Title = HMSFormName.NextContact
                HostContent.Content = New NextContactControl(_patientID)
            Case FormsList.NextRecall
                Title = HMSFormName.NextRecall
                HostContent.Content = New NextRecallControl(_patientID)
            Case Else
                Title = HMSFormName.NextAppointment
                HostContent.Content = New NextAppointmentControl(_patientID)
        End Select
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles SaveButton.Click
        CType(HostContent.Content, IHMSData).SaveData()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles CloseButton.Click
        Close()
    End Sub

End Class
