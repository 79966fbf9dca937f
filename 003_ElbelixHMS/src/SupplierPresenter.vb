Imports HMS.Library
Partial Public Class SupplierPresenter

End Class
