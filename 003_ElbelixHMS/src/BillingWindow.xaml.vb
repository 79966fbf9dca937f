''' <summary>
''' The billing screen (the window its tile opens).
''' </summary>
Public Class BillingWindow

End Class
