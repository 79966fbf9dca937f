' Data-entry screen for vendors that a host drives through the IHMSData members. ActionMode is the
' shared state: loading the control and AddNew set it to SaveNew, and LoadData sets it to View.
' SaveData first runs DataValidation, which checks for a duplicate name only in SaveNew mode. It
' then copies the text boxes into a Vendor and hands it, along with the mode, to MasterDataLayer.
' FindData and BackView switch between the edit grid and the search list.
Imports System.Data.Common
Imports HMSDataLayer
Imports HMSLibrary


Public Class VendorsControl
    Implements IHMSData
    Public Property ID As Integer Implements IHMSData.ID
    Public Property ActionMode As HMSLibrary.FormAction Implements IHMSData.ActionMode
    Private Sub VendorUserControl_Loaded(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        ActionMode = FormAction.SaveNew
    End Sub


    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        ' Starts as False, so each early Exit Function and any caught exception make the method
        ' report failure.
        Dim result As Boolean = False
        Try
            ' Trim means a name made only of spaces counts as empty.
            If Trim(NameTextBox.Text) = "" Then
                CommonMessages.ShowValidationMsg("Please enter name!")

                Exit Function
            End If

            If ActionMode = FormAction.SaveNew Then
                ' check if the vendor is already present 
                Dim sql As String = "SELECT  SupplierID " & _
                                   "FROM dbo.SupplierMaster " & _
                                   "WHERE  ([Name] = @Name) "
                Dim obj As Object = Nothing
                Dim cmd As DbCommand = db.GetSqlStringCommand(sql)
                db.AddInParameter(cmd, "@Name", DbType.String, NameTextBox.Text.Trim)
                obj = db.ExecuteScalar(cmd)
                ' ExecuteScalar gives Nothing when no row matches and DBNull when the matched
                ' SupplierID is null; only a real value counts as a duplicate.
                If obj IsNot Nothing AndAlso Not IsDBNull(obj) Then
                    CommonMessages.ShowValidationMsg("Vendor already exist!")
                    Exit Function
                End If

            End If
            result = True
        Catch ex As Exception
            ' The error is logged instead of rethrown, so a failed lookup blocks the save by
            ' returning False.
            LogError(ex)
        End Try
        Return result
    End Function

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData
        ActionMode = FormAction.View
    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If DataValidation() = False Then Return False

        Dim dl As New MasterDataLayer()
        Dim supplier As New Vendor()
        With supplier
            .Name = NameTextBox.Text
            .Address = Address1TextBox.Text
            .ContactPerson = ContactPersonTextBox.Text
            ' Val reads only the leading number, so "12abc" gives 12 and an empty box gives 0.
            .Creditlimit = Val(CreditLimitTextBox.Text)
            .Description = DescriptionTextBox.Text
            .Email = EmailTextBox.Text
            .MobileNo = MobileNoTextBox.Text
            .TelNo = TelNo1TextBox.Text
            .VATNo = VATNoTextBox.Text
        End With
        ' The mode is passed on, so the same Vendor object serves whichever action the data layer
        ' chooses for that mode.
        dl.SaveVendor(supplier, ActionMode)
        Return True
    End Function

    Public Sub AddNew() Implements IHMSData.AddNew
        ActionMode = FormAction.SaveNew
        NameTextBox.Text = String.Empty
        Address1TextBox.Text = String.Empty
        ContactPersonTextBox.Text = String.Empty
        ' The box is reset to "0" rather than emptied; Val reads this back as 0.
        CreditLimitTextBox.Text = 0
        DescriptionTextBox.Text = String.Empty
        EmailTextBox.Text = String.Empty
        MobileNoTextBox.Text = String.Empty
        TelNo1TextBox.Text = String.Empty
        VATNoTextBox.Text = String.Empty
    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Windows.Visibility.Visible
        Dim dl As New MasterDataLayer()
        ' The vendor list is fetched again each time the search view is opened.
        SearchDataGrid.ItemsSource = dl.GetVendorList
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub


    Private Sub DeleteButton_Click(sender As Object, e As System.Windows.RoutedEventArgs)

    End Sub


End Class
