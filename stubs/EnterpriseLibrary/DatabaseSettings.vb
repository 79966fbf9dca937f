' Stand-in for Enterprise Library's DatabaseSettings: the "dataConfiguration" section of the
' application's config file, naming the default database (a connectionStrings entry).
Imports System.Configuration

Namespace Microsoft.Practices.EnterpriseLibrary.Data.Configuration

    ''' <summary>
    ''' &lt;dataConfiguration defaultDatabase="HMSIndia" /&gt;
    ''' </summary>
    Public Class DatabaseSettings
        Inherits ConfigurationSection

        Public Const SectionName As String = "dataConfiguration"

        <ConfigurationProperty("defaultDatabase", IsRequired:=True)>
        Public Property DefaultDatabase As String
            Get
                Return CStr(Me("defaultDatabase"))
            End Get
            Set(value As String)
                Me("defaultDatabase") = value
            End Set
        End Property

    End Class

End Namespace
