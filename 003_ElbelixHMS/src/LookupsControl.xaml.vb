' Entry form for lookup records (name, type, rate, remarks) that a host screen drives through
' IHMSData. On load it fills the type list and starts in Save mode. SaveData runs DataValidation,
' builds a Lookups model from the fields and passes it with the current ActionMode to
' MasterDataLayer.SaveLookup. FindData and BackView switch between the entry grid and a search
' grid of existing lookups. The rate box shows only for types whose name contains "Bill Charges".
Imports System
Imports System.Windows
Imports System.Windows.Controls
Imports LookupInfo = HMSLibrary.Lookups
Imports HMSLibrary
Imports HMSDataLayer

Public Class LookupsControl
    Implements IHMSData
    Public Property ID As Integer Implements IHMSData.ID
    Public Property ActionMode As FormAction Implements IHMSData.ActionMode


    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Private Sub LookupsUserControl_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        ' Starting in Save mode makes DataValidation run its duplicate check until LoadData
        ' switches the mode to Update.
        ActionMode = FormAction.Save
        Dim objDL As New MasterDataLayer
        TypeComboBox.ItemsSource = objDL.GetLookupTypeList
    End Sub

    ''' <summary>
    ''' Returns True only when a name and a type are given and, in Save mode, no row with the same
    ''' name and type exists. Any exception is logged and gives False.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim isValidate As Boolean = False
        Try
            If Trim(NameTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter name!")
                Return False
            End If
            If TypeComboBox.SelectedValue Is Nothing Then
                CommonMessages.ShowValidationMsg("Please select type!")
                Return False

            End If
            If ActionMode = FormAction.Save Then
                Dim sSql As String
                ' Single quotes are doubled so a name like O'Neil stays inside the literal; N
                ' keeps Unicode names intact. Type is matched by the selected type ID.
                sSql = "SELECT  ID FROM dbo.LookupsMaster WHERE  ([Name] = N'" + NameTextBox.Text.Trim.Replace("'", "''") + "') AND [Type] = " & TypeComboBox.SelectedValue
                Dim result = Nothing
                result = AppCommon.db.ExecuteScalar(CommandType.Text, sSql)
                ' ExecuteScalar gives Nothing when no row matches, and a DBNull is also treated as
                ' no duplicate.
                If Not result Is Nothing Then
                    If Not IsDBNull(result) Then
                        CommonMessages.ShowValidationMsg("Lookup already exist!")
                        ' Exit Function returns isValidate, which is still False here, so the save
                        ' is refused.
                        Exit Function
                    End If
                End If
            End If
            isValidate = True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try
        Return isValidate
    End Function

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData
        ' Update mode makes DataValidation skip the duplicate lookup for later saves.
        ActionMode = FormAction.Update
    End Sub

    ''' <summary>
    ''' Returns True whenever validation passes and SaveLookup has been called.
    ''' </summary>
    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If DataValidation() = False Then Return False
        Dim objDL As New MasterDataLayer
        Dim model As New LookupInfo
        With model
            .Name = NameTextBox.Text.Trim
            .LookupType = TypeComboBox.SelectedValue
            ' Val reads the leading number, so "12.5abc" gives 12.5 and an empty box gives 0.
            .Rate = Val(RateTextBox.Text)
            .Description = RemarksTextBox.Text.Trim
        End With
        objDL.SaveLookup(model, ActionMode)
        Return True
    End Function
    Public Sub AddNew() Implements IHMSData.AddNew
        ActionMode = FormAction.Save
        NameTextBox.Text = String.Empty
        TypeComboBox.Text = String.Empty
        ' The integer 0 is converted to the text "0".
        RateTextBox.Text = 0
    End Sub
    Private Sub TypeComboBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles TypeComboBox.SelectionChanged
        ' The bound item's Name is preferred because ComboBox.Text can lag behind the new
        ' selection in this event. Text is used when the item is not a Lookups.
        Dim selectedLookup As LookupInfo = TryCast(TypeComboBox.SelectedItem, LookupInfo)
        Dim selectedText As String = TypeComboBox.Text
        If selectedLookup IsNot Nothing AndAlso selectedLookup.Name IsNot Nothing Then selectedText = selectedLookup.Name
        ' For example, a type named "Bill Charges - Lab" shows the rate box. Hidden keeps the
        ' layout space reserved.
        If selectedText.Contains("Bill Charges") Then
            RateTextBlock.Visibility = Windows.Visibility.Visible
            RateTextBox.Visibility = Windows.Visibility.Visible
        Else
            RateTextBlock.Visibility = Windows.Visibility.Hidden
            RateTextBox.Visibility = Windows.Visibility.Hidden
        End If
    End Sub
    Public Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Hidden
        FindStackPanel.Visibility = Windows.Visibility.Visible
        Dim objDL As New MasterDataLayer
        ' Each call reloads the full lookup list from the data layer.
        SearchDataGrid.ItemsSource = objDL.GetLookupList
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Hidden
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As Windows.RoutedEventArgs)
    End Sub
End Class
