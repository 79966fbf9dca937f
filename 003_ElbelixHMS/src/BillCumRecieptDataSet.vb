Option Strict Off
Option Explicit On

''' <summary>
''' The members of the bill-cum-receipt DataSet that its three designer pieces leave out: the
''' DataSet's tables, the BillingMaster table, the remaining parts of the BillPayDetails table, the
''' row classes and the row-change events.
''' </summary>
Partial Public Class BillCumRecieptDataSet

    Private tableBillingMaster As BillingMasterDataTable
    Private tableBillPayDetails As BillPayDetailsDataTable
    Private tableCompanyMaster As CompanyMasterDataTable
    Private tableBillServiceDetails As BillServiceDetailsDataTable
    Private tableBillChargesDetails As BillChargesDetailsDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "BillCumRecieptDataSet"
        Me.tableBillingMaster = New BillingMasterDataTable()
        Me.tableBillPayDetails = New BillPayDetailsDataTable()
        Me.tableCompanyMaster = New CompanyMasterDataTable()
        Me.tableBillServiceDetails = New BillServiceDetailsDataTable()
        Me.tableBillChargesDetails = New BillChargesDetailsDataTable()
        Me.Tables.Add(Me.tableBillingMaster)
        Me.Tables.Add(Me.tableBillPayDetails)
        Me.Tables.Add(Me.tableCompanyMaster)
        Me.Tables.Add(Me.tableBillServiceDetails)
        Me.Tables.Add(Me.tableBillChargesDetails)
    End Sub

    Public ReadOnly Property BillingMaster() As BillingMasterDataTable
        Get
            Return Me.tableBillingMaster
        End Get
    End Property

    Public ReadOnly Property BillPayDetails() As BillPayDetailsDataTable
        Get
            Return Me.tableBillPayDetails
        End Get
    End Property

    Public ReadOnly Property CompanyMaster() As CompanyMasterDataTable
        Get
            Return Me.tableCompanyMaster
        End Get
    End Property

    Public ReadOnly Property BillServiceDetails() As BillServiceDetailsDataTable
        Get
            Return Me.tableBillServiceDetails
        End Get
    End Property

    Public ReadOnly Property BillChargesDetails() As BillChargesDetailsDataTable
        Get
            Return Me.tableBillChargesDetails
        End Get
    End Property

    Public Class BillingMasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of BillingMasterRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "BillingMaster"
            AddColumn("BillID", GetType(Long))
            AddColumn("BillDate", GetType(Date))
            AddColumn("PatientID", GetType(Integer))
            AddColumn("Remarks", GetType(String))
            AddColumn("GrAmt", GetType(Decimal))
            AddColumn("OtherCharges", GetType(Decimal))
            AddColumn("NetAmt", GetType(Decimal))
            AddColumn("CreatedBy", GetType(Integer))
            AddColumn("BillCategory", GetType(String))
            AddColumn("FirstName", GetType(String))
            AddColumn("LastName", GetType(String))
            AddColumn("SurName", GetType(String))
            AddColumn("Gender", GetType(Boolean))
            AddColumn("Address", GetType(String))
            AddColumn("Age", GetType(Decimal))
            AddColumn("AdvAmt", GetType(Decimal))
        End Sub

        Private Sub AddColumn(ByVal name As String, ByVal type As Global.System.Type)
            Me.Columns.Add(New Global.System.Data.DataColumn(name, type))
        End Sub

        Public ReadOnly Property BillIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("BillID")
            End Get
        End Property

        Public ReadOnly Property BillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("BillDate")
            End Get
        End Property

        Public ReadOnly Property PatientIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("PatientID")
            End Get
        End Property

        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Remarks")
            End Get
        End Property

        Public ReadOnly Property GrAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("GrAmt")
            End Get
        End Property

        Public ReadOnly Property OtherChargesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("OtherCharges")
            End Get
        End Property

        Public ReadOnly Property NetAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("NetAmt")
            End Get
        End Property

        Public ReadOnly Property CreatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("CreatedBy")
            End Get
        End Property

        Public ReadOnly Property BillCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("BillCategory")
            End Get
        End Property

        Public ReadOnly Property FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("FirstName")
            End Get
        End Property

        Public ReadOnly Property LastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("LastName")
            End Get
        End Property

        Public ReadOnly Property SurNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("SurName")
            End Get
        End Property

        Public ReadOnly Property GenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Gender")
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Address")
            End Get
        End Property

        Public ReadOnly Property AgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Age")
            End Get
        End Property

        Public ReadOnly Property AdvAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("AdvAmt")
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BillingMasterDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BillingMasterRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BillingMasterRow)
        End Function
    End Class

    Partial Public Class BillPayDetailsDataTable

        Public Sub New()
            MyBase.New()
            Me.TableName = "BillPayDetails"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As BillPayDetailsRow
            Get
                Return CType(Me.Rows(index), BillPayDetailsRow)
            End Get
        End Property

        Public Event BillPayDetailsRowChanging As BillPayDetailsRowChangeEventHandler
        Public Event BillPayDetailsRowChanged As BillPayDetailsRowChangeEventHandler
        Public Event BillPayDetailsRowDeleting As BillPayDetailsRowChangeEventHandler
        Public Event BillPayDetailsRowDeleted As BillPayDetailsRowChangeEventHandler
    End Class

    Public Delegate Sub BillPayDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As BillPayDetailsRowChangeEvent)
    Public Delegate Sub CompanyMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As CompanyMasterRowChangeEvent)
    Public Delegate Sub BillServiceDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As BillServiceDetailsRowChangeEvent)
    Public Delegate Sub BillChargesDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As BillChargesDetailsRowChangeEvent)

    Public Class BillPayDetailsRow
        Inherits Global.System.Data.DataRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class CompanyMasterRow
        Inherits Global.System.Data.DataRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class BillServiceDetailsRow
        Inherits Global.System.Data.DataRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class BillChargesDetailsRow
        Inherits Global.System.Data.DataRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class BillPayDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        Public Sub New(ByVal row As BillPayDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
        Public ReadOnly Property Row As BillPayDetailsRow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
    End Class

    Public Class CompanyMasterRowChangeEvent
        Inherits Global.System.EventArgs
        Public Sub New(ByVal row As CompanyMasterRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
        Public ReadOnly Property Row As CompanyMasterRow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
    End Class

    Public Class BillServiceDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        Public Sub New(ByVal row As BillServiceDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
        Public ReadOnly Property Row As BillServiceDetailsRow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
    End Class

    Public Class BillChargesDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        Public Sub New(ByVal row As BillChargesDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
        Public ReadOnly Property Row As BillChargesDetailsRow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
    End Class

End Class
