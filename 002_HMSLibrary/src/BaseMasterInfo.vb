' Gives master-data entities a shared ID, Name and Description, each a plain property over a
' private field, with ID and Name marked required for DataAnnotations validation.
Imports System.ComponentModel.DataAnnotations
''' <summary>
''' MasterInfo base class for entities
''' </summary>
Public MustInherit Class BaseMasterInfo
    Protected Sub New()
        ' Both strings start empty rather than Nothing, but an empty Name still fails the Required
        ' check until a value is set.
        Name = String.Empty
        Description = String.Empty
    End Sub
    <Required()>
    Public Property ID As Integer
        Get
            Return _ID
        End Get
        Set(value As Integer)
            _ID = value
        End Set
    End Property
    Private _ID As Integer

    <Required()>
    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
        End Set
    End Property
    Private _Name As String


    Public Property Description As String
        Get
            Return _Description
        End Get
        Set(value As String)
            _Description = value
        End Set
    End Property
    Private _Description As String
End Class
