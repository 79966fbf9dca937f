' Supplies monthly series for charts. Each method runs a stored procedure for one year and turns
' every row into a ChartData, with the SMonth column as Key and a method-specific amount or count
' as Value. All three methods share this pattern, return an empty list when the year has no rows,
' and close the reader before rethrowing any error.
Imports HMSLibrary
Imports System.Data

Public Class CommonDataLayer

    ''' <summary>
    ''' Each method overwrites this command text before running it.
    ''' </summary>
    Dim SQLQuery As String

    Public Function GetSaleChartData(ByVal ChartYear As Integer) As System.Collections.Generic.List(Of HMSLibrary.ChartData)
        Dim ItemList As New List(Of ChartData)
        Dim dr As IDataReader

        Try

            SQLQuery = "EXEC Proc_GetSalesChartData " & ChartYear
            dr = DataCommon.db.ExecuteReader(CommandType.Text, SQLQuery)

            While dr.Read()

                Dim ObjChartData As New ChartData

                ObjChartData.Key = dr("SMonth")
                ' Value comes from SaleAmt here; the collection and inflow methods read Amount and
                ' PatientCount instead.
                ObjChartData.Value = dr("SaleAmt")

                ItemList.Add(ObjChartData)

            End While

            dr.Close()

        Catch ex As Exception
            ' dr is still Nothing if ExecuteReader itself failed, so it is checked before closing.
            If dr IsNot Nothing Then dr.Close()
            Throw ex
        End Try

        Return ItemList

    End Function


    Public Function GetCollectionChartData(ByVal ChartYear As Integer) As System.Collections.Generic.List(Of HMSLibrary.ChartData)
        Dim ItemList As New List(Of ChartData)
        Dim dr As IDataReader

        Try

            SQLQuery = "EXEC Proc_GetCollectionChartData " & ChartYear
            dr = DataCommon.db.ExecuteReader(CommandType.Text, SQLQuery)

            While dr.Read()

                Dim ObjChartData As New ChartData

                ObjChartData.Key = dr("SMonth")
                ObjChartData.Value = dr("Amount")
                ItemList.Add(ObjChartData)

            End While

            dr.Close()

        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close()
            Throw ex
        End Try

        Return ItemList

    End Function

    Public Function GetPatientInflowChartData(ByVal ChartYear As Integer) As System.Collections.Generic.List(Of HMSLibrary.ChartData)
        Dim ItemList As New List(Of ChartData)
        Dim dr As IDataReader

        Try

            SQLQuery = "EXEC Proc_GetPatientInflowChartData " & ChartYear
            dr = DataCommon.db.ExecuteReader(CommandType.Text, SQLQuery)

            While dr.Read()

                Dim ObjChartData As New ChartData

                ObjChartData.Key = dr("SMonth")
                ObjChartData.Value = dr("PatientCount")
                ItemList.Add(ObjChartData)

            End While

            dr.Close()

        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close()
            Throw ex
        End Try

        Return ItemList

    End Function

End Class
