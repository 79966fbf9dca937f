''' <summary>
''' Models a patient bill: header fields for the patient, date, totals and discharge state, two
''' collections of line rows and discount or tax rows, and one payment record. The collections are
''' created with each bill and exposed read-only, so callers add and remove rows in place; because
''' they are ObservableCollections, bound views see those changes. BillItems raises PropertyChanged
''' from every setter, so edits inside a row also reach bound views. Nothing here computes totals:
''' SubTotal, NetAmt and each Amount hold whatever callers set.
''' </summary>
Public Class Billing
    Public Property BillID As Integer
    Public Property PatientName As String = String.Empty
    Public Property BillDate As Date
    Public Property PatientID As Integer
    Public Property SubTotal As Double
    Public Property OtherCharges As Double
    Public Property NetAmt As Double
    Public Property AdvReceived As Double
    Public Property Remarks As String = String.Empty
    Public Property CreatedBy As Integer
    Public Property CreatedByName As String
    ''' <summary>
    ''' Nullable so an unsaved bill can have no creation time, whereas BillDate is a plain Date and
    ''' reads as the minimum Date value until it is set.
    ''' </summary>
    Public Property CreatedDateTime As Date?
    Public Property BillCategory As Integer
    Public Property BillCategoryName As String
    Public Property IsDischargedBill As Boolean = False
    ''' <summary>
    ''' Stays Nothing unless a caller sets it; the class does not tie it to IsDischargedBill.
    ''' </summary>
    Public Property DischargeDate As Date?

    ''' <summary>
    ''' Built once per Billing instance, and the property below returns this same object, so a
    ''' reference held by a view stays valid for the whole life of the bill.
    ''' </summary>
    Private _billItems As New ObjectModel.ObservableCollection(Of BillItems)
    Private _billDisTax As New ObjectModel.ObservableCollection(Of BillDiscountTax)

    Public ReadOnly Property billItems As ObjectModel.ObservableCollection(Of BillItems)
        Get
            Return _billItems
        End Get
    End Property

    Public ReadOnly Property billDisTax As ObjectModel.ObservableCollection(Of BillDiscountTax)
        Get
            Return _billDisTax
        End Get
    End Property

    'Bill Payment Detail for Single Payment - Edited on 111019
    Public Property BillPaymentDetails As BillPayDetails

End Class

'Changed on 071019 - to BillPayDetails
Public Class BillPayDetails
    ''' <summary>
    ''' One payment against a bill, linked by BillID; BankID and ChequeDate are nullable so a
    ''' payment without a bank or cheque can leave them as Nothing.
    ''' </summary>
    Public Property PayID As Integer
    Public Property BillID As Integer
    Public Property PayMode As Integer
    Public Property PayModeName As String
    Public Property Cheque_CC_No As String = String.Empty
    Public Property ChequeDate As Date?
    Public Property BankID As Integer?
    Public Property BankName As String
    Public Property Amount As Double
End Class

''' <summary>
''' One editable line row, also used for purchase lines, with change notification on every property.
''' </summary>
Public Class BillItems
    Implements ComponentModel.INotifyPropertyChanged

    Private _ItemName As String = String.Empty
    Public Property ItemName As String
        Get
            Return _ItemName
        End Get
        Set(value As String)
            _ItemName = value
            NotifyPropertyChanged()
        End Set
    End Property

    Private _ItemID As Integer
    Public Property ItemID As Integer
        Get
            Return _ItemID
        End Get
        Set(value As Integer)
            _ItemID = value
            NotifyPropertyChanged()
        End Set
    End Property

    Private _Description As String = String.Empty
    Public Property Description As String
        Get
            Return _Description
        End Get
        Set(value As String)
            _Description = value
            NotifyPropertyChanged()
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 1 so a new row counts once before any edit; Amount is not recomputed from Qty
    ''' and Rate here.
    ''' </summary>
    Private _Qty As Integer = 1
    Public Property Qty As Integer
        Get
            Return _Qty
        End Get
        Set(value As Integer)
            _Qty = value
            NotifyPropertyChanged()
        End Set
    End Property

    Private _UOMName As String = String.Empty
    Public Property UOMName As String
        Get
            Return _UOMName
        End Get
        Set(value As String)
            _UOMName = value
            NotifyPropertyChanged()
        End Set
    End Property

    Private _UOMID As Integer
    Public Property UOMID As Integer
        Get
            Return _UOMID
        End Get
        Set(value As Integer)
            _UOMID = value
            NotifyPropertyChanged()
        End Set
    End Property

    Private _Rate As Double
    Public Property Rate As Double
        Get
            Return _Rate
        End Get
        Set(value As Double)
            _Rate = value
            NotifyPropertyChanged()
        End Set
    End Property

    Private _Amount As Double
    Public Property Amount As Double
        Get
            Return _Amount
        End Get
        Set(value As Double)
            _Amount = value
            NotifyPropertyChanged()
        End Set
    End Property

    Public Event PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Each setter calls this with no argument, so the event carries a Nothing property name, which
    ''' by the INotifyPropertyChanged convention tells listeners that every property may have
    ''' changed; it fires even when the new value equals the old one.
    ''' </summary>
    Private Sub NotifyPropertyChanged(Optional propertyName As String = Nothing)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
