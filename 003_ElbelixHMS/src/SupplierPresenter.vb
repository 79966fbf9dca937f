Imports HMSLibrary
Partial Public Class SupplierPresenter

End Class
