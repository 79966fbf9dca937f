Imports System.ComponentModel
Imports System.Data.SqlClient

Namespace AdvReceiptDataSrcTableAdapters

    <DesignerCategory("code"), _
     DataObject(True), _
     ToolboxItem(True), _
     Designer("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Design.HelpKeyword("vs.data.TableAdapter")> _
    Public Class PatientRegistrationTableAdapter
        Inherits ReportTableAdapter

        Private WithEvents _adapter As SqlDataAdapter

        Private _connection As SqlConnection

        Private _commandCollection() As SqlCommand

        Private _clearBeforeFill As Boolean

        <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <DebuggerNonUserCode(), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private ReadOnly Property Adapter() As SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         DebuggerNonUserCode()> _
        Friend Property Connection() As SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As SqlConnection)
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        Me.CommandCollection(i).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         DebuggerNonUserCode()> _
        Protected ReadOnly Property CommandCollection() As SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        <DebuggerNonUserCode(), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         DebuggerNonUserCode()> _
        Private Sub InitAdapter()
            Me._adapter = New SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PatientRegistration"
            tableMapping.ColumnMappings.Add("PatientId", "PatientId")
            tableMapping.ColumnMappings.Add("FirstName", "FirstName")
            tableMapping.ColumnMappings.Add("LastName", "LastName")
            tableMapping.ColumnMappings.Add("SurName", "SurName")
            tableMapping.ColumnMappings.Add("Gender", "Gender")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("Age", "Age")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [PatientRegistration] WHERE (([PatientId] = @Original_PatientId) AND ([FirstName] = @Original_FirstName) AND ([LastName] = @Original_LastName) AND ((@IsNull_SurName = 1 AND [SurName] IS NULL) OR ([SurName] = @Original_SurName)) AND ([Gender] = @Original_Gender) AND ((@IsNull_Address = 1 AND [Address] IS NULL) OR ([Address] = @Original_Address)) AND ([Age] = @Original_Age))"
            Me._adapter.DeleteCommand.CommandType = CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_PatientId", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PatientId", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_FirstName", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FirstName", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_LastName", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastName", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@IsNull_SurName", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SurName", DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_SurName", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SurName", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_Gender", SqlDbType.Bit, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Gender", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@IsNull_Address", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address", DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_Address", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_Age", SqlDbType.[Decimal], 0, ParameterDirection.Input, CType(5, Byte), CType(2, Byte), "Age", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [PatientRegistration] SET [FirstName] = @FirstName, [LastName] = @LastName, [SurName] = @SurName, [Gender] = @Gender, [Address] = @Address, [Age] = @Age WHERE (([PatientId] = @Original_PatientId) AND ([FirstName] = @Original_FirstName) AND ([LastName] = @Original_LastName) AND ((@IsNull_SurName = 1 AND [SurName] IS NULL) OR ([SurName] = @Original_SurName)) AND ([Gender] = @Original_Gender) AND ((@IsNull_Address = 1 AND [Address] IS NULL) OR ([Address] = @Original_Address)) AND ([Age] = @Original_Age));" & vbCrLf & "SELECT PatientId, FirstName, LastName, SurName, Gender, Address, Age FROM PatientRegistration WHERE (PatientId = @PatientId)"
            Me._adapter.UpdateCommand.CommandType = CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@FirstName", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FirstName", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@LastName", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastName", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@SurName", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SurName", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Gender", SqlDbType.Bit, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Gender", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Address", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Age", SqlDbType.[Decimal], 0, ParameterDirection.Input, CType(5, Byte), CType(2, Byte), "Age", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_PatientId", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PatientId", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_FirstName", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FirstName", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_LastName", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastName", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@IsNull_SurName", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SurName", DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_SurName", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SurName", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_Gender", SqlDbType.Bit, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Gender", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@IsNull_Address", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address", DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_Address", SqlDbType.VarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_Age", SqlDbType.[Decimal], 0, ParameterDirection.Input, CType(5, Byte), CType(2, Byte), "Age", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@PatientId", SqlDbType.BigInt, 8, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PatientId", DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         DebuggerNonUserCode()> _
        Private Sub InitConnection()
            Me._connection = New SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.HMSIndiaConnectionString
        End Sub

        <DebuggerNonUserCode(), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New SqlCommand(0) {}
            Me._commandCollection(0) = New SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = SelectSql
            Me._commandCollection(0).CommandType = CommandType.Text
            Me._commandCollection(0).Parameters.Add(New SqlParameter("@PatientId", SqlDbType.BigInt, 8, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PatientId", DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        Private Const SelectSql As String = "SELECT        PatientId, FirstName, LastName, SurName, Gender, Address, Age" & vbCrLf & "FROM            PatientRegistration" & vbCrLf & "WHERE        (PatientId = @PatientId)"

        <DebuggerNonUserCode(), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Design.HelpKeyword("vs.data.TableAdapter"), _
         DataObjectMethod(DataObjectMethodType.Fill, True)> _
        Public Overridable Overloads Function Fill(ByVal dataTable As AdvReceiptDataSrc.PatientRegistrationDataTable, ByVal PatientId As Long) As Integer
            Return Me.FillFrom(dataTable, SelectSql, PatientId)
        End Function

        <Design.HelpKeyword("vs.data.TableAdapter"), _
         DebuggerNonUserCode(), _
         DataObjectMethod(DataObjectMethodType.[Select], True), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Overloads Function GetData(ByVal PatientId As Long) As AdvReceiptDataSrc.PatientRegistrationDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = PatientId
            Dim dataTable As AdvReceiptDataSrc.PatientRegistrationDataTable = New AdvReceiptDataSrc.PatientRegistrationDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Design.HelpKeyword("vs.data.TableAdapter"), _
         DebuggerNonUserCode(), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Overloads Function Update(ByVal dataTable As AdvReceiptDataSrc.PatientRegistrationDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <DebuggerNonUserCode(), _
         Design.HelpKeyword("vs.data.TableAdapter"), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Overloads Function Update(ByVal dataSet As AdvReceiptDataSrc) As Integer
            Return Me.Adapter.Update(dataSet, "PatientRegistration")
        End Function

        <Design.HelpKeyword("vs.data.TableAdapter"), _
         DebuggerNonUserCode(), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Overloads Function Update(ByVal dataRow As DataRow) As Integer
            Return Me.Adapter.Update(New DataRow() {dataRow})
        End Function

        <DebuggerNonUserCode(), _
         Design.HelpKeyword("vs.data.TableAdapter"), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Overloads Function Update(ByVal dataRows() As DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <DataObjectMethod(DataObjectMethodType.Delete, True), _
         DebuggerNonUserCode(), _
         Design.HelpKeyword("vs.data.TableAdapter"), _
         System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Overloads Function Delete(ByVal Original_PatientId As Long, ByVal Original_FirstName As String, ByVal Original_LastName As String, ByVal Original_SurName As String, ByVal Original_Gender As Boolean, ByVal Original_Address As String, ByVal Original_Age As Decimal) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = Original_PatientId
            If (Original_FirstName Is Nothing) Then
                Throw New ArgumentNullException("Original_FirstName")
            End If
            Me.Adapter.DeleteCommand.Parameters(1).Value = Original_FirstName
            If (Original_LastName Is Nothing) Then
                Throw New ArgumentNullException("Original_LastName")
            End If
            Me.Adapter.DeleteCommand.Parameters(2).Value = Original_LastName
            If (Original_SurName Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = 1
                Me.Adapter.DeleteCommand.Parameters(4).Value = DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = 0
                Me.Adapter.DeleteCommand.Parameters(4).Value = Original_SurName
            End If
            Me.Adapter.DeleteCommand.Parameters(5).Value = Original_Gender
            If (Original_Address Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = 1
                Me.Adapter.DeleteCommand.Parameters(7).Value = DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = 0
                Me.Adapter.DeleteCommand.Parameters(7).Value = Original_Address
            End If
            Me.Adapter.DeleteCommand.Parameters(8).Value = Original_Age
            Dim previousConnectionState As ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery()
                Return returnValue
            Finally
                If (previousConnectionState = ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         DebuggerNonUserCode(), _
         DataObjectMethod(DataObjectMethodType.Update, True), _
         Design.HelpKeyword("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal FirstName As String, ByVal LastName As String, ByVal SurName As String, ByVal Gender As Boolean, ByVal Address As String, ByVal Age As Decimal, ByVal Original_PatientId As Long, ByVal Original_FirstName As String, ByVal Original_LastName As String, ByVal Original_SurName As String, ByVal Original_Gender As Boolean, ByVal Original_Address As String, ByVal Original_Age As Decimal, ByVal PatientId As Long) As Integer
            If (FirstName Is Nothing) Then
                Throw New ArgumentNullException("FirstName")
            End If
            Me.Adapter.UpdateCommand.Parameters(0).Value = FirstName
            If (LastName Is Nothing) Then
                Throw New ArgumentNullException("LastName")
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = LastName
            If (SurName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = SurName
            End If
            Me.Adapter.UpdateCommand.Parameters(3).Value = Gender
            If (Address Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Address
            End If
            Me.Adapter.UpdateCommand.Parameters(5).Value = Age
            Me.Adapter.UpdateCommand.Parameters(6).Value = Original_PatientId
            If (Original_FirstName Is Nothing) Then
                Throw New ArgumentNullException("Original_FirstName")
            End If
            Me.Adapter.UpdateCommand.Parameters(7).Value = Original_FirstName
            If (Original_LastName Is Nothing) Then
                Throw New ArgumentNullException("Original_LastName")
            End If
            Me.Adapter.UpdateCommand.Parameters(8).Value = Original_LastName
            If (Original_SurName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = 1
                Me.Adapter.UpdateCommand.Parameters(10).Value = DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = 0
                Me.Adapter.UpdateCommand.Parameters(10).Value = Original_SurName
            End If
            Me.Adapter.UpdateCommand.Parameters(11).Value = Original_Gender
            If (Original_Address Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = 1
                Me.Adapter.UpdateCommand.Parameters(13).Value = DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = 0
                Me.Adapter.UpdateCommand.Parameters(13).Value = Original_Address
            End If
            Me.Adapter.UpdateCommand.Parameters(14).Value = Original_Age
            Me.Adapter.UpdateCommand.Parameters(15).Value = PatientId
            Dim previousConnectionState As ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery()
                Return returnValue
            Finally
                If (previousConnectionState = ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function
    End Class
End Namespace
