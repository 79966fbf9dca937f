Option Strict On
Option Explicit On


'''<summary>
'''DiagnosisControl
'''</summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DiagnosisControl
    Inherits System.Windows.Controls.UserControl
    Implements System.Windows.Markup.IComponentConnector, System.Windows.Markup.IStyleConnector
    
    
    #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",1)
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1823:AvoidUnusedPrivateFields")>  _
    Friend WithEvents MainGrid As System.Windows.Controls.Grid
    
    #End ExternalSource
    
    
    #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",7)
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1823:AvoidUnusedPrivateFields")>  _
    Friend WithEvents DiagnosisTreeView As System.Windows.Controls.TreeView
    
    #End ExternalSource
    
    
    #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",25)
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1823:AvoidUnusedPrivateFields")>  _
    Friend WithEvents DiagnosisTextBox As Microsoft.Windows.Controls.WatermarkTextBox
    
    #End ExternalSource
    
    
    #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",28)
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1823:AvoidUnusedPrivateFields")>  _
    Friend WithEvents RemarksTextBox As Microsoft.Windows.Controls.WatermarkTextBox
    
    #End ExternalSource
    
    
    #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",32)
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1823:AvoidUnusedPrivateFields")>  _
    Friend WithEvents FindStackPanel As System.Windows.Controls.StackPanel
    
    #End ExternalSource
    
    
    #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",37)
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1823:AvoidUnusedPrivateFields")>  _
    Friend WithEvents Ctrl As Global.HMSLibrary.SearchBox
    
    #End ExternalSource
    
    
    #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",40)
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1823:AvoidUnusedPrivateFields")>  _
    Friend WithEvents BusyIndicator1 As Microsoft.Windows.Controls.BusyIndicator
    
    #End ExternalSource
    
    
    #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",41)
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1823:AvoidUnusedPrivateFields")>  _
    Friend WithEvents SearchDataGrid As Microsoft.Windows.Controls.DataGrid
    
    #End ExternalSource
    
    Private _contentLoaded As Boolean
    
    '''<summary>
    '''InitializeComponent
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0")>  _
    Public Sub InitializeComponent() Implements System.Windows.Markup.IComponentConnector.InitializeComponent
        If _contentLoaded Then
            Return
        End If
        _contentLoaded = true
        Dim resourceLocater As System.Uri = New System.Uri("/Elbelix.HMS;component/usercontrol/diagnosiscontrol.xaml", System.UriKind.Relative)
        
        #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",1)
        System.Windows.Application.LoadComponent(Me, resourceLocater)
        
        #End ExternalSource
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Maintainability", "CA1502:AvoidExcessiveComplexity"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1800:DoNotCastUnnecessarily")>  _
    Public Sub Connect(ByVal connectionId As Integer, ByVal target As Object) Implements System.Windows.Markup.IComponentConnector.Connect
        If (connectionId = 1) Then
            Me.MainGrid = CType(target,System.Windows.Controls.Grid)
            Return
        End If
        If (connectionId = 2) Then
            Me.DiagnosisTreeView = CType(target,System.Windows.Controls.TreeView)
            Return
        End If
        If (connectionId = 3) Then
            Me.DiagnosisTextBox = CType(target,Microsoft.Windows.Controls.WatermarkTextBox)
            Return
        End If
        If (connectionId = 4) Then
            Me.RemarksTextBox = CType(target,Microsoft.Windows.Controls.WatermarkTextBox)
            Return
        End If
        If (connectionId = 5) Then
            Me.FindStackPanel = CType(target,System.Windows.Controls.StackPanel)
            Return
        End If
        If (connectionId = 6) Then
            Me.Ctrl = CType(target,Global.HMSLibrary.SearchBox)
            Return
        End If
        If (connectionId = 7) Then
            Me.BusyIndicator1 = CType(target,Microsoft.Windows.Controls.BusyIndicator)
            Return
        End If
        If (connectionId = 8) Then
            Me.SearchDataGrid = CType(target,Microsoft.Windows.Controls.DataGrid)
            Return
        End If
        Me._contentLoaded = true
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Maintainability", "CA1502:AvoidExcessiveComplexity"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1800:DoNotCastUnnecessarily")>  _
    Sub System_Windows_Markup_IStyleConnector_Connect(ByVal connectionId As Integer, ByVal target As Object) Implements System.Windows.Markup.IStyleConnector.Connect
        If (connectionId = 9) Then
            
            #ExternalSource("..\..\..\UserControl\DiagnosisControl.xaml",18)
            AddHandler CType(target,System.Windows.Controls.Button).Click, New System.Windows.RoutedEventHandler(AddressOf Me.DeleteButton_Click)
            
            #End ExternalSource
        End If
    End Sub
End Class
