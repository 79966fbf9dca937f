' Provides a WPF editor for a single problem record, with its text, category, remarks and
' chief-complaint flag, through the IHMSData operations. On load it sets ADD mode and fills the
' category list from the lookup table. SaveData first runs DataValidation, which checks the
' required fields and, in ADD mode, looks for an existing row with the same problem and category.
' It then builds a Problems object and hands it to MasterDataLayer.SaveProblem. ActionMode is the
' shared state: Loaded and AddNew set ADD, and LoadData sets EDIT. FindData and BackView switch
' between the edit grid and a search grid.
Imports System
Imports System.Data
Imports System.Windows
Imports System.Windows.Controls

Imports HMSLibrary
Imports HMSDataLayer

Public Class ProblemsControl
    Implements IHMSData


    Public Property ID As Integer Implements IHMSData.ID

    Private Sub ProblemsControl_Loaded(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        ' The Loaded handler forces ADD, so a LoadData call made before the control loads ends up
        ' back in ADD mode.
        ActionMode = FormAction.ADD

        Dim DL As New MasterDataLayer

        problemCategoryComboBox.ItemsSource = DL.GetLookupList(HMSDataLayer.LookupTypes.ProblemCategory)

    End Sub

    Public Property ActionMode As HMSLibrary.FormAction Implements HMSLibrary.IHMSData.ActionMode

    ''' <summary>
    ''' Each failed check shows a message and leaves through Exit Function, so the function returns
    ''' the default False. An exception is logged and also gives False, and only passing every check
    ''' sets True.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements HMSLibrary.IHMSData.DataValidation
        Dim Flag As Boolean = False
        Try
            'Problem must be entered
            If Trim(problemTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter problem!")
                Exit Function
            End If

            'Problem category must be selected
            If Trim(problemCategoryComboBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please select problem category!")
                Exit Function
            End If

            ' In EDIT mode no duplicate lookup runs.
            If ActionMode = FormAction.ADD Then
                Dim sqlQry As String = "SELECT  ProblemID FROM dbo.Problems WHERE  ([Problem] = @Problem) AND [ProblemCategory] = @ProblemCategory"
                Dim cmd = db.GetSqlStringCommand(sqlQry)
                db.AddInParameter(cmd, "@Problem", DbType.String, problemTextBox.Text.Trim)
                db.AddInParameter(cmd, "@ProblemCategory", DbType.Int32, problemCategoryComboBox.SelectedValue)
                Dim RecID As Object = Nothing
                RecID = db.ExecuteScalar(cmd)
                ' ExecuteScalar gives Nothing when no row matches and DBNull when the column is
                ' null, so only a real ProblemID counts as a duplicate.
                If Not RecID Is Nothing Then
                    If Not IsDBNull(RecID) Then
                        CommonMessages.ShowValidationMsg("Problem already exist!")
                        Exit Function
                    End If
                End If
            End If


            Flag = True
        Catch ex As Exception
            LogError(ex)
        End Try
        Return Flag
    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements HMSLibrary.IHMSData.LoadData
        Me.ActionMode = FormAction.EDIT


    End Sub

    Public Function SaveData() As Boolean Implements HMSLibrary.IHMSData.SaveData


        'Validate data
        If DataValidation() = False Then
            ' Nothing is built or saved when validation fails.
            Return False
        End If

        Dim DL As New MasterDataLayer
        Dim problem As New HMSLibrary.Problems

        problem.Name = problemTextBox.Text.Trim
        problem.problemCategory = problemCategoryComboBox.SelectedValue
        problem.Description = RemarksTextBox.Text.Trim
        problem.ChiefComplaint = ChiefComplaintCheckBox.IsChecked


        ' The same ActionMode that steered validation is passed to the data layer.
        DL.SaveProblem(problem, Me.ActionMode)

        Return True
    End Function

    Public Sub AddNew() Implements HMSLibrary.IHMSData.AddNew
        ActionMode = FormAction.ADD
        problemTextBox.Text = String.Empty
        ' An index of -1 clears the selection, which leaves the combo text empty, so validation
        ' asks for a category again.
        problemCategoryComboBox.SelectedIndex = -1
    End Sub

    Public Sub FindData() Implements HMSLibrary.IHMSData.FindData

        'Change Grid Visibility
        MainGrid.Visibility = Windows.Visibility.Collapsed
        ' BackView undoes exactly these two visibility settings.
        FindStackPanel.Visibility = Windows.Visibility.Visible


        'Get data
        Dim DL As New MasterDataLayer

        'Show result in data grid
        SearchDataGrid.ItemsSource = DL.GetProblemsList
    End Sub


    Public Sub BackView() Implements HMSLibrary.IHMSData.BackView
        'Change Grid Visibility
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(sender As System.Object, e As System.Windows.RoutedEventArgs)

    End Sub


 
End Class
