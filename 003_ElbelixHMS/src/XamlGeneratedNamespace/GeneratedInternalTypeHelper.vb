Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Markup

Namespace XamlGeneratedNamespace
<System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0"), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
Public NotInheritable Class GeneratedInternalTypeHelper
    Inherits InternalTypeHelper

    ''' <summary>
    ''' NonPublic is included so that XAML can instantiate types whose constructors are not public.
    ''' </summary>
    Protected Overrides Function CreateInstance(type As Type, culture As CultureInfo) As Object
        Return Activator.CreateInstance(type, _
            BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.CreateInstance, _
            Nothing, Nothing, culture)
    End Function

    Protected Overrides Function GetPropertyValue(propertyInfo As PropertyInfo, target As Object, culture As CultureInfo) As Object
        Return propertyInfo.GetValue(target, BindingFlags.Default, Nothing, Nothing, culture)
    End Function

    Protected Overrides Sub SetPropertyValue(propertyInfo As PropertyInfo, target As Object, value As Object, culture As CultureInfo)
        propertyInfo.SetValue(target, value, BindingFlags.Default, Nothing, Nothing, culture)
    End Sub

    Protected Overrides Function CreateDelegate(delegateType As Type, target As Object, handler As String) As [Delegate]
        ' The target must have an instance method named _CreateDelegate that takes a delegate type
        ' and a handler name. Otherwise InvokeMember throws MissingMethodException.
        Return DirectCast(target.GetType().InvokeMember("_CreateDelegate", BindingFlags.InvokeMethod Or BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, target, New Object() {delegateType, handler}, Nothing), [Delegate])
    End Function

    Protected Overrides Sub AddEventHandler(eventInfo As EventInfo, target As Object, handler As [Delegate])
        eventInfo.AddEventHandler(target, handler)
    End Sub
End Class
End Namespace
