Imports System.Data.Common
Partial Public Class SupplierRepository

End Class
