' Hosts a ReportViewer that shows one of several embedded local RDLC reports, each fed from a
' typed dataset filled through table adapters. A caller sets the write-only parameters (ID,
' PatientID, VisitID, DrID, ReportType) and then calls SetReport. The filter values are read from
' the fields only when a loader runs its fills, so they must be set before SetReport. SetReport
' clears the viewer's data sources, dispatches on the report type to one private loader, then
' refreshes the viewer. Each loader builds a fresh dataset, wraps each table in a BindingSource,
' registers it under the data set name the RDLC expects, selects the embedded report, and fills
' the tables last.
Imports System.Windows.Forms

Public Class ReportViewerUserControl

#Region " Parameters"

    Private _StartDate As Date = "1/1/1900"
    Private _EndDate As Date = "1/1/1900"
    ''' <summary>
    ''' Key passed to the billing-master, bill-pay, bill-service and bill-charges fills of the
    ''' bill-cum-receipt report, and to the bill-pay and patient-pay fills of the advance receipt;
    ''' it stays 0 if never set.
    ''' </summary>
    Private _ID As Integer
    ''' <summary>
    ''' Passed to the prescription visit-info and patient-info fills and to the advance receipt's
    ''' patient-registration and patient-pay fills; the register reports do not use it.
    ''' </summary>
    Private _PatientID As Integer
    ''' <summary>
    ''' VisitID and DrID are read only by the prescription loader: VisitID is the second visit-info
    ''' filter and DrID filters doctor info.
    ''' </summary>
    Public Property VisitID As Integer
    Public Property DrID As Integer
    ''' <summary>
    ''' Drives the Select Case in SetReport; a value with no matching Case makes SetReport load
    ''' nothing.
    ''' </summary>
    Private _ReportType As ReportsList
#End Region

    ''' <summary>
    ''' The parameter properties are write-only, so callers cannot read a value back; each setter
    ''' only stores into its field, and nothing happens until SetReport runs.
    ''' </summary>
    Public WriteOnly Property StartDate() As Date
        Set(ByVal value As Date)
            _StartDate = value
        End Set
    End Property

    Public WriteOnly Property EndDate() As Date
        Set(ByVal value As Date)
            _EndDate = value
        End Set
    End Property

    Public WriteOnly Property ID() As Integer
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    Public WriteOnly Property PatientID() As Integer
        Set(ByVal value As Integer)
            _PatientID = value
        End Set
    End Property

    Public WriteOnly Property ReportType() As ReportsList
        Set(ByVal value As ReportsList)
            _ReportType = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the viewer for the current _ReportType. Clearing first is needed because every
    ''' loader adds its own named ReportDataSource objects; without it, sources from an earlier call
    ''' would stay alongside the new ones. If _ReportType matches no Case, no sources are added and
    ''' the previously set embedded report stays selected, so the refresh runs it with no data
    ''' sources.
    ''' </summary>
    Public Sub SetReport()
        ReportViewer1.LocalReport.DataSources.Clear()

        Select Case _ReportType

            Case ReportsList.BillCumReceipt
                LoadBillCumReceipt()
            Case ReportsList.AdvPayReceipt
                LoadAdvPayReceipt()
            Case ReportsList.RegisterBill
                LoadBillRegister()
            Case ReportsList.RegisterPatient
                LoadPatientRegister()
            Case ReportsList.RegisterComplaints
                LoadRegisterDiseases()
            Case ReportsList.RegisterDoctors
                LoadRegisterDoctors()
            Case ReportsList.RegisterEmp
                LoadRegisterEmp()
            ' Items and services share one loader; the flag picks both the report file and the
            ' fill query. For example, RegisterServices passes True, which gives
            ' ServicesRegister.rdlc and FillServices.
            Case ReportsList.RegisterItems
                LoadRegisterItems(False)
            Case ReportsList.RegisterServices
                LoadRegisterItems(True)
            Case ReportsList.RegisterVendors
                LoadRegisterVendors()
            Case ReportsList.PrescriptionReport
                LoadPrescriptionReport()

        End Select
        ' Runs after the loader has finished its fills, so the report is processed against tables
        ' that already hold the rows.
        ReportViewer1.RefreshReport()


    End Sub

    ''' <summary>
    ''' Builds the four-source prescription report: visit info filtered by patient and visit,
    ''' patient info by patient, the company table unfiltered, and doctor info by DrID.
    ''' </summary>
    Private Sub LoadPrescriptionReport()
        Dim ds As New PrescriptionDataSet
        ' These binding sources are added to the control's components container rather than being
        ' owned only by this method.
        Dim bsPres As New BindingSource(components)
        Dim taPrescription As New PrescriptionDataSetTableAdapters.Proc_GetPatienVisitInfoTableAdapter
        Dim bsPatient As New BindingSource(components)
        Dim taPatient As New PrescriptionDataSetTableAdapters.PatientInfoTableAdapter
        Dim bsCom As New BindingSource(components)
        Dim taCom As New PrescriptionDataSetTableAdapters.CompanyMasterTableAdapter
        Dim bsDr As New BindingSource(components)
        Dim taDr As New PrescriptionDataSetTableAdapters.DoctorInfoTableAdapter
        Dim RVD1 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD2 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD3 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD4 As New Microsoft.Reporting.WinForms.ReportDataSource

        ' BeginInit on the dataset and on each binding source defers their setup until EndInit.
        ' Each BindingSource therefore resolves its DataMember against the dataset once, after
        ' both properties are set, in the same pattern as designer-generated code.
        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsPres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsPatient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsCom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsDr, System.ComponentModel.ISupportInitialize).BeginInit()

        ' Each Name must match a data set name declared in the embedded RDLC, because the report
        ' looks up its data by these names. Renaming one side without the other leaves that data
        ' set unsupplied.
        RVD1.Name = "PrescriptionDS"
        RVD1.Value = bsPres
        RVD2.Name = "DSPatientInfo"
        RVD2.Value = bsPatient
        RVD3.Name = "ComInfoDataSet"
        RVD3.Value = bsCom
        RVD4.Name = "DrInfoDataSet"
        RVD4.Value = bsDr
        ReportViewer1.LocalReport.DataSources.Add(RVD1)
        ReportViewer1.LocalReport.DataSources.Add(RVD2)
        ReportViewer1.LocalReport.DataSources.Add(RVD3)
        ReportViewer1.LocalReport.DataSources.Add(RVD4)

        ' The resource name is namespace-qualified, so renaming the RDLC file or changing the root
        ' namespace means changing this string too.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.PrescriptionReport.rdlc"

        ds.DataSetName = "PrescriptionDataSet"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

        'PresDs
        bsPres.DataMember = "Proc_GetPatienVisitInfo"
        bsPres.DataSource = ds
        ' ClearBeforeFill makes Fill empty the table first; here the dataset is new on each call,
        ' so the tables start empty anyway.
        taPrescription.ClearBeforeFill = True
        'PatInfo
        bsPatient.DataMember = "PatientInfo"
        bsPatient.DataSource = ds
        taPatient.ClearBeforeFill = True

        bsCom.DataMember = "CompanyMaster"
        bsCom.DataSource = ds
        taCom.ClearBeforeFill = True

        bsDr.DataMember = "DoctorInfo"
        bsDr.DataSource = ds
        taDr.ClearBeforeFill = True

        ' The dataset ends initialization before the binding sources, so its tables exist when the
        ' bindings resolve their DataMember.
        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsPres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsPatient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsCom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsDr, System.ComponentModel.ISupportInitialize).EndInit()

        ' Fills come after EndInit, and the binding sources already point at these tables, so the
        ' rows reach the report without any rebinding. The arguments are whatever the fields held
        ' when SetReport was called.
        taPrescription.Fill(ds.Proc_GetPatienVisitInfo, _PatientID, VisitID)
        taPatient.Fill(ds.PatientInfo, _PatientID)
        taCom.Fill(ds.CompanyMaster)
        taDr.Fill(ds.DoctorInfo, DrID)

    End Sub

    ''' <summary>
    ''' Builds the four-source advance receipt from bill-pay details, company info, patient
    ''' registration and patient pay details, using the same dataset-binding-fill sequence as the
    ''' prescription loader.
    ''' </summary>
    Private Sub LoadAdvPayReceipt()
        Dim ds As New AdvReceiptDataSrc
        Dim bsBPay As New BindingSource(components)
        Dim taBPay As New AdvReceiptDataSrcTableAdapters.BillPayDetailsTableAdapter
        Dim bsCom As New BindingSource(components)
        Dim taCom As New AdvReceiptDataSrcTableAdapters.CompanyMasterTableAdapter
        Dim bsPatReg As New BindingSource(components)
        Dim taPatReg As New AdvReceiptDataSrcTableAdapters.PatientRegistrationTableAdapter
        Dim bsPPay As New BindingSource(components)
        Dim taPPay As New AdvReceiptDataSrcTableAdapters.PatientPayDetailsTableAdapter

        Dim RVD1 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD2 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD3 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD4 As New Microsoft.Reporting.WinForms.ReportDataSource

        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsBPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsCom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsPatReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsPPay, System.ComponentModel.ISupportInitialize).BeginInit()

        RVD1.Name = "AdvReceiptDS"
        RVD1.Value = bsBPay
        RVD2.Name = "CompanyDS"
        RVD2.Value = bsCom
        RVD3.Name = "PatientPRegDS"
        RVD3.Value = bsPatReg
        RVD4.Name = "PayDtlDS"
        RVD4.Value = bsPPay

        ReportViewer1.LocalReport.DataSources.Add(RVD1)
        ReportViewer1.LocalReport.DataSources.Add(RVD2)
        ReportViewer1.LocalReport.DataSources.Add(RVD3)
        ReportViewer1.LocalReport.DataSources.Add(RVD4)

        ' The RDLC is selected after the sources are added; both are in place before SetReport
        ' calls RefreshReport.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.AdvanceReceipt.rdlc"

        ds.DataSetName = "AdvReceiptDataSrc"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'BillPayDetails
        bsBPay.DataMember = "BillPayDetails"
        bsBPay.DataSource = ds
        taBPay.ClearBeforeFill = True
        'CompanyMaster
        bsCom.DataMember = "CompanyMaster"
        bsCom.DataSource = ds
        taCom.ClearBeforeFill = True
        'PatientRegistration
        bsPatReg.DataMember = "PatientRegistration"
        bsPatReg.DataSource = ds
        taPatReg.ClearBeforeFill = True
        'PatientPayDetails
        bsPPay.DataMember = "PatientPayDetails"
        bsPPay.DataSource = ds
        taPPay.ClearBeforeFill = True

        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsBPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsCom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsPatReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsPPay, System.ComponentModel.ISupportInitialize).EndInit()

        ' _ID alone filters the bill-pay rows, patient registration takes only _PatientID, and the
        ' patient-pay fill takes both; the company table is unfiltered.
        taBPay.Fill(ds.BillPayDetails, _ID)
        taCom.Fill(ds.CompanyMaster)
        taPatReg.Fill(ds.PatientRegistration, _PatientID)
        taPPay.Fill(ds.PatientPayDetails, _ID, _PatientID)

    End Sub

    ''' <summary>
    ''' Vendor register: a single binding source over the supplier table, filled with no filter, so
    ''' every supplier row the adapter returns is shown.
    ''' </summary>
    Private Sub LoadRegisterVendors()
        Dim ds As New VendorDataSrc
        Dim bsVend As New BindingSource(components)
        Dim taVend As New VendorDataSrcTableAdapters.SupplierMasterTableAdapter

        Dim RVD As New Microsoft.Reporting.WinForms.ReportDataSource

        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsVend, System.ComponentModel.ISupportInitialize).BeginInit()

        RVD.Name = "VendorDataSet"
        RVD.Value = bsVend
        ReportViewer1.LocalReport.DataSources.Add(RVD)

        ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.VendorRegister.rdlc"

        ds.DataSetName = "VendorDataSrc"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

        bsVend.DataMember = "SupplierMaster"
        bsVend.DataSource = ds
        taVend.ClearBeforeFill = True

        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsVend, System.ComponentModel.ISupportInitialize).EndInit()

        taVend.Fill(ds.SupplierMaster)

    End Sub

    ''' <summary>
    ''' IsSrv selects the services or the items variant. Both variants bind the same data set name
    ''' and table, so one RDLC schema shape serves either report.
    ''' </summary>
    Private Sub LoadRegisterItems(ByVal IsSrv As Boolean)
        Dim ds As New ItemsServicesDataSrc
        Dim bsItemsSrv As New BindingSource(components)
        Dim taItemsSrv As New ItemsServicesDataSrcTableAdapters.ViewItemsServicesTableAdapter

        Dim RVD As New Microsoft.Reporting.WinForms.ReportDataSource

        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsItemsSrv, System.ComponentModel.ISupportInitialize).BeginInit()

        RVD.Name = "ItemsServicesDataSet"
        RVD.Value = bsItemsSrv
        ReportViewer1.LocalReport.DataSources.Add(RVD)

        ' This choice and the fill choice further down both test IsSrv, so they always agree on
        ' the variant.
        If IsSrv Then
            ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.ServicesRegister.rdlc"

        Else
            ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.ItemsRegister.rdlc"


        End If

        ds.DataSetName = "ItemsServicesDataSrc"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

        bsItemsSrv.DataMember = "ViewItemsServices"
        bsItemsSrv.DataSource = ds
        taItemsSrv.ClearBeforeFill = True

        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsItemsSrv, System.ComponentModel.ISupportInitialize).EndInit()


        ' Both fill methods target the same ViewItemsServices table; only the adapter query
        ' differs between them.
        If IsSrv Then
            taItemsSrv.FillServices(ds.ViewItemsServices)

        Else
            taItemsSrv.FillItems(ds.ViewItemsServices)

        End If

    End Sub

    ''' <summary>
    ''' Employee register: one unfiltered source over the employee register view.
    ''' </summary>
    Private Sub LoadRegisterEmp()
        Dim ds As New EmpRegisterDataSrc
        Dim bsEmp As New BindingSource(components)
        Dim taEmp As New EmpRegisterDataSrcTableAdapters.ViewEmpRegisterTableAdapter

        Dim RVD As New Microsoft.Reporting.WinForms.ReportDataSource

        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsEmp, System.ComponentModel.ISupportInitialize).BeginInit()

        RVD.Name = "EmpRegisterDataSet"
        RVD.Value = bsEmp
        ReportViewer1.LocalReport.DataSources.Add(RVD)

        ' Selecting the report before the fill does not matter here, because the viewer processes
        ' it only on RefreshReport.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.EmpRegister.rdlc"

        ds.DataSetName = "EmpRegisterDataSrc"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'EmpMast
        bsEmp.DataMember = "ViewEmpRegister"
        bsEmp.DataSource = ds
        taEmp.ClearBeforeFill = True

        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsEmp, System.ComponentModel.ISupportInitialize).EndInit()

        taEmp.Fill(ds.ViewEmpRegister)

    End Sub

    ''' <summary>
    ''' Doctor register: one unfiltered source over the doctor register view. The DrID property
    ''' plays no part in this loader.
    ''' </summary>
    Private Sub LoadRegisterDoctors()
        Dim ds As New DrRegisterDataSrc
        Dim bsDr As New BindingSource(components)
        Dim taDr As New DrRegisterDataSrcTableAdapters.ViewDrRegisterTableAdapter

        Dim RVD As New Microsoft.Reporting.WinForms.ReportDataSource

        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsDr, System.ComponentModel.ISupportInitialize).BeginInit()

        RVD.Name = "DrRegisterDataSet"
        RVD.Value = bsDr
        ReportViewer1.LocalReport.DataSources.Add(RVD)

        ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.DrRegister.rdlc"

        ds.DataSetName = "DrRegisterDataSrc"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

        bsDr.DataMember = "ViewDrRegister"
        bsDr.DataSource = ds
        taDr.ClearBeforeFill = True

        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsDr, System.ComponentModel.ISupportInitialize).EndInit()

        taDr.Fill(ds.ViewDrRegister)

    End Sub

    ''' <summary>
    ''' Diseases register, chosen by ReportsList.RegisterComplaints in SetReport; one unfiltered
    ''' source over the diseases master table.
    ''' </summary>
    Private Sub LoadRegisterDiseases()
        Dim ds As New DiseasesDataSrc
        Dim bsDise As New BindingSource(components)
        Dim taDise As New DiseasesDataSrcTableAdapters.DiseasesMasterTableAdapter
        Dim RVD1 As New Microsoft.Reporting.WinForms.ReportDataSource

        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsDise, System.ComponentModel.ISupportInitialize).BeginInit()

        RVD1.Name = "DiseasesDataSet"
        RVD1.Value = bsDise
        ReportViewer1.LocalReport.DataSources.Add(RVD1)

        ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.DiseasesRegister.rdlc"

        ds.DataSetName = "DiseasesDataSrc"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

        'DiseasesReg
        bsDise.DataMember = "DiseasesMaster"
        bsDise.DataSource = ds
        taDise.ClearBeforeFill = True

        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsDise, System.ComponentModel.ISupportInitialize).EndInit()

        taDise.Fill(ds.DiseasesMaster)

    End Sub

    ''' <summary>
    ''' Bill register: one unfiltered source over the bill register view. The ID property plays no
    ''' part in this loader.
    ''' </summary>
    Private Sub LoadBillRegister()
        Dim ds As New BillRegisterDataSrc
        Dim bsBillReg As New BindingSource(components)
        Dim taBillReg As New BillRegisterDataSrcTableAdapters.ViewBillRegisterTableAdapter

        Dim RVD As New Microsoft.Reporting.WinForms.ReportDataSource

        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsBillReg, System.ComponentModel.ISupportInitialize).BeginInit()

        RVD.Name = "BillRegisterDataSet"
        RVD.Value = bsBillReg
        ReportViewer1.LocalReport.DataSources.Add(RVD)

        ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.BillRegister.rdlc"

        ds.DataSetName = "BillRegisterDataSrc"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

        bsBillReg.DataMember = "ViewBillRegister"
        bsBillReg.DataSource = ds
        taBillReg.ClearBeforeFill = True


        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsBillReg, System.ComponentModel.ISupportInitialize).EndInit()

        ' No parameters are passed, so the whole view is loaded whatever the parameter properties
        ' hold.
        taBillReg.Fill(ds.ViewBillRegister)

    End Sub

    ''' <summary>
    ''' Patient register: one unfiltered source over the patient register view. The PatientID
    ''' property plays no part in this loader.
    ''' </summary>
    Private Sub LoadPatientRegister()
        Dim ds As New PatientRegisterDataSrc
        Dim bsPatReg As New BindingSource(components)
        Dim taPatReg As New PatientRegisterDataSrcTableAdapters.ViewPatientRegisterTableAdapter

        Dim RVD As New Microsoft.Reporting.WinForms.ReportDataSource

        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsPatReg, System.ComponentModel.ISupportInitialize).BeginInit()

        RVD.Name = "PatientRegisterDataSet"
        RVD.Value = bsPatReg
        ReportViewer1.LocalReport.DataSources.Add(RVD)

        ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.PatientRegister.rdlc"

        ds.DataSetName = "PatientRegisterDataSrc"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'PatientRegBase
        bsPatReg.DataMember = "ViewPatientRegister"
        bsPatReg.DataSource = ds
        taPatReg.ClearBeforeFill = True


        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsPatReg, System.ComponentModel.ISupportInitialize).EndInit()

        taPatReg.Fill(ds.ViewPatientRegister)

    End Sub

    ''' <summary>
    ''' Builds the five-source bill-cum-receipt report for a single ID: bill header, company info,
    ''' payments, service lines and charges.
    ''' </summary>
    Private Sub LoadBillCumReceipt()

        Dim ds As New BillCumRecieptDataSet
        ' Unlike the other loaders, these binding sources are created without the components
        ' container.
        Dim bsBill As New BindingSource
        Dim bsCom As New BindingSource
        Dim bsBPay As New BindingSource
        Dim bsBSrv As New BindingSource
        Dim bsBChgs As New BindingSource

        Dim taBill As New BillCumRecieptDataSetTableAdapters.BillingMasterTableAdapter
        Dim taCom As New BillCumRecieptDataSetTableAdapters.CompanyMasterTableAdapter
        Dim taBPay As New BillCumRecieptDataSetTableAdapters.BillPayDetailsTableAdapter
        Dim taBSrv As New BillCumRecieptDataSetTableAdapters.BillServiceDetailsTableAdapter
        Dim taBChg As New BillCumRecieptDataSetTableAdapters.BillChargesDetailsTableAdapter

        Dim RVD1 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD2 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD3 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD4 As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RVD5 As New Microsoft.Reporting.WinForms.ReportDataSource

        CType(ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsBill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsCom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsBPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsBSrv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bsBChgs, System.ComponentModel.ISupportInitialize).BeginInit()

        ' The DS-prefixed names here must match the data set names inside BillCumReceipt.rdlc.
        RVD1.Name = "DSBillingMaster"
        RVD1.Value = bsBill
        RVD2.Name = "DSComMast"
        RVD2.Value = bsCom
        RVD3.Name = "DSBillPay"
        RVD3.Value = bsBPay
        RVD4.Name = "DSBillSrvDtl"
        RVD4.Value = bsBSrv
        RVD5.Name = "DSBillCharges"
        RVD5.Value = bsBChgs

        ReportViewer1.LocalReport.DataSources.Add(RVD1)
        ReportViewer1.LocalReport.DataSources.Add(RVD2)
        ReportViewer1.LocalReport.DataSources.Add(RVD3)
        ReportViewer1.LocalReport.DataSources.Add(RVD4)
        ReportViewer1.LocalReport.DataSources.Add(RVD5)

        ReportViewer1.LocalReport.ReportEmbeddedResource = "Elbelix.HMS.BillCumReceipt.rdlc"

        ds.DataSetName = "BillCumRecieptDataSet"
        ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'BillMast
        bsBill.DataMember = "BillingMaster"
        bsBill.DataSource = ds
        taBill.ClearBeforeFill = True
        'CompMast
        bsCom.DataMember = "CompanyMaster"
        bsCom.DataSource = ds
        taCom.ClearBeforeFill = True
        'BillPay
        bsBPay.DataMember = "BillPayDetails"
        bsBPay.DataSource = ds
        taBPay.ClearBeforeFill = True
        'BillSrv
        bsBSrv.DataMember = "BillServiceDetails"
        bsBSrv.DataSource = ds
        taBSrv.ClearBeforeFill = True
        'BSBillCharges
        bsBChgs.DataMember = "BillChargesDetails"
        bsBChgs.DataSource = ds
        taBChg.ClearBeforeFill = True

        ' Ending initialization on all five binding sources before any fill keeps the same
        ' ordering as the other loaders.
        CType(ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsBill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsCom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsBPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsBSrv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsBChgs, System.ComponentModel.ISupportInitialize).EndInit()

        ' Every bill table is filtered by the same _ID, so one value selects the header, payments,
        ' service lines and charges together; only the company table is unfiltered.
        taBill.Fill(ds.BillingMaster, _ID)
        taCom.Fill(ds.CompanyMaster)
        taBPay.Fill(ds.BillPayDetails, _ID)
        ' The bill-service fill takes _ID plus a fixed second argument of 0.
        taBSrv.Fill(ds.BillServiceDetails, _ID, 0)
        taBChg.Fill(ds.BillChargesDetails, _ID)

    End Sub


End Class
