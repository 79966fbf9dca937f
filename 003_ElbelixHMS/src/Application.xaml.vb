Imports System.Windows

Partial Public Class Application

    ' Application-level events, such as Startup, Exit, and DispatcherUnhandledException
    ' can be handled in this file.
    Private Sub Application_DispatcherUnhandledException(ByVal sender As Object, ByVal e As System.Windows.Threading.DispatcherUnhandledExceptionEventArgs) Handles Me.DispatcherUnhandledException
        ' Marking the exception handled lets WPF keep the application running instead of closing
        ' on an unhandled UI-thread error.
        AppCommon.LogError(e.Exception)
        e.Handled = True
    End Sub

    Private Sub Application_Startup(ByVal sender As Object, ByVal e As System.Windows.StartupEventArgs) Handles Me.Startup

        ' Touching AppCommon here runs its shared initialisers, and the database's connection
        ' string is copied into the settings.
        My.Settings("HMSIndiaConnectionString") = AppCommon.db.ConnectionString
        SetCulture()

    End Sub

    Private Sub SetCulture()
        Dim ci As New Globalization.CultureInfo("en-us")
        Dim dateNewFormat As New System.Globalization.DateTimeFormatInfo
        ' Short dates print as a two-digit day, an abbreviated invariant month name and a
        ' four-digit year, joined by the hyphen set below.
        dateNewFormat.ShortDatePattern = "dd-MMM-yyyy"
        dateNewFormat.ShortTimePattern = "hh:mm:ss tt"
        dateNewFormat.TimeSeparator = ":"
        dateNewFormat.MonthNames = System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.MonthNames
        dateNewFormat.AbbreviatedMonthNames = System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.AbbreviatedMonthNames
        dateNewFormat.DateSeparator = "-"
        ci.DateTimeFormat = dateNewFormat
        ' Only the startup thread's formatting culture changes; CurrentUICulture and other threads
        ' keep their defaults.
        System.Threading.Thread.CurrentThread.CurrentCulture = ci
    End Sub

End Class
