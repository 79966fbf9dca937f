' Entry form for bank master records (name, address, branch and phone), driven by a host through
' the IHMSData members. SaveData validates, then copies the text boxes into a Banks object and
' passes it with ActionMode to MasterDataLayer.SaveBanks. In add mode, validation also queries
' dbo.BankMaster through AppCommon.db and refuses a name and branch pair that already exists.
' FindData and BackView switch between the edit grid and a search panel filled with the bank list.
Imports System.Windows
Imports System.Windows.Controls
Partial Public Class BanksControl
    Inherits UserControl
    Implements HMSLibrary.IHMSData
    Public Property ID() As Integer Implements HMSLibrary.IHMSData.ID

    Public Function DataValidation() As Boolean Implements HMSLibrary.IHMSData.DataValidation
        Dim result As Boolean = False
        Try


            If Trim(NameTextBox.Text) = "" Then
                HMSLibrary.CommonMessages.ShowValidationMsg("Please enter name!")
                Exit Try

            End If

            ' The duplicate query runs only when adding, so an edit is never rejected for matching
            ' its own row. Both values are trimmed and passed as parameters: " City " is sent as
            ' "City".
            If ActionMode = HMSLibrary.FormAction.AddNew Then
                Dim sql As String = "SELECT  [BankID] FROM dbo.BankMaster WHERE  ([BankName] = @BankName) AND ([BranchName] = @BranchName) "
                Dim cmd As System.Data.Common.DbCommand = AppCommon.db.GetSqlStringCommand(sql)
                AppCommon.db.AddInParameter(cmd, "@BankName", DbType.String, NameTextBox.Text.Trim)
                AppCommon.db.AddInParameter(cmd, "@BranchName", DbType.String, BranchNameTextBox.Text.Trim)
                Dim bankId As Object = Nothing
                bankId = AppCommon.db.ExecuteScalar(cmd)
                ' ExecuteScalar gives Nothing when no row matches and DBNull when the first column
                ' is null. Only a real BankID counts as a duplicate.
                If bankId IsNot Nothing Then
                    If Not IsDBNull(bankId) Then
                        HMSLibrary.CommonMessages.ShowValidationMsg("Bank already exist!")
                        Exit Try
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try
        ' Reached after Exit Try or a logged exception, so a database error during the duplicate
        ' check also blocks the save.
        Return result

    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements HMSLibrary.IHMSData.LoadData
        Me.ActionMode = HMSLibrary.FormAction.EditData

    End Sub

    Public Function SaveData() As Boolean Implements HMSLibrary.IHMSData.SaveData
        If Me.DataValidation() = False Then
            Return False
        End If
        Dim datalayer As New HMSDataLayer.MasterDataLayer
        Dim bank As New HMSLibrary.Banks
        bank.Name = NameTextBox.Text
        bank.Address = AddressTextBox.Text
        bank.BranchName = BranchNameTextBox.Text
        bank.TelNo = TelNoTextBox.Text
        ' If SaveBanks reports failure, there is no Return, so the function yields the Boolean
        ' default, False.
        If datalayer.SaveBanks(bank, Me.ActionMode) Then
            Return True

        Else

        End If

    End Function

    Public Property ActionMode As HMSLibrary.FormAction Implements HMSLibrary.IHMSData.ActionMode


    Private Sub BanksControl_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        ActionMode = HMSLibrary.FormAction.AddNew
    End Sub

    Public Sub AddNew() Implements HMSLibrary.IHMSData.AddNew
        NameTextBox.Text = String.Empty
        AddressTextBox.Text = String.Empty
        BranchNameTextBox.Text = String.Empty
        TelNoTextBox.Text = String.Empty
        Me.ActionMode = HMSLibrary.FormAction.AddNew


    End Sub

    Public Sub FindData() Implements HMSLibrary.IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Windows.Visibility.Visible
        Dim datalayer As New HMSDataLayer.MasterDataLayer
        SearchDataGrid.ItemsSource = datalayer.GetBanksList

    End Sub

    Public Sub BackView() Implements HMSLibrary.IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed

    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As RoutedEventArgs)

    End Sub
End Class
