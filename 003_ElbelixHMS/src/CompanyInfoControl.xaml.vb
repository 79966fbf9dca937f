' Edits the single company-information record: LoadData reads it through
' MasterDataLayer.GetCompanyInfo into the text boxes and the item-number toggle, and SaveData
' reads them back, trimmed, into a new CompanyInfo that it passes to SaveCompanyInfo. The Loaded
' handler calls LoadData(0), so the form is filled when it is shown, and LoadData ignores its ID
' argument. SaveData first runs FormValidation, which requires only a non-blank name. After
' saving, it copies the toggle into AppCommon.loginInfo so the running session follows the new
' setting.
Imports Microsoft.Windows.Controls
Imports Microsoft.Windows.Controls.Primitives
Imports HMSLibrary
Imports HMSDataLayer
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Windows
Imports System.Windows.Controls

Public Class CompanyInfoControl
    Implements HMSLibrary.IHMSData

    Public Property ID As Integer Implements HMSLibrary.IHMSData.ID

    Public Function DataValidation() As Boolean Implements HMSLibrary.IHMSData.DataValidation


    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements HMSLibrary.IHMSData.LoadData
        Try

            Dim dbLayer As New MasterDataLayer()
            Dim cmpInfo As CompanyInfo = Nothing
            cmpInfo = dbLayer.GetCompanyInfo()
            ' When GetCompanyInfo returns Nothing, every field keeps whatever it already shows.
            If cmpInfo IsNot Nothing Then
                Me.NameTextBox.Text = cmpInfo.Name
                Me.AddressTextBox.Text = cmpInfo.Address
                Me.DescriptionTextBox.Text = cmpInfo.Description
                Me.TelNo1TextBox.Text = cmpInfo.TelNo
                Me.VATNoTextBox.Text = cmpInfo.VATNo
                Me.CSTNoTextBox.Text = cmpInfo.CSTNo
                Me.InvoiceTermTextBox.Text = cmpInfo.InvoiceTerm
                Me.ItemNoToggleSwitch.IsChecked = cmpInfo.ItemNoAuto
                Me.SalesBillPrefixTextBox.Text = cmpInfo.SalesBillPrefix
                ' CStr turns the stored number into text for the box, so 42 shows as "42".
                ' SaveData turns it back with Val.
                Me.SalesCurrentNoTextBox.Text = CStr(cmpInfo.SalesCurrentNo)
                Me.SalesSufixTextBox.Text = cmpInfo.SalesSufix
            End If

        Catch ex As Exception
            ' A load error is only logged, so the form stays filled as far as the assignments got.
            AppCommon.LogError(ex)
        End Try
    End Sub

    Public Function SaveData() As Boolean Implements HMSLibrary.IHMSData.SaveData
        If FormValidation() = False Then
            Return False
        End If

        Dim dbLayer As New MasterDataLayer()

        Dim obj As New CompanyInfo

        obj.Name = Me.NameTextBox.Text.Trim()
        obj.Address = Me.AddressTextBox.Text.Trim()
        obj.CSTNo = Me.CSTNoTextBox.Text.Trim()
        obj.Description = Me.DescriptionTextBox.Text.Trim()
        obj.InvoiceTerm = Me.InvoiceTermTextBox.Text.Trim()
        obj.ItemNoAuto = CBool(Me.ItemNoToggleSwitch.IsChecked)
        obj.SalesBillPrefix = Me.SalesBillPrefixTextBox.Text.Trim()
        ' Only the name is validated. Val reads empty or non-numeric text as 0, as GetCompanyInfo does.
        obj.SalesCurrentNo = CInt(Val(Me.SalesCurrentNoTextBox.Text.Trim()))
        obj.SalesSufix = Me.SalesSufixTextBox.Text.Trim()
        obj.TelNo = Me.TelNo1TextBox.Text.Trim()
        obj.VATNo = Me.VATNoTextBox.Text.Trim()

        dbLayer.SaveCompanyInfo(obj)

        ' Setting the session flag right after the save means any code that reads
        ' loginInfo.isItemNoAuto uses the new item-number setting without a fresh login.
        AppCommon.loginInfo.isItemNoAuto = CBool(Me.ItemNoToggleSwitch.IsChecked)
        Return True
    End Function

    Private Sub CompanyInfoUserControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        LoadData(0)
    End Sub

    Public Property ActionMode As HMSLibrary.FormAction Implements HMSLibrary.IHMSData.ActionMode

    Private Function FormValidation() As Boolean
        ' The result starts False, so an early return or an exception both report the form as
        ' invalid. Only reaching the end sets True.
        FormValidation = False



        Try

            ' Trim makes a name of only spaces count as empty and blocks the save.
            If Trim(Me.NameTextBox.Text) = "" Then

                CommonMessages.ShowValidationMsg("Please enter name!")

                Return FormValidation

            End If

            FormValidation = True

        Catch ex As Exception
            ' An exception here is logged and leaves the result False, so SaveData returns False
            ' without saving.
            AppCommon.LogError(ex)
        End Try

    End Function

    Public Sub AddNew() Implements HMSLibrary.IHMSData.AddNew

    End Sub

    Public Sub FindData() Implements HMSLibrary.IHMSData.FindData

    End Sub

    Public Sub BackView() Implements HMSLibrary.IHMSData.BackView

    End Sub
End Class
