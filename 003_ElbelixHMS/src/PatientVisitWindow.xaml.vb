Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' The patient visit screen: pick a patient, see the last visit, and record the visit, history,
''' examination and follow-up of that patient (the visit history is listed in the visit tab).
''' </summary>
Public Class PatientVisitWindow

    Private Sub PatientVisitWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        PatientControl.LoadData(False)
    End Sub

    Private Sub PatientControl_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
        If PatientControl.SelectedItem.Id = 0 Then Exit Sub
        NewButton_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Starts a new visit (and blank history, examination and follow-up) for the picked patient,
    ''' and shows the last visit and the visit history.
    ''' </summary>
    Private Sub NewButton_Click(sender As Object, e As RoutedEventArgs) Handles NewButton.Click
        Dim patientID As Integer = CInt(PatientControl.SelectedItem.Id)
        If patientID = 0 Then Exit Sub
        For Each ctrl As IHMSData In {VisitControl, HistoryControl, TestControl, FollowupControl}
            ctrl.ID = patientID
            ctrl.AddNew()
        Next
        ShowVisits(patientID)
        VisitTabControl.IsEnabled = True
    End Sub

    Private Sub ShowVisits(patientID As Integer)
        Dim dl As New PatientDataLayer
        Dim last As PatientVisitInfo = dl.GetPatientLastVisitInfo(patientID)
        AgeTextBlock.Text = last.Age
        LastVisitTextBlock.Text = If(last.VisitID = 0, "", last.LastVisit.ToString("d"))
        DoctorTextBlock.Text = last.Doctor
        ComplainTextBlock.Text = last.Complain
        VisitControl.VisitsDataGrid.ItemsSource = dl.GetPatientVisitInfo(patientID)
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As RoutedEventArgs) Handles SaveButton.Click
        Dim tab As TabItem = CType(VisitTabControl.SelectedItem, TabItem)
        If CType(tab.Content, IHMSData).SaveData() AndAlso tab.Content Is VisitControl Then
            ShowVisits(VisitControl.ID)
        End If
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As RoutedEventArgs) Handles CloseButton.Click
        Close()
    End Sub

End Class
