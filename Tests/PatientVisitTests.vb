' The visit screen numbers a new visit as PatientVisitUserControl.AddNew does: the patient's last
' visit id from the data layer, plus one.
<Collection("Database")>
Public Class PatientVisitTests
    <Fact>
    Public Sub NewVisitsTakeTheNextIdFromTheDataLayer()
        Dim patients As New PatientDataLayer
        Dim id = NewPatient()
        Using New DialogCloser
            For Each note In {"first", "second"}
                Dim visit As New PatientVisit With {.patientID = id, .visitID = patients.GetPatientLastVisitInfo(id).VisitID + 1,
                    .visitDataTime = Today, .consultingDoc = NewDoctor(), .visitNote = note}
                Assert.Equal(-1, patients.SavePatientVisits(visit, FormAction.AddNew))
            Next
        End Using
        Assert.Equal({"first", "second"}, patients.GetPatientVisitInfo(id).Select(Function(v) v.VisitNote))
        Assert.Equal({1, 2}, patients.GetPatientVisitInfo(id).Select(Function(v) v.VisitID))
    End Sub
End Class
