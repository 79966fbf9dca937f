' Edits doctor records through the shared IHMSData contract. When the control loads, it enters ADD
' mode and fills the doctor-type and specialization combo boxes from lookup lists. AddNew clears
' the form back to ADD mode, and LoadData only switches to Update. SaveData runs DataValidation
' first, then copies the form into a Doctors object and passes it with ActionMode to
' MasterDataLayer. FindData and BackView switch between the editing grid and a search panel.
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

            ' Trim makes a name of only spaces count as empty.
            If Not Trim(FirstNameTextBox.Text) = "" Then
            Else
                CommonMessages.ShowValidationMsg("Please enter name!")
                Exit Function
            End If

            If Not Trim(LicenseNoTextBox.Text) = "" Then
            Else
                CommonMessages.ShowValidationMsg("Please enter registration no!")
                Exit Function
            End If

            'Check for duplicate
            If ActionMode = FormAction.ADD Then
                ' The duplicate check runs only in ADD mode, so an update keeps its own licence
                ' number without tripping it.
                Dim sqlstr As String = "SELECT  [DrID] FROM dbo.DoctorMaster WHERE  ([LicenseNo] = @LicenseNo) "
                Dim cmd As DbCommand = AppCommon.db.GetSqlStringCommand(sqlstr)
                AppCommon.db.AddInParameter(cmd, "@LicenseNo", DbType.String, LicenseNoTextBox.Text.Trim())
                Dim o As Object = Nothing
                o = AppCommon.db.ExecuteScalar(cmd)
                ' ExecuteScalar gives Nothing when no row matches. Only a non-null DrID counts as
                ' a duplicate.
                If Not o Is Nothing Then
                    If Not IsDBNull(o) Then
                        CommonMessages.ShowValidationMsg("Doctor already exist!")
                        Exit Function
                    End If
                End If

            End If

            b = True
        Catch ex As Exception
            ' A database error is logged and swallowed, so validation returns False instead of
            ' throwing.
            AppCommon.LogError(ex)
        End Try

        Return b
    End Function

    Sub LoadData(ID As Integer) Implements IHMSData.LoadData
        ' Update mode makes DataValidation skip the duplicate check and tells SaveDoctors to
        ' update.
        ActionMode = FormAction.Update
    End Sub

    Function SaveData() As Boolean Implements IHMSData.SaveData
        If Not DataValidation() Then
            Return False
        End If

        Dim md As New MasterDataLayer()

        Dim doctor As New Doctors()
        doctor.FirstName = FirstNameTextBox.Text
        doctor.Address = AddressTextBox.Text
        ' Val reads leading digits, so "45 yrs" gives 45 and an empty box gives 0.
        doctor.Age = Val(AgeTextBox.Text)
        doctor.ConsultationCharge = Val(ConsultationChargeTextBox.Text)
        doctor.DrType = DrTypeComboBox.SelectedValue
        ' Checked gives CInt(True) = -1 and unchecked gives 0, and that number is cast to Genders.
        doctor.Gender = CType(CInt(CBool(MaleRadioButton.IsChecked)), Genders)
        doctor.LastName = LastNameTextBox.Text
        doctor.LicenseNo = LicenseNoTextBox.Text
        doctor.MobileNo = MobileNoTextBox.Text
        doctor.Specialization = SpecializationComboBox.SelectedValue
        doctor.SurName = SurNameTextBox.Text
        doctor.TelephoneNo = TelNoTextBox.Text

        ' When SaveDoctors returns False, the function ends with its default False.
        If md.SaveDoctors(doctor, ActionMode) Then
            Return True
        Else

        End If

    End Function

    Property ActionMode As FormAction Implements IHMSData.ActionMode

    Private Sub DoctorsControl_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        Me.ActionMode = HMSLibrary.FormAction.ADD
        Dim md As New MasterDataLayer()
        Dim lookup As List(Of Lookups) = md.GetLookupList(LookupTypes.DoctorType)
        DrTypeComboBox.ItemsSource = lookup

        lookup = md.GetLookupList(HMSDataLayer.LookupTypes.Specialization)
        SpecializationComboBox.ItemsSource = lookup

    End Sub

    Sub AddNew() Implements IHMSData.AddNew
        Me.ActionMode = HMSLibrary.FormAction.ADD

        FirstNameTextBox.Text = String.Empty
        AddressTextBox.Text = String.Empty
        AgeTextBox.Text = String.Empty
        ' The Integer 0 becomes the text "0", so the charge starts at zero rather than blank.
        ConsultationChargeTextBox.Text = 0
        DrTypeComboBox.SelectedIndex = -1
        MaleRadioButton.IsChecked = True
        LastNameTextBox.Text = String.Empty
        LicenseNoTextBox.Text = String.Empty
        MobileNoTextBox.Text = String.Empty
        SpecializationComboBox.SelectedIndex = -1

        SurNameTextBox.Text = String.Empty
        TelNoTextBox.Text = String.Empty

    End Sub

    Sub FindData() Implements IHMSData.FindData
        ' The grid and the search panel are shown one at a time, and BackView reverses this.
        MainGrid.Visibility = Windows.Visibility.Collapsed
        FindStackPanel.Visibility = Windows.Visibility.Visible

        Dim md As New MasterDataLayer()
        SearchDataGrid.ItemsSource = md.GetDoctorsList()

    End Sub

    Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
        FindStackPanel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As System.Windows.RoutedEventArgs)

    End Sub
End Class
