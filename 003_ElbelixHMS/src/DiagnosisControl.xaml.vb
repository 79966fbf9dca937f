' A WPF user control for entering diagnoses arranged in a tree, driven through the IHMSData
' contract. On load it enters new-data mode and binds the diagnosis list from the master data
' layer to a tree view. The node selected in that tree becomes the parent of the entry being
' saved. SaveData runs DataValidation, then builds a Diagnosis from the name, the selected parent
' and the remarks, and hands it with the current ActionMode to the data layer. FindData and
' BackView switch between the main grid and a search panel that lists the same diagnoses.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Markup
Imports HMSLibrary

Imports System.Data.SqlClient
Imports System.Data

Partial Public Class DiagnosisControl
    Implements IHMSData

#Region "IHMSData Interface Members"

    Property ID() As Integer Implements IHMSData.ID

    ''' <summary>
    ''' The tree is bound here, once per Loaded event, from a fresh data-layer instance.
    ''' </summary>
    Private Sub DiagnosisControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        Me.ActionMode = FormAction.NewDataMode
        Dim dataAcesslayer As New HMSDataLayer.MasterDataLayer
        Dim dataList = dataAcesslayer.GetDiagnosisList()
        DiagnosisTreeView.ItemsSource = dataList
    End Sub

    Property ActionMode() As FormAction Implements IHMSData.ActionMode

    ''' <summary>
    ''' Returns True when the diagnosis text is non-empty and, in new-data mode, no dbo.Diagnosis
    ''' row has that name. Exceptions are logged and leave the initial False.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        DataValidation = False
        Try
            ' Only zero-length text is rejected here; surrounding spaces are trimmed later, in the
            ' lookup and in the save.
            If String.IsNullOrEmpty(DiagnosisTextBox.Text) Then
                CommonMessages.ShowValidationMsg("Please enter procedure!")
                Exit Function
            End If

            If Me.ActionMode = FormAction.NewDataMode Then
                Dim sqlstring As String = "SELECT  DiagnosisID FROM dbo.Diagnosis WHERE  ([Diagnosis] = @Diagnosis)"
                Dim sqlCommand = AppCommon.db.GetSqlStringCommand(sqlstring)
                AppCommon.db.AddInParameter(sqlCommand, "@Diagnosis", DbType.String, DiagnosisTextBox.Text.Trim)

                ' Nothing means no row matched and DBNull means a null first column. Only a real
                ' DiagnosisID is treated as a duplicate.
                Dim DiagnosisID = AppCommon.db.ExecuteScalar(sqlCommand)
                If DiagnosisID IsNot Nothing Then
                    If Not IsDBNull(DiagnosisID) Then
                        CommonMessages.ShowValidationMsg("Diagnosis already exist!")
                        Exit Function
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try
    End Function

    ''' <summary>
    ''' Setting edit mode makes the next validation skip the duplicate lookup.
    ''' </summary>
    Public Sub LoadData(ByVal ID As Integer) Implements IHMSData.LoadData
        Me.ActionMode = FormAction.EditMode
    End Sub

    ''' <summary>
    ''' The result of SaveDiagnosis is not checked, so True is returned whenever validation passes.
    ''' </summary>
    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If Me.DataValidation() = False Then
            Return False
        Else
            Dim dataAcesslayer As New HMSDataLayer.MasterDataLayer
            Dim diagnosisInfo As New Diagnosis
            ' The name is stored trimmed and lowercased, so "  Fever " is saved as "fever", while
            ' the lookup compares the trimmed "Fever".
            diagnosisInfo.Name = DiagnosisTextBox.Text.ToLower.Trim
            ' With no node selected, parentID is left unset. Otherwise SelectedValue must be a
            ' Diagnosis, or the CType throws.
            If DiagnosisTreeView.SelectedValue IsNot Nothing Then
                diagnosisInfo.parentID = CType(DiagnosisTreeView.SelectedValue, Diagnosis).ID
            End If

            diagnosisInfo.Description = RemarksTextBox.Text.Trim
            dataAcesslayer.SaveDiagnosis(diagnosisInfo, Me.ActionMode)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Name and remarks are cleared but the tree selection is not, so the next save still uses the
    ''' selected node as parent.
    ''' </summary>
    Public Sub AddNew() Implements IHMSData.AddNew
        'New Data mode
        Me.ActionMode = FormAction.NewDataMode
        DiagnosisTextBox.Text = String.Empty
        RemarksTextBox.Text = String.Empty
    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        'search mode
        MainGrid.Visibility = Visibility.Collapsed
        FindStackPanel.Visibility = Visibility.Visible
        Dim dataAcesslayer As New HMSDataLayer.MasterDataLayer
        ' Each call fetches a new list, so the search grid reflects the data layer at that moment.
        Dim dataList = dataAcesslayer.GetDiagnosisList
        SearchDataGrid.ItemsSource = dataList
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Visibility.Visible
        FindStackPanel.Visibility = Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)

    End Sub

#End Region

End Class
