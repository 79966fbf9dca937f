Imports HMSDataLayer

''' <summary>
''' Picks a patient by name. LoadData(True) lists admitted patients only, LoadData(False) all.
''' </summary>
Public Class PatientSearchControl

    ''' <summary>
    ''' The chosen patient; a blank item (Id 0, empty name) when none is chosen.
    ''' </summary>
    Public ReadOnly Property SelectedItem As PatientItem
        Get
            Dim item = TryCast(PatientComboBox.SelectedItem, PatientItem)
            If item Is Nothing Then Return New PatientItem
            Return item
        End Get
    End Property

    Public Sub LoadData(ByVal admittedOnly As Boolean)
        Dim dataLayer As New PatientDataLayer
        Dim patients = If(admittedOnly, dataLayer.GetIPDPatientNameIDList(), dataLayer.GetPatientNameIDList())
        If patients Is Nothing Then patients = New List(Of HMSLibrary.Lookups)
        PatientComboBox.ItemsSource = (From p In patients Select New PatientItem With {.Id = p.ID, .DisplayName = p.Name}).ToList()
        PatientComboBox.SelectedItem = Nothing
    End Sub

End Class

Public Class PatientItem
    Public Property Id As Long
    Public Property DisplayName As String = String.Empty
End Class
