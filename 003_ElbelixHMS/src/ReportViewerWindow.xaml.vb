''' <summary>
''' Shows one report: set ReportType and the values it needs (ID, PatientID, VisitID, DrID), then
''' show the window; it hands them to a ReportViewerUserControl and runs SetReport.
''' </summary>
Public Class ReportViewerWindow

    Public Property ReportType As ReportsList
    Public Property ID As Integer
    Public Property PatientID As Integer
    Public Property VisitID As Integer
    Public Property DrID As Integer
    Public Property StartDate As Date = New Date(1900, 1, 1)
    Public Property EndDate As Date = New Date(1900, 1, 1)

    Private Sub ReportViewerWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        Dim viewer As New ReportViewerUserControl
        viewer.ReportType = ReportType
        viewer.ID = ID
        viewer.PatientID = PatientID
        viewer.VisitID = VisitID
        viewer.DrID = DrID
        viewer.StartDate = StartDate
        viewer.EndDate = EndDate
        ReportHost.Child = viewer
        viewer.SetReport()
    End Sub

End Class
