' Declares the bill storage contract: saving a bill with its details, saving a payment, reading
' the bill list or a single bill, and reading a patient's advance amount. BillingDataLayer
' implements every member over stored procedures.
Imports HMSLibrary

Public MustInherit Class BillingDataProvider

    Public MustOverride Function PatientBill(ByVal bill As HMSLibrary.Billing,
                                             ByVal Mode As HMSLibrary.FormAction) As Integer


    Public MustOverride Function GetPatientBill() As System.Collections.Generic.List(Of HMSLibrary.Billing)


    Public MustOverride Function SavePaymentDetails(ByVal PatientId As Long,
                                                    ByVal BillID As Integer?,
                                                    ByVal FormMode As HMSLibrary.FormAction,
                                                    ByVal BillPaymentDetails As BillPayDetails) As Integer


    Public MustOverride Function GetPatientBillByID(ByVal BillID As Integer) As HMSLibrary.Billing


    Public MustOverride Function GetPatientAdvAmt(ByVal PatientId As Long) As Double

End Class
