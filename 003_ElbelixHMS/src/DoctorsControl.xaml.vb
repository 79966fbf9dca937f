Imports System.Data
Imports System.Data.Common
Imports System.Windows.Controls
Imports HMSLibrary
Imports HMSDataLayer

Partial Public Class DoctorsControl
    Implements IHMSData

    Property ID As Integer Implements IHMSData.ID

    Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim b As Boolean = False
        Try

            If Not Trim(DirectCast(FirstNameTextBox, TextBox).Text) = "" Then
            Else
                CommonMessages.ShowValidationMsg("Please enter name!")
                ' Leaving here returns False, so SaveData does not save.
                Exit Function
            End If

            If Not Trim(DirectCast(LicenseNoTextBox, TextBox).Text) = "" Then
            Else
                CommonMessages.ShowValidationMsg("Please enter registration no!")
                Exit Function
            End If

            'Check for duplicate
            If ActionMode = FormAction.Add Then
                Dim sqlstr As String = "SELECT  [DrID] FROM dbo.DoctorMaster WHERE  ([LicenseNo] = @LicenseNo) "
                Dim cmd As DbCommand = AppCommon.db.GetSqlStringCommand(sqlstr)
                AppCommon.db.AddInParameter(cmd, "@LicenseNo", DbType.String, DirectCast(LicenseNoTextBox, TextBox).Text.Trim())
                Dim o As Object = Nothing
                o = AppCommon.db.ExecuteScalar(cmd)
                ' ExecuteScalar gives Nothing when no row matches and DBNull when the first column
                ' is null. Neither counts as a duplicate.
                If Not o Is Nothing Then
                    If Not IsDBNull(o) Then
                        CommonMessages.ShowValidationMsg("Doctor already exist!")
                        Exit Function
                    End If
                End If

            End If

            b = True
        Catch ex As Exception
            ' A failed lookup is logged and leaves b False, which blocks the save.
            AppCommon.LogError(ex)
        End Try

        Return b
    End Function

    Sub LoadData(ID As Integer) Implements IHMSData.LoadData
        ' Update mode skips the duplicate registration check on save.
        ActionMode = FormAction.Update
    End Sub

    Function SaveData() As Boolean Implements IHMSData.SaveData
        If Not DataValidation() Then
            Return False
        End If

        Dim md As New MasterDataLayer()

        Dim mdr As New Doctors()
        mdr.FirstName = DirectCast(FirstNameTextBox, TextBox).Text
        mdr.Address = DirectCast(AddressTextBox, TextBox).Text
        ' Val reads only the leading number and gives 0 for blank or non-numeric text, e.g. "42
        ' yrs" becomes 42.
        mdr.Age = Val(DirectCast(AgeTextBox, TextBox).Text)
        mdr.ConsultationCharge = Val(DirectCast(ConsultationChargeTextBox, TextBox).Text)
        ' SelectedValue is the lookup ID (SelectedValuePath="ID") and is Nothing while no item is
        ' selected.
        mdr.DrType = DrTypeComboBox.SelectedValue
        ' CInt(True) is -1 in VB, so Male stores -1 and Female stores 0. An unset IsChecked
        ' converts to False and stores 0.
        mdr.Gender = CType(CInt(CBool(MaleRadioButton.IsChecked)), Genders)
        mdr.LastName = DirectCast(LastNameTextBox, TextBox).Text
        mdr.LicenseNo = DirectCast(LicenseNoTextBox, TextBox).Text
        mdr.MobileNo = DirectCast(MobileNoTextBox, TextBox).Text
        mdr.Specialization = SpecializationComboBox.SelectedValue
        mdr.SurName = DirectCast(SurNameTextBox, TextBox).Text
        mdr.TelephoneNo = DirectCast(TelNoTextBox, TextBox).Text

        ' A failed save falls through and returns False.
        If md.SaveDoctors(mdr, ActionMode) Then
            Return True
        Else

        End If

    End Function

    Property ActionMode As FormAction Implements IHMSData.ActionMode

    Private Sub ClientEntryUserControl_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        Me.ActionMode = HMSLibrary.FormAction.Add
        Dim md As New MasterDataLayer()
        Dim lookup As List(Of Lookups) = md.GetLookupList(LookUpTypes.DoctorType)
        DrTypeComboBox.ItemsSource = lookup

        lookup = md.GetLookupList(HMSDataLayer.LookupTypes.Specialization)
        SpecializationComboBox.ItemsSource = lookup

    End Sub

    Sub AddNew() Implements IHMSData.AddNew
        Me.ActionMode = HMSLibrary.FormAction.Add

        DirectCast(FirstNameTextBox, TextBox).Text = String.Empty
        DirectCast(AddressTextBox, TextBox).Text = String.Empty
        DirectCast(AgeTextBox, TextBox).Text = String.Empty
        ' The 0 becomes the text "0", matching the XAML default.
        DirectCast(ConsultationChargeTextBox, TextBox).Text = 0
        DrTypeComboBox.SelectedIndex = -1
        MaleRadioButton.IsChecked = True
        DirectCast(LastNameTextBox, TextBox).Text = String.Empty
        DirectCast(LicenseNoTextBox, TextBox).Text = String.Empty
        DirectCast(MobileNoTextBox, TextBox).Text = String.Empty
        SpecializationComboBox.SelectedIndex = -1

        DirectCast(SurNameTextBox, TextBox).Text = String.Empty
        DirectCast(TelNoTextBox, TextBox).Text = String.Empty

    End Sub

    Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Windows.Visibility.Visible

        Dim md As New MasterDataLayer()
        Dim data As Object = md.GetDoctorsList()
        DirectCast(SearchDataGrid, ItemsControl).ItemsSource = data

    End Sub

    Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As System.Windows.RoutedEventArgs)

    End Sub
End Class
