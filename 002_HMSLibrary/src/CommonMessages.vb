''' <summary>
''' Holds the application's message-box title and success texts, plus three helpers that show an
''' OK-only message through Gat.Controls with a fixed or caller-given caption.
''' </summary>
Public Class CommonMessages
    Public Const MessageTitle As String = "HMS"
    Public Const AddMessage As String = "New Record added sucessfully!"
    Public Const EditMessage As String = "Record Updated sucessfully!"
    Public Const DeleteMessage As String = "Record deleted sucessfully!"

    Public Shared Sub ShowErrorMsg(ByVal err As String)
        ' Each call builds a fresh view and takes its view model from the "ViewModel" resource,
        ' setting the caption on it before Show displays the text.
        Dim msgview = New Gat.Controls.MessageBoxView()
        Dim MessageBox = CType(msgview.FindResource("ViewModel"), Gat.Controls.MessageBoxViewModel)
        MessageBox.Caption = "Error!!!"
        MessageBox.Show(err, Gat.Controls.MessageBoxButton.OK)
    End Sub

    Public Shared Sub ShowValidationMsg(ByVal Msg As String)
        Dim msgview = New Gat.Controls.MessageBoxView()
        Dim MessageBox = CType(msgview.FindResource("ViewModel"), Gat.Controls.MessageBoxViewModel)
        MessageBox.Caption = "Validation failed"
        MessageBox.Show(Msg, Gat.Controls.MessageBoxButton.OK)
    End Sub

    ''' <summary>
    ''' The caption comes from the caller, unlike the two fixed-caption helpers above.
    ''' </summary>
    Public Shared Sub ShowGeneralMsg(ByVal Msg As String, caption As String)
        Dim msgview = New Gat.Controls.MessageBoxView()
        Dim MessageBox = CType(msgview.FindResource("ViewModel"), Gat.Controls.MessageBoxViewModel)
        MessageBox.Caption = caption
        MessageBox.Show(Msg, Gat.Controls.MessageBoxButton.OK)
    End Sub
End Class
