' Gives this WPF project the My.Application, My.Computer, My.User, My.Log and My.Windows entry
' points, plus My.Application.Info on the Application class. Computer, User, Log and Windows each
' come from a provider held in a module field, and every read goes through that provider's
' GetInstance. My.Windows has one property per window type: the first read builds the window with
' its parameterless constructor and stores it, and later reads return the stored one. Setting a
' property to Nothing drops the stored reference, so the next read builds a fresh window. A
' per-thread table marks the window types under construction, so a window's constructor cannot
' re-enter its own property.
Option Explicit On
Option Strict On

Imports System.ComponentModel


Namespace My
    ''' <summary>
    ''' Module used to define the properties that are available in the My Namespace for WPF specific items.
    ''' </summary>
    ''' <remarks></remarks>
    <HideModuleName()> _
    Module MyWpfExtension
        ''' <summary>
        ''' Each provider backs one My property below, and the properties only call GetInstance.
        ''' When an object is made, and whether threads share it, is decided by
        ''' ThreadSafeObjectProvider, not by this module.
        ''' </summary>
        Private s_Computer As New ThreadSafeObjectProvider(Of Microsoft.VisualBasic.Devices.Computer)
        Private s_User As New ThreadSafeObjectProvider(Of Microsoft.VisualBasic.ApplicationServices.User)
        Private s_Log As New ThreadSafeObjectProvider(Of Logging.Log)
        ''' <summary>
        ''' The single MyWindows that holds all the per-window fields comes from this provider, so
        ''' the cached windows live in whatever instance GetInstance returns.
        ''' </summary>
        Private s_Windows As New ThreadSafeObjectProvider(Of MyWindows)

        ''' <summary>
        ''' Returns a reference to the current Application object.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend ReadOnly Property Application() As Global.Elbelix.HMS.Application
            Get
                ' Application.Current is Nothing when no WPF Application exists, and then this
                ' returns Nothing. If the running application is not Elbelix.HMS.Application, the
                ' CType throws InvalidCastException.
                Return CType(Global.System.Windows.Application.Current, Global.Elbelix.HMS.Application)
            End Get
        End Property

        ''' <summary>
        ''' Returns a reference to the Computer object.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend ReadOnly Property Computer() As Global.Microsoft.VisualBasic.Devices.Computer
            Get
                Return s_Computer.GetInstance()
            End Get
        End Property


        ''' <summary>
        ''' Returns a reference to the User object.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend ReadOnly Property User() As Global.Microsoft.VisualBasic.ApplicationServices.User
            Get
                Return s_User.GetInstance()
            End Get
        End Property


        ''' <summary>
        ''' Returns a reference to the Log object.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend ReadOnly Property Log() As Global.Microsoft.VisualBasic.Logging.Log
            Get
                Return s_Log.GetInstance()
            End Get
        End Property

        ''' <summary>
        ''' Provides access to the collection of forms in this project.  This includes both <see cref="Window">Window</see> and <see cref="Page">Page</see> instances.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
       Friend ReadOnly Property Windows() As MyWindows
            <DebuggerHidden()> _
            Get
                ' Every window property is read through this instance. Two reads of
                ' My.Windows.LoginWindow see the same m_LoginWindow only when GetInstance returns
                ' the same MyWindows both times.
                Return s_Windows.GetInstance()
            End Get
        End Property

        ''' <summary>
        ''' One property per window, each built on Create__Instance__ and Dispose__Instance__.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.CompilerGenerated(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Friend NotInheritable Class MyWindows
            ''' <summary>
            ''' These backing fields are Public, so other code can read one without triggering
            ''' creation, or assign one directly and skip the setter's Nothing-only rule. The
            ''' properties below treat any non-Nothing field as the live instance.
            ''' </summary>
            Public m_AboutUsWindow As AboutUsWindow
            Public m_BillingWindow As BillingWindow
            Public m_LoginWindow As LoginWindow
            Public m_MainWindow As MainWindow
            Public m_MasterWindow As MasterWindow
            Public m_PatientAdmissionWindow As PatientAdmissionWindow
            Public m_PatientDiagnosisWindow As PatientDiagnosisWindow
            Public m_PatientDischargeWindow As PatientDischargeWindow
            Public m_PatientFindingsWindow As PatientFindingsWindow
            Public m_PatientProblemsWindow As PatientProblemsWindow
            Public m_PatientRegistrationWindow As PatientRegistrationWindow
            Public m_PatientTreatmentWindow As PatientTreatmentWindow
            Public m_PatientVisitWindow As PatientVisitWindow
            Public m_ReportViewerWindow As ReportViewerWindow
            Public m_ReportWindow As ReportWindow
            Public m_SearchWindow As SearchWindow
            Public m_StartWindow As StartWindow

            ''' <summary>
            ''' ThreadStatic gives each thread its own table. A ThreadStatic initializer would run
            ''' only on the first thread, so the table is left unassigned here and created on first
            ''' use in Create__Instance__.
            ''' </summary>
            <ThreadStatic()> Shared s_WindowBeingCreated As Hashtable

            ''' <summary>
            ''' Returns instance unchanged when it is set; otherwise it builds a new T through the
            ''' public parameterless constructor that the New constraint requires. Callers assign
            ''' the result back to their own field, and that assignment is what makes creation
            ''' happen once.
            ''' </summary>
            <DebuggerHidden()> _
            Private Shared Function Create__Instance__(Of T As {New, Global.System.Windows.Window})(ByVal instance As T) As T
                If instance Is Nothing Then
                    ' The table records the window types whose constructors are currently running
                    ' on this thread.
                    If s_WindowBeingCreated IsNot Nothing Then
                        If s_WindowBeingCreated.ContainsKey(GetType(T)) Then
                            ' Reached when T's constructor reads its own My.Windows property. The
                            ' field is still Nothing at that point, so without this check the
                            ' getter would call New T() again and recurse until the stack
                            ' overflowed.
                            Throw New InvalidOperationException("The window cannot be accessed via My.Windows from the Window constructor.")
                        End If
                    Else
                        ' First creation on this thread.
                        s_WindowBeingCreated = New Hashtable()
                    End If
                    ' Only the key matters; the value is unused. The ContainsKey check above
                    ' ensures Add never meets a duplicate key here.
                    s_WindowBeingCreated.Add(GetType(T), Nothing)
                    Try
                        ' Example: the first read of LoginWindow finds m_LoginWindow Nothing,
                        ' marks LoginWindow, runs its constructor, unmarks it, and the getter
                        ' stores the result. A second read passes the stored window straight to
                        ' Return instance below.
                        Return New T()
                    Finally
                        ' Finally removes the mark even when the constructor throws. Without it, a
                        ' failed construction would make every later read of that property throw
                        ' InvalidOperationException.
                        s_WindowBeingCreated.Remove(GetType(T))
                    End Try
                End If
                Return instance
            End Function

            ''' <summary>
            ''' Only clears the caller's variable through ByRef; it does not call Close on the
            ''' window. A window still on screen stays open while the property forgets it, and the
            ''' next read constructs a new one.
            ''' </summary>
            <DebuggerHidden()> _
            Private Sub Dispose__Instance__(Of T As Global.System.Windows.Window)(ByRef instance As T)
                instance = Nothing
            End Sub

            ''' <summary>
            ''' Only calls the base constructor; no window is created until one of its properties is
            ''' read.
            ''' </summary>
            <DebuggerHidden()> _
            <EditorBrowsable(EditorBrowsableState.Never)> _
            Public Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Equals, GetHashCode and ToString all defer to Object, so two MyWindows compare equal
            ''' only when they are the same reference.
            ''' </summary>
            <EditorBrowsable(EditorBrowsableState.Never)> _
            Public Overrides Function Equals(ByVal o As Object) As Boolean
                Return MyBase.Equals(o)
            End Function

            <EditorBrowsable(EditorBrowsableState.Never)> _
            Public Overrides Function GetHashCode() As Integer
                Return MyBase.GetHashCode
            End Function

            ''' <summary>
            ''' Hides Object.GetType for callers inside the assembly. Because the class is
            ''' NotInheritable, it returns the same Type that Object.GetType would.
            ''' </summary>
            <EditorBrowsable(EditorBrowsableState.Never)> _
            Friend Overloads Function [GetType]() As Type
                Return GetType(MyWindows)
            End Function

            <EditorBrowsable(EditorBrowsableState.Never)> _
            Public Overrides Function ToString() As String
                Return MyBase.ToString
            End Function

            ''' <summary>
            ''' All seventeen window properties follow this one shape. Get creates the window on
            ''' first read and caches it, and Set accepts only the current instance or Nothing.
            ''' </summary>
            Public Property AboutUsWindow() As AboutUsWindow
                <DebuggerNonUserCode()> _
                Get
                    ' Create__Instance__ keeps nothing itself; assigning its result back to the
                    ' field is what caches the window.
                    m_AboutUsWindow = Create__Instance__(Of AboutUsWindow)(m_AboutUsWindow)
                    Return m_AboutUsWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As AboutUsWindow)
                    ' Assigning the stored window back to itself, or assigning Nothing when
                    ' nothing is stored, changes nothing.
                    If value Is m_AboutUsWindow Then Return
                    If value Is Nothing Then
                        ' After this, the next read of AboutUsWindow builds a fresh AboutUsWindow.
                        Dispose__Instance__(m_AboutUsWindow)
                        Return
                    End If
                    ' Any other value is refused, so code cannot place a window it built itself
                    ' into the property. The only way to fill it is through the getter.
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property BillingWindow() As BillingWindow
                <DebuggerNonUserCode()> _
                Get
                    m_BillingWindow = Create__Instance__(Of BillingWindow)(m_BillingWindow)
                    Return m_BillingWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As BillingWindow)
                    If value Is m_BillingWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_BillingWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property LoginWindow() As LoginWindow
                <DebuggerNonUserCode()> _
                Get
                    m_LoginWindow = Create__Instance__(Of LoginWindow)(m_LoginWindow)
                    Return m_LoginWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As LoginWindow)
                    If value Is m_LoginWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_LoginWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property MainWindow() As MainWindow
                <DebuggerNonUserCode()> _
                Get
                    ' Reading this property inside MainWindow's own constructor throws
                    ' InvalidOperationException, because MainWindow is still marked in
                    ' s_WindowBeingCreated. Reading a different window's property from there is
                    ' allowed, since only MainWindow is marked.
                    m_MainWindow = Create__Instance__(Of MainWindow)(m_MainWindow)
                    Return m_MainWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As MainWindow)
                    If value Is m_MainWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_MainWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property MasterWindow() As MasterWindow
                <DebuggerNonUserCode()> _
                Get
                    m_MasterWindow = Create__Instance__(Of MasterWindow)(m_MasterWindow)
                    Return m_MasterWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As MasterWindow)
                    If value Is m_MasterWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_MasterWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property PatientAdmissionWindow() As PatientAdmissionWindow
                <DebuggerNonUserCode()> _
                Get
                    m_PatientAdmissionWindow = Create__Instance__(Of PatientAdmissionWindow)(m_PatientAdmissionWindow)
                    Return m_PatientAdmissionWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As PatientAdmissionWindow)
                    If value Is m_PatientAdmissionWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_PatientAdmissionWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property PatientDiagnosisWindow() As PatientDiagnosisWindow
                <DebuggerNonUserCode()> _
                Get
                    m_PatientDiagnosisWindow = Create__Instance__(Of PatientDiagnosisWindow)(m_PatientDiagnosisWindow)
                    Return m_PatientDiagnosisWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As PatientDiagnosisWindow)
                    If value Is m_PatientDiagnosisWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_PatientDiagnosisWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property PatientDischargeWindow() As PatientDischargeWindow
                <DebuggerNonUserCode()> _
                Get
                    m_PatientDischargeWindow = Create__Instance__(Of PatientDischargeWindow)(m_PatientDischargeWindow)
                    Return m_PatientDischargeWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As PatientDischargeWindow)
                    If value Is m_PatientDischargeWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_PatientDischargeWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property PatientFindingsWindow() As PatientFindingsWindow
                <DebuggerNonUserCode()> _
                Get
                    m_PatientFindingsWindow = Create__Instance__(Of PatientFindingsWindow)(m_PatientFindingsWindow)
                    Return m_PatientFindingsWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As PatientFindingsWindow)
                    If value Is m_PatientFindingsWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_PatientFindingsWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property PatientProblemsWindow() As PatientProblemsWindow
                <DebuggerNonUserCode()> _
                Get
                    m_PatientProblemsWindow = Create__Instance__(Of PatientProblemsWindow)(m_PatientProblemsWindow)
                    Return m_PatientProblemsWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As PatientProblemsWindow)
                    If value Is m_PatientProblemsWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_PatientProblemsWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property PatientRegistrationWindow() As PatientRegistrationWindow
                <DebuggerNonUserCode()> _
                Get
                    ' If PatientRegistrationWindow's constructor reads another window's property,
                    ' both types are marked in the same thread table at once. Each mark is removed
                    ' when its own constructor finishes.
                    m_PatientRegistrationWindow = Create__Instance__(Of PatientRegistrationWindow)(m_PatientRegistrationWindow)
                    Return m_PatientRegistrationWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As PatientRegistrationWindow)
                    If value Is m_PatientRegistrationWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_PatientRegistrationWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property PatientTreatmentWindow() As PatientTreatmentWindow
                <DebuggerNonUserCode()> _
                Get
                    m_PatientTreatmentWindow = Create__Instance__(Of PatientTreatmentWindow)(m_PatientTreatmentWindow)
                    Return m_PatientTreatmentWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As PatientTreatmentWindow)
                    ' Example: once window w is stored, setting PatientTreatmentWindow = w returns
                    ' here. Setting it to Nothing clears the field, and setting it to a second
                    ' PatientTreatmentWindow throws ArgumentException.
                    If value Is m_PatientTreatmentWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_PatientTreatmentWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property PatientVisitWindow() As PatientVisitWindow
                <DebuggerNonUserCode()> _
                Get
                    m_PatientVisitWindow = Create__Instance__(Of PatientVisitWindow)(m_PatientVisitWindow)
                    Return m_PatientVisitWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As PatientVisitWindow)
                    If value Is m_PatientVisitWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_PatientVisitWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property ReportViewerWindow() As ReportViewerWindow
                <DebuggerNonUserCode()> _
                Get
                    m_ReportViewerWindow = Create__Instance__(Of ReportViewerWindow)(m_ReportViewerWindow)
                    Return m_ReportViewerWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As ReportViewerWindow)
                    If value Is m_ReportViewerWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_ReportViewerWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property ReportWindow() As ReportWindow
                <DebuggerNonUserCode()> _
                Get
                    ' A second thread reading ReportWindow before the first has stored its result
                    ' is not blocked by the first thread's mark, because each thread checks only
                    ' its own table.
                    m_ReportWindow = Create__Instance__(Of ReportWindow)(m_ReportWindow)
                    Return m_ReportWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As ReportWindow)
                    If value Is m_ReportWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_ReportWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property SearchWindow() As SearchWindow
                <DebuggerNonUserCode()> _
                Get
                    m_SearchWindow = Create__Instance__(Of SearchWindow)(m_SearchWindow)
                    Return m_SearchWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As SearchWindow)
                    If value Is m_SearchWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_SearchWindow)
                        Return
                    End If
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

            Public Property StartWindow() As StartWindow
                <DebuggerNonUserCode()> _
                Get
                    ' If StartWindow's constructor throws, the exception leaves this getter before
                    ' the assignment, so m_StartWindow stays Nothing and the next read tries
                    ' again.
                    m_StartWindow = Create__Instance__(Of StartWindow)(m_StartWindow)
                    Return m_StartWindow
                End Get
                <DebuggerNonUserCode()> _
                Set(ByVal value As StartWindow)
                    If value Is m_StartWindow Then Return
                    If value Is Nothing Then
                        Dispose__Instance__(m_StartWindow)
                        Return
                    End If
                    ' Reached for any non-Nothing value that is not the stored window, including a
                    ' new StartWindow assigned while the field is still Nothing.
                    Throw New ArgumentException("Property can only be set to Nothing")
                End Set
            End Property

        End Class

    End Module

End Namespace

Partial Class Application
    Inherits Global.System.Windows.Application

    ''' <summary>
    ''' Version, company and product of this assembly (My.Application.Info).
    ''' </summary>
    Friend ReadOnly Property Info() As Global.Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        <Global.System.Diagnostics.DebuggerHidden()> _
        Get
            ' Builds a new AssemblyInfo on every read rather than caching one.
            ' GetExecutingAssembly returns the assembly that contains this code, so the values
            ' describe this application's own assembly.
            Return New Global.Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(Global.System.Reflection.Assembly.GetExecutingAssembly())
        End Get
    End Property
End Class
