' Entry form for alerts with a date, subject and note, driven by a host through the IHMSData
' members. ActionMode tells MasterDataLayer.SaveAlert whether the record is new or an edit. The
' Loaded handler and AddNew set add mode, and LoadData sets edit mode and the ID. SaveData
' validates first, then builds an Alerts object from the controls. FindData and BackView switch
' between the edit grid and a search panel listing all alerts.
Imports System.Windows
Imports System.Windows.Controls
Partial Public Class AlertsEntryControl
    Inherits UserControl
    Implements HMSLibrary.IHMSData
    Public Property ID() As Integer Implements HMSLibrary.IHMSData.ID

    Public Function DataValidation() As Boolean Implements HMSLibrary.IHMSData.DataValidation
        ' Stays False, so a failed check or a caught exception returns False; only reaching Return
        ' True inside the Try counts as a pass.
        Dim result As Boolean = False
        Try


            ' Exit Try after the message skips the remaining checks and falls through to Return
            ' result, so the user sees only the first problem.
            If AlertDatePicker.SelectedDate Is Nothing Then
                HMSLibrary.CommonMessages.ShowValidationMsg("Please select date!")
                Exit Try

            End If
            If String.IsNullOrEmpty(SubjectTextBox.Text) Then
                HMSLibrary.CommonMessages.ShowValidationMsg("Please enter subject!")
                Exit Try
            End If


            Return True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try
        Return result

    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements HMSLibrary.IHMSData.LoadData
        Me.ActionMode = HMSLibrary.FormAction.EditData
        Me.ID = ID
    End Sub

    Public Function SaveData() As Boolean Implements HMSLibrary.IHMSData.SaveData
        If Me.DataValidation() = False Then
            Return False
        End If
        Dim datalayer As New HMSDataLayer.MasterDataLayer
        Dim alert As New HMSLibrary.Alerts
        alert.AlertDate = AlertDatePicker.SelectedDate
        alert.Subject = SubjectTextBox.Text.Trim
        alert.Note = NoteTextBox.Text.Trim
        alert.ID = ID
        ' ActionMode is passed along so that SaveAlert can choose between insert and update. If it
        ' reports failure, the function ends without a Return and yields the Boolean default,
        ' False.
        If datalayer.SaveAlert(alert, Me.ActionMode) Then
            Return True

        Else

        End If

    End Function

    Public Property ActionMode As HMSLibrary.FormAction Implements HMSLibrary.IHMSData.ActionMode


    ''' <summary>
    ''' Runs when the control enters the visual tree and sets add mode, so a LoadData call made
    ''' before this point loses its edit mode.
    ''' </summary>
    Private Sub AlertsEntryControl_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        ActionMode = HMSLibrary.FormAction.AddNew
    End Sub

    Public Sub AddNew() Implements HMSLibrary.IHMSData.AddNew
        AlertDatePicker.SelectedDate = Date.Now
        SubjectTextBox.Text = String.Empty
        NoteTextBox.Text = String.Empty
        Me.ActionMode = HMSLibrary.FormAction.AddNew


    End Sub

    Public Sub FindData() Implements HMSLibrary.IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Windows.Visibility.Visible
        Dim datalayer As New HMSDataLayer.MasterDataLayer
        SearchDataGrid.ItemsSource = datalayer.GetAlertsList

    End Sub

    Public Sub BackView() Implements HMSLibrary.IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed

    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As RoutedEventArgs)

    End Sub
End Class
