' Stand-in for Enterprise Library's EnterpriseLibraryContainer: Current.GetInstance(Of Database)()
' gives the default database named by the config's dataConfiguration section.
Imports System.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Configuration

Namespace Microsoft.Practices.EnterpriseLibrary.Common.Configuration

    Public NotInheritable Class EnterpriseLibraryContainer

        Private Shared ReadOnly _current As New ContainerLocator

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Current As ContainerLocator
            Get
                Return _current
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Hands out the default Database; it is the only type the container knows.
    ''' </summary>
    Public Class ContainerLocator

        Public Function GetInstance(Of T)() As T
            If Not GetType(T).IsAssignableFrom(GetType(Database)) Then
                Throw New InvalidOperationException("No instance of " & GetType(T).FullName & " is configured.")
            End If
            Return CType(CObj(CreateDefaultDatabase()), T)
        End Function

        Private Shared Function CreateDefaultDatabase() As Database
            Dim settings = TryCast(ConfigurationManager.GetSection(DatabaseSettings.SectionName), DatabaseSettings)
            If settings Is Nothing OrElse String.IsNullOrEmpty(settings.DefaultDatabase) Then
                Throw New ConfigurationErrorsException("The configuration has no " & DatabaseSettings.SectionName & " section naming the default database.")
            End If
            Dim entry = ConfigurationManager.ConnectionStrings(settings.DefaultDatabase)
            If entry Is Nothing Then
                Throw New ConfigurationErrorsException("The connection string '" & settings.DefaultDatabase & "' is not in the configuration.")
            End If
            Return New Database(entry.ConnectionString)
        End Function

    End Class

End Namespace
