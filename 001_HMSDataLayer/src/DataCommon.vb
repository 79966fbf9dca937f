' Holds the single Database object that every data class uses, resolved from the Enterprise
' Library container when DataCommon is first accessed, plus a helper applied to values read from
' nullable columns.
Imports Microsoft.Practices.EnterpriseLibrary.Common.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports HMSLibrary

Public Class DataCommon
    Public Shared db As Database = EnterpriseLibraryContainer.Current.GetInstance(Of Database)()

    ''' <summary>
    ''' Returns the value unchanged when it is a String, Integer, Double, Decimal, Short, Long,
    ''' DateTime or Boolean, and Nothing for any other type.
    ''' </summary>
    Public Shared Function DBNullCheck(ByVal obj As Object) As Object

        Dim ReturnObj As Object = Nothing
        Try

            If TypeOf obj Is String Then
                ReturnObj = IIf(IsDBNull(obj), "", obj)
            ElseIf TypeOf obj Is Integer Or TypeOf obj Is Double Or TypeOf obj Is Decimal Or TypeOf obj Is Short Or TypeOf obj Is Long Then
                ReturnObj = IIf(IsDBNull(obj), 0, obj)
            ElseIf TypeOf obj Is DateTime Then
                ReturnObj = IIf(IsDBNull(obj), DateTime.Now, obj)
            ElseIf TypeOf obj Is Boolean Then
                ReturnObj = IIf(IsDBNull(obj), False, obj)
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return ReturnObj

    End Function


End Class
