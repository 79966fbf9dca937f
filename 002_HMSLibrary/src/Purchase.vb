''' <summary>
''' Holds a purchase header with vendor, dates, totals and remarks, plus two collections of line
''' rows and discount or tax rows that reuse the billing row types. Both collections are created
''' with the object and exposed read-only, so callers fill them in place.
''' </summary>
Public Class Purchase
    Public Property PIPOID As Integer
    Public Property PIPONo As String
    Public Property VendorName As String = String.Empty
    Public Property PIPODate As Date
    Public Property VendorID As Integer
    Public Property SubTotal As Double
    Public Property OtherCharges As Double
    Public Property NetAmt As Double
    Public Property Remarks As String = String.Empty
    Public Property CreatedBy As Integer

    'UDT 270819 - For Linking with Items Table
    Private _PIPOItems As New ObjectModel.ObservableCollection(Of BillItems)
    Private _PIPODisTax As New ObjectModel.ObservableCollection(Of BillDiscountTax)

    ''' <summary>
    ''' Returns the same collection every time, so bound views keep one reference.
    ''' </summary>
    Public ReadOnly Property PIPOItems As ObjectModel.ObservableCollection(Of BillItems)
        Get
            Return _PIPOItems
        End Get
    End Property

    Public ReadOnly Property PIPODisTax As ObjectModel.ObservableCollection(Of BillDiscountTax)
        Get
            Return _PIPODisTax
        End Get
    End Property

End Class
