Imports System
Imports HMSLibrary
Imports HMSDataLayer
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common.Configuration
Imports NLog
Imports System.Windows.Forms
Imports System.Deployment.Application
Imports Microsoft.Win32
Imports System.Net.NetworkInformation
Imports System.Windows.Threading
Imports System.Configuration
Imports System.Reflection

''' <summary>
''' Shared state for the whole app: the financial year, the login, the license flag and holder, and
''' one database handle.
''' </summary>
Public Class AppCommon

    Public Shared FinYearID As Integer = 0
    Public Shared FinYear As String = String.Empty
    Public Shared LicenseTo As String = String.Empty
    Public Shared loginInfo As LoginInfo

    ''' <summary>
    ''' Resolved from the Enterprise Library container when AppCommon is first touched;
    ''' Application_Startup reads its connection string.
    ''' </summary>
    Public Shared db As Database = EnterpriseLibraryContainer.Current.GetInstance(Of Database)()
    ''' <summary>
    ''' Set to True by RegisterMe when the registry flag is present; the check after the about
    ''' window reads this same flag.
    ''' </summary>
    Public Shared IsRegsiter As Boolean = False

    Public Shared Sub LogError(ByVal e As Exception)
        Dim logger As Logger = LogManager.GetCurrentClassLogger()
        ' The message and stack trace are joined with no separator before the "Stack Trace :"
        ' label.
        logger.Error(e.Message & "Stack Trace :" & e.StackTrace)

    End Sub

    Public Shared Sub RegisterMe()
        Try
            Dim macs As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces
            Dim mac As String = macs(0).GetPhysicalAddress.ToString
            ' Opens the per-user key named after the company with write access, because the run
            ' count and date are written back below.
            Dim objReg As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey(String.Format("Software\{0}", My.Application.Info.CompanyName), True)

            Dim ledval As Boolean = objReg.GetValue("led", False)
            Dim lto As String = objReg.GetValue("lto", "")
            ' A registered install skips the trial counting entirely and returns without closing
            ' objReg.
            If (ledval = True) Then
                IsRegsiter = True
                LicenseTo = lto
                Exit Sub
            End If

            Dim objSecurity As New HMS_Security
            ' Today's short date is encrypted so it can be compared directly with the encrypted
            ' LAD value.
            Dim systemDate As String = objSecurity.setEncrypt(Date.Now.ToShortDateString)
            Dim runCount As String = objReg.GetValue("RD", "")
            Dim lastAccessDate As String = objReg.GetValue("LAD", "")

            ' The decrypted count is the number of distinct days counted so far, e.g. a stored 89
            ' becomes 90 on a new day, and the next start shows the about window.
            If (Val(objSecurity.setDecrypt(runCount)) >= 90) Then
                Dim wndAbout As New AboutUsWindow
                wndAbout.ShowDialog()
                ' Shutdown happens only if the about window did not set IsRegsiter.
                If (IsRegsiter <> True) Then
                    CommonMessages.ShowValidationMsg("Please contact software vendor!")
                    System.Windows.Application.Current.Dispatcher.InvokeShutdown()
                End If
            Else
                ' Counting only when the encrypted date differs means repeated starts on one day
                ' add nothing.
                If systemDate <> lastAccessDate Then
                    Dim value As String = CInt(objSecurity.setDecrypt(runCount)) + 1
                    value = objSecurity.setEncrypt(value)
                    objReg.SetValue("RD", value)
                    objReg.SetValue("LAD", systemDate)
                End If
            End If
            objReg.Close()

        Catch ex As Exception
            ' Any failure, such as a missing registry key, is logged and then End stops the
            ' process.
            LogError(ex)
            End

        End Try
    End Sub

    ''' <summary>
    ''' The rights of the module with this title; a super user, or a module missing from the list,
    ''' gets them all.
    ''' </summary>
    Public Shared Function RightsOf(ByVal title As String) As ModulePermissions
        Dim all As New ModulePermissions With {.Add = True, .Edit = True, .View = True, .Print = True}
        If loginInfo Is Nothing OrElse loginInfo.IsSuperUser Then Return all
        ' Takes the first module whose Name equals the title.
        Dim found = (From m In loginInfo.ModulesList Where m.Name = title Select m).FirstOrDefault
        Return If(found, all)
    End Function

    Public Shared Function GetAppConfigSetting(ByVal key As String)
        Dim exeLocation As String = Assembly.GetEntryAssembly.Location
        Dim configFile As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(exeLocation)
        ' Reads the entry executable's config file from disk on each call; the key must exist in
        ' appSettings.
        Return configFile.AppSettings.Settings.Item(key).Value
    End Function

End Class
