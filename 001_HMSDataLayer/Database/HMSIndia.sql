-- HMSIndia: the program's database, in MariaDB SQL (it stands in for the SQL Server database).
-- start-db.sh creates the database and loads this file into it with the mariadb client.
-- The server runs with lower_case_table_names=1, because the code spells table names in more
-- than one case. Stored procedures take their values by position, in the order their callers
-- in 001_HMSDataLayer pass them; insert and update procedures end with the DML statement itself,
-- so that the caller's ExecuteNonQuery sees the rows it affected.

-- ---------------------------------------------------------------------------------------------
-- Tables
-- ---------------------------------------------------------------------------------------------

-- Read by column position (MasterDataLayer.GetCompanyInfo), so the column order matters.
CREATE TABLE CompanyMaster (
    CompanyID INT AUTO_INCREMENT PRIMARY KEY,
    `Company Name` VARCHAR(100) NOT NULL,
    Address VARCHAR(200) NULL,
    TelNo VARCHAR(50) NULL,
    Description VARCHAR(200) NULL,
    VATNo VARCHAR(50) NULL,
    CSTNo VARCHAR(50) NULL,
    InvoiceTerm VARCHAR(1000) NULL,
    ItemNoAuto TINYINT(1) NULL,
    SalesBillPrefix VARCHAR(20) NULL,
    SalesCurrentNo INT NULL,
    SalesSufix VARCHAR(20) NULL
);

-- LookupTypeID is the value of the HMSDataLayer.LookupTypes enum member.
CREATE TABLE LookupTypes (
    LookupTypeID INT PRIMARY KEY,
    LookupType VARCHAR(100) NOT NULL
);

CREATE TABLE LookupsMaster (
    ID INT AUTO_INCREMENT PRIMARY KEY,
    Name VARCHAR(100) NOT NULL,
    Type INT NOT NULL,
    Rate DOUBLE NULL,
    Remarks VARCHAR(200) NULL
);

CREATE TABLE SupplierMaster (
    SupplierID INT AUTO_INCREMENT PRIMARY KEY,
    Name VARCHAR(100) NOT NULL,
    Address VARCHAR(200) NULL,
    Address1 VARCHAR(200) NULL,
    `Telephone No` VARCHAR(50) NULL,
    `Mobile No` VARCHAR(30) NULL,
    `Contact Person` VARCHAR(50) NULL,
    Email VARCHAR(30) NULL,
    CreditLimit DOUBLE NULL,
    CreditPeriod SMALLINT NULL
);

CREATE TABLE UserProfile (
    ProfileID INT AUTO_INCREMENT PRIMARY KEY,
    ProfileName VARCHAR(100) NOT NULL
);

-- Password holds the text HMS_Security.setEncrypt gives.
CREATE TABLE SecurityMaster (
    UserId INT AUTO_INCREMENT PRIMARY KEY,
    UserName VARCHAR(50) NOT NULL,
    Password VARCHAR(200) NOT NULL,
    IsSuperUser TINYINT(1) NULL,
    IsLocked TINYINT(1) NULL,
    ProfileID INT NULL
);

CREATE TABLE ModuleMaster (
    ModuleID INT PRIMARY KEY,
    ModuleName VARCHAR(50) NOT NULL,
    ModuleType INT NOT NULL
);

CREATE TABLE ModulePermissions (
    ProfileID INT NOT NULL,
    ModuleID INT NOT NULL,
    PAdd TINYINT(1) NULL,
    PEdit TINYINT(1) NULL,
    PDelete TINYINT(1) NULL,
    PView TINYINT(1) NULL,
    PPrint TINYINT(1) NULL
);

CREATE TABLE tbl_FinYear (
    FinYearID INT PRIMARY KEY,
    FinYearName VARCHAR(20) NOT NULL
);

CREATE TABLE BankMaster (
    BankID INT AUTO_INCREMENT PRIMARY KEY,
    BankName VARCHAR(100) NOT NULL,
    BranchName VARCHAR(100) NOT NULL,
    Address VARCHAR(200) NOT NULL,
    TelNo VARCHAR(50) NOT NULL
);

CREATE TABLE DepartmentMaster (
    DeptID INT AUTO_INCREMENT PRIMARY KEY,
    DeptName VARCHAR(100) NOT NULL,
    Charges DECIMAL(18,2) NULL,
    Incharge INT NOT NULL,
    Remarks VARCHAR(200) NOT NULL
);

CREATE TABLE DiseasesMaster (
    DID INT AUTO_INCREMENT PRIMARY KEY,
    Diseases VARCHAR(100) NOT NULL
);

CREATE TABLE DoctorMaster (
    DrID INT AUTO_INCREMENT PRIMARY KEY,
    FirstName VARCHAR(100) NOT NULL,
    LastName VARCHAR(100) NULL,
    SurName VARCHAR(50) NULL,
    Address VARCHAR(200) NULL,
    TelephoneNo VARCHAR(50) NULL,
    MobileNo VARCHAR(30) NULL,
    Gender TINYINT(1) NOT NULL,
    Age DECIMAL(5,2) NOT NULL,
    LicenseNo VARCHAR(50) NOT NULL,
    Specialization INT NULL,
    DrType INT NULL,
    ConsultationCharge INT NOT NULL
);

CREATE TABLE EmpMaster (
    EmpID INT AUTO_INCREMENT PRIMARY KEY,
    EmpNo VARCHAR(50) NOT NULL,
    FirstName VARCHAR(100) NOT NULL,
    LastName VARCHAR(100) NULL,
    SurName VARCHAR(50) NULL,
    Address VARCHAR(200) NULL,
    `Telephone No` VARCHAR(50) NULL,
    `Mobile No` VARCHAR(30) NULL,
    EmpType INT NULL,
    Gender TINYINT(1) NULL,
    Age DECIMAL(5,2) NOT NULL
);

CREATE TABLE RoomMaster (
    RoomID INT AUTO_INCREMENT PRIMARY KEY,
    RoomNo VARCHAR(20) NOT NULL,
    DeptID INT NULL,
    WardID INT NULL,
    RoomCost DECIMAL(18,2) NULL,
    Remarks VARCHAR(200) NULL,
    DrVisit DECIMAL(18,2) NULL,
    NurseCharges DECIMAL(18,2) NULL,
    IVCharges DECIMAL(18,2) NULL,
    RoomType INT NULL
);

CREATE TABLE WardMaster (
    WardID INT AUTO_INCREMENT PRIMARY KEY,
    WardNo VARCHAR(20) NOT NULL,
    DeptID INT NULL,
    Remarks VARCHAR(200) NULL
);

CREATE TABLE BillTemplates (
    BillTemplateID INT AUTO_INCREMENT PRIMARY KEY,
    TemplateName VARCHAR(100) NOT NULL,
    Description VARCHAR(200) NULL,
    CreatedBy INT NULL
);

CREATE TABLE BillTemplateDetails (
    BillTemplateID INT NOT NULL,
    ItemID INT NOT NULL,
    ItemOrder INT NULL
);

CREATE TABLE AlertsReminder (
    AlertID INT AUTO_INCREMENT PRIMARY KEY,
    AlertSubject VARCHAR(200) NOT NULL,
    AlertNote TEXT NULL,
    AlertDate DATETIME NOT NULL,
    AlertStatus TINYINT(1) NOT NULL DEFAULT 0,
    CreatedBy INT NULL
);

CREATE TABLE ItemServiceMaster (
    ItemID INT AUTO_INCREMENT PRIMARY KEY,
    ItemNo VARCHAR(20) NOT NULL,
    Name VARCHAR(100) NOT NULL,
    Category INT NULL,
    Rate DOUBLE NULL,
    Unit INT NULL,
    Remarks VARCHAR(200) NULL,
    IsInventoryItem TINYINT(1) NULL,
    SubCategory INT NULL,
    ROL DECIMAL(18,2) NULL
);

CREATE TABLE MedicineItemsDtl (
    ItemID INT PRIMARY KEY,
    Strenght VARCHAR(50) NULL,
    MedicineType INT NULL,
    GenericDrug INT NULL,
    Mfg INT NULL,
    Composition VARCHAR(500) NULL,
    ShelfNo VARCHAR(20) NOT NULL DEFAULT '',
    RackNo VARCHAR(20) NOT NULL DEFAULT '',
    BoxNo VARCHAR(20) NOT NULL DEFAULT ''
);

CREATE TABLE PrescriptionTemplate (
    PrescriptionTempID INT AUTO_INCREMENT PRIMARY KEY,
    Prescription VARCHAR(100) NOT NULL,
    Remarks VARCHAR(200) NULL
);

CREATE TABLE PrescriptionTempDetails (
    PrescriptionTempID INT NOT NULL,
    Slno SMALLINT NOT NULL,
    MedicineItemID INT NULL,
    Dosage DOUBLE NULL,
    Frequency INT NULL,
    Duaration DOUBLE NULL,
    Periods VARCHAR(50) NULL
);

CREATE TABLE Problems (
    ProblemID INT AUTO_INCREMENT PRIMARY KEY,
    Problem VARCHAR(200) NOT NULL,
    ProblemCategory INT NOT NULL,
    ChiefComplaint TINYINT(1) NULL,
    Remarks VARCHAR(200) NULL
);

CREATE TABLE Findings (
    FindingID INT AUTO_INCREMENT PRIMARY KEY,
    Finding VARCHAR(200) NOT NULL,
    FindingCategory INT NOT NULL
);

CREATE TABLE Investigations (
    InvestigationID INT AUTO_INCREMENT PRIMARY KEY,
    Investigation VARCHAR(200) NOT NULL,
    InvestigationCategory INT NOT NULL,
    Remarks VARCHAR(200) NULL
);

CREATE TABLE TreatmentProcedures (
    ProcedureID INT AUTO_INCREMENT PRIMARY KEY,
    ProcedureDesc VARCHAR(200) NOT NULL,
    ProcedureCategory INT NOT NULL,
    Remarks VARCHAR(200) NULL
);

-- ParentID is NULL for a root entry.
CREATE TABLE Diagnosis (
    DiagnosisID INT AUTO_INCREMENT PRIMARY KEY,
    Diagnosis VARCHAR(200) NOT NULL,
    ParentID INT NULL,
    Remarks VARCHAR(200) NULL
);

CREATE TABLE PatientRegistration (
    PatientId BIGINT AUTO_INCREMENT PRIMARY KEY,
    FirstName VARCHAR(100) NOT NULL,
    LastName VARCHAR(100) NULL,
    SurName VARCHAR(50) NULL,
    Gender TINYINT(1) NOT NULL,
    Address VARCHAR(200) NULL,
    `Telephone No` VARCHAR(50) NULL,
    `Mobile No` VARCHAR(50) NULL,
    `Contact Person` VARCHAR(100) NULL,
    Email VARCHAR(50) NULL,
    Remarks VARCHAR(200) NULL,
    PatientType INT NOT NULL,
    RegistrationDate DATETIME NOT NULL,
    RefByDoc VARCHAR(50) NULL,
    DOB DATETIME NULL,
    Age DECIMAL(5,2) NOT NULL,
    Occupation VARCHAR(50) NULL,
    AssignedDr INT NULL,
    MaritalStatus INT NULL,
    CreatedBy INT NULL,
    Language INT NULL,
    Religion INT NULL,
    BloodGroup INT NULL,
    Diet INT NULL,
    SiblingBrother INT NULL,
    SiblingSister INT NULL,
    ChildBoys INT NULL,
    ChildGirl INT NULL,
    Image VARCHAR(260) NULL
);

CREATE TABLE PatientGuardians (
    PatientID BIGINT NOT NULL,
    GuardianName VARCHAR(100) NULL,
    RelationshipID INT NULL,
    ContactNo VARCHAR(50) NULL,
    HealthStatus INT NULL,
    Age DECIMAL(5,2) NULL,
    Complaints VARCHAR(200) NULL,
    Notes VARCHAR(500) NULL
);

CREATE TABLE PatientAddmissionInfo (
    PatientAdmissionID BIGINT AUTO_INCREMENT PRIMARY KEY,
    PatientID BIGINT NOT NULL,
    AdminssionDate DATETIME NOT NULL,
    WardID INT NULL,
    DeptID INT NULL,
    RoomID INT NULL,
    Diseases VARCHAR(200) NULL,
    Remarks VARCHAR(200) NULL,
    IsDischarged TINYINT(1) NOT NULL DEFAULT 0,
    DischargeDate DATETIME NULL,
    DischargeBill INT NULL
);

CREATE TABLE PatientPayDetails (
    PatientID BIGINT NOT NULL,
    BillPayID BIGINT NULL,
    ReceivedID INT NULL
);

CREATE TABLE PatientVisits (
    PatientID BIGINT NOT NULL,
    VisitID SMALLINT NOT NULL,
    VisitDataTime DATETIME NOT NULL,
    ConsultingDoc INT NULL,
    ConsultationRoom INT NULL,
    VisitStatus INT NULL,
    CompalinedDiseases INT NULL,
    FollowUpID INT NULL,
    VisitNote VARCHAR(500) NULL,
    PRIMARY KEY (PatientID, VisitID)
);

CREATE TABLE PatientProblems (
    PatientID BIGINT NOT NULL,
    SlNo INT NOT NULL,
    VisitID SMALLINT NOT NULL,
    ReportedDateTime DATETIME NULL,
    ReportedDr INT NULL,
    Problem INT NULL,
    Period INT NULL,
    ProblemPeriod INT NULL,
    ProblemTiming INT NULL,
    ProblemDuration INT NULL,
    ProblemLocation INT NULL,
    Severity INT NULL,
    Comments VARCHAR(500) NULL
);

CREATE TABLE PatientPrescription (
    PatientID BIGINT NOT NULL,
    SlNo INT NOT NULL,
    VisitID SMALLINT NOT NULL,
    MedicineItemID INT NULL,
    Dosage DOUBLE NULL,
    Frequency INT NULL,
    Duaration DOUBLE NULL,
    Periods VARCHAR(50) NULL
);

CREATE TABLE PatientExamFinding (
    PatientID BIGINT NOT NULL,
    SlNo INT NOT NULL,
    VisitID SMALLINT NOT NULL,
    FindCategory INT NULL,
    Findings INT NULL
);

CREATE TABLE PatientDiagnosis (
    PatientID BIGINT NOT NULL,
    SlNo INT NOT NULL,
    VisitID SMALLINT NOT NULL,
    DiagnosisID INT NULL,
    DiagnosisDate DATETIME NULL,
    Status VARCHAR(50) NULL
);

-- The measurements arrive as the text typed into the screen's boxes.
CREATE TABLE PatientGeneralExminations (
    PatientID BIGINT NOT NULL,
    ExamDate DATETIME NULL,
    ExamByDr INT NULL,
    Pulse VARCHAR(20) NULL,
    Temperature VARCHAR(20) NULL,
    Respiration VARCHAR(20) NULL,
    BPUp VARCHAR(20) NULL,
    BPDown VARCHAR(20) NULL,
    HeartRate VARCHAR(20) NULL,
    Height VARCHAR(20) NULL,
    Weight VARCHAR(20) NULL,
    HealthStatus INT NULL,
    Notes VARCHAR(500) NULL,
    HeadCircumference VARCHAR(20) NULL
);

CREATE TABLE PatientAppointment (
    AppointmentID BIGINT AUTO_INCREMENT PRIMARY KEY,
    PatientID BIGINT NOT NULL,
    ConsultingDoc INT NULL,
    AppDataTime DATETIME NOT NULL,
    AppointmentType INT NULL,
    AppointmentStatus INT NULL,
    AppConfirm TINYINT(1) NULL,
    AppTentative TINYINT(1) NULL
);

CREATE TABLE BillingMaster (
    BillID BIGINT AUTO_INCREMENT PRIMARY KEY,
    BillDate DATETIME NOT NULL,
    PatientID INT NOT NULL,
    Remarks VARCHAR(200) NULL,
    GrAmt DECIMAL(18,2) NULL,
    OtherCharges DECIMAL(18,2) NULL,
    NetAmt DECIMAL(18,2) NULL,
    CreatedBy INT NOT NULL,
    BillCategory INT NULL,
    AdvAmt DECIMAL(18,2) NULL,
    IsDischargedBill TINYINT(1) NULL,
    DischargeDate DATETIME NULL,
    CreatedDateTime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- Bill lines (items and services).
CREATE TABLE BillServiceDetails (
    BillID BIGINT NOT NULL,
    ItemID INT NOT NULL,
    Qty DOUBLE NULL,
    Unit INT NULL,
    Rate DOUBLE NULL,
    TotalAmt DOUBLE NULL,
    ItemDesc VARCHAR(100) NULL,
    ItemNo SMALLINT NULL
);

CREATE TABLE BillChargesDetails (
    BillID BIGINT NOT NULL,
    Charges INT NOT NULL,
    Rate DOUBLE NULL,
    TotalAmt DOUBLE NULL
);

-- Payments; an advance payment has no BillID.
CREATE TABLE BillPayDetails (
    BillPayID BIGINT AUTO_INCREMENT PRIMARY KEY,
    BillID BIGINT NULL,
    Cheque_CC_No VARCHAR(20) NULL,
    ChequeDate DATETIME NULL,
    Amount DECIMAL(18,2) NOT NULL,
    PayMode INT NOT NULL,
    BankID INT NULL,
    PatientID BIGINT NULL
);

CREATE TABLE PurchaseMaster (
    InvoiceID INT AUTO_INCREMENT PRIMARY KEY,
    VendorID INT NOT NULL,
    InvDate DATETIME NOT NULL,
    Remarks VARCHAR(200) NULL,
    GrossAmt DECIMAL(18,2) NULL,
    TaxDisc DECIMAL(18,2) NULL,
    NetAmt DECIMAL(18,2) NULL,
    CreatedBy INT NULL,
    InvoiceNo VARCHAR(50) NULL
);

CREATE TABLE PurchaseDetails (
    InvoiceID INT NOT NULL,
    ItemID INT NOT NULL,
    Qty DOUBLE NULL,
    Unit INT NULL,
    Rate DOUBLE NULL,
    Amount DOUBLE NULL,
    Description VARCHAR(200) NULL,
    SNo INT NULL
);

CREATE TABLE PurchaseTaxDiscDtl (
    InvoiceID INT NOT NULL,
    TaxDiscID INT NOT NULL,
    Rate DOUBLE NULL,
    Amount DOUBLE NULL
);

CREATE TABLE PurchaseOrder (
    POID INT AUTO_INCREMENT PRIMARY KEY,
    VendorID INT NOT NULL,
    PODate DATETIME NOT NULL,
    Remarks VARCHAR(200) NULL,
    GrossAmt DECIMAL(18,2) NULL,
    TaxDisc DECIMAL(18,2) NULL,
    NetAmt DECIMAL(18,2) NULL,
    CreatedBy INT NULL
);

CREATE TABLE PurchaseOrderDtl (
    POID INT NOT NULL,
    ItemID INT NOT NULL,
    Qty DOUBLE NULL,
    Unit INT NULL,
    Rate DOUBLE NULL,
    Amount DOUBLE NULL,
    Description VARCHAR(200) NULL,
    SNo INT NULL
);

-- ---------------------------------------------------------------------------------------------
-- Views for the report DataSets (003_ElbelixHMS *DataSrc); look-up ids are shown as names.
-- ---------------------------------------------------------------------------------------------

CREATE VIEW ViewBillRegister AS
SELECT p.PatientId, p.FirstName, IFNULL(p.LastName, '') AS LastName, p.SurName,
       b.BillID, b.BillDate, b.NetAmt
FROM BillingMaster b
INNER JOIN PatientRegistration p ON b.PatientID = p.PatientId;

CREATE VIEW ViewDrRegister AS
SELECT d.FirstName, d.LastName, d.SurName, d.Address, d.TelephoneNo, d.MobileNo, d.Gender,
       d.Age, d.LicenseNo, s.Name AS Specialization, d.ConsultationCharge, t.Name AS DrType
FROM DoctorMaster d
LEFT JOIN LookupsMaster s ON d.Specialization = s.ID
LEFT JOIN LookupsMaster t ON d.DrType = t.ID;

CREATE VIEW ViewEmpRegister AS
SELECT e.EmpNo, e.FirstName, e.LastName, e.SurName, e.Address,
       e.`Telephone No` AS TelephoneNo, e.`Mobile No` AS MobileNo, t.Name AS EmpType,
       e.Gender, e.Age
FROM EmpMaster e
LEFT JOIN LookupsMaster t ON e.EmpType = t.ID;

CREATE VIEW ViewItemsServices AS
SELECT i.ItemNo, i.Name, IFNULL(c.Name, '') AS Category, i.Rate, u.Name AS UOM, i.Remarks,
       i.IsInventoryItem, s.Name AS SubCategory, i.ROL
FROM ItemServiceMaster i
LEFT JOIN LookupsMaster c ON i.Category = c.ID
LEFT JOIN LookupsMaster u ON i.Unit = u.ID
LEFT JOIN LookupsMaster s ON i.SubCategory = s.ID;

-- Gender 0 is Male and 1 is Female, as in the Genders enum.
CREATE VIEW ViewPatientRegister AS
SELECT p.PatientId, p.FirstName, IFNULL(p.LastName, '') AS LastName, p.SurName,
       IF(p.Gender = 0, 'Male', 'Female') AS Gender, p.Address, p.Email, p.Remarks,
       p.PatientType, p.RegistrationDate, p.RefByDoc, p.DOB, p.Age, p.Occupation,
       IFNULL(m.Name, '') AS MaritalStatus, p.`Telephone No` AS TelephoneNo,
       p.`Mobile No` AS MobileNo, p.`Contact Person` AS ContactPerson
FROM PatientRegistration p
LEFT JOIN LookupsMaster m ON p.MaritalStatus = m.ID;

-- ---------------------------------------------------------------------------------------------
-- Stored procedures
-- ---------------------------------------------------------------------------------------------

DELIMITER //

-- Billing (BillingDataLayer) ------------------------------------------------------------------

-- Returns the new BillID. A discharge bill also closes the patient's open admission.
CREATE PROCEDURE Proc_Insert_Bill(
    p_BillDate DATETIME, p_PatientID INT, p_Remarks VARCHAR(200), p_GrAmt DECIMAL(18,2),
    p_OtherCharges DECIMAL(18,2), p_NetAmt DECIMAL(18,2), p_CreatedBy INT, p_BillCategory INT,
    p_AdvAmt DECIMAL(18,2), p_IsDischargedBill TINYINT(1), p_DischargeDate DATETIME)
BEGIN
    DECLARE v_BillID BIGINT;
    INSERT INTO BillingMaster (BillDate, PatientID, Remarks, GrAmt, OtherCharges, NetAmt,
                               CreatedBy, BillCategory, AdvAmt, IsDischargedBill, DischargeDate)
    VALUES (p_BillDate, p_PatientID, p_Remarks, p_GrAmt, p_OtherCharges, p_NetAmt,
            p_CreatedBy, p_BillCategory, p_AdvAmt, p_IsDischargedBill, p_DischargeDate);
    SET v_BillID = LAST_INSERT_ID();
    IF p_IsDischargedBill THEN
        UPDATE PatientAddmissionInfo
        SET IsDischarged = 1, DischargeDate = IFNULL(p_DischargeDate, p_BillDate),
            DischargeBill = v_BillID
        WHERE PatientID = p_PatientID AND IsDischarged = 0;
    END IF;
    SELECT v_BillID AS BillID;
END//

-- Called with the same values as Proc_Insert_Bill and then the bill's key. The bill keeps its
-- creator and creation time (the bill's lines are replaced by the procedures below).
CREATE PROCEDURE update_tbl_MyBill(
    p_BillDate DATETIME, p_PatientID INT, p_Remarks VARCHAR(200), p_GrAmt DECIMAL(18,2),
    p_OtherCharges DECIMAL(18,2), p_NetAmt DECIMAL(18,2), p_CreatedBy INT, p_BillCategory INT,
    p_AdvAmt DECIMAL(18,2), p_IsDischargedBill TINYINT(1), p_DischargeDate DATETIME, p_BillID BIGINT)
BEGIN
    UPDATE BillingMaster
    SET BillDate = p_BillDate, PatientID = p_PatientID, Remarks = p_Remarks, GrAmt = p_GrAmt,
        OtherCharges = p_OtherCharges, NetAmt = p_NetAmt, BillCategory = p_BillCategory,
        AdvAmt = p_AdvAmt, IsDischargedBill = p_IsDischargedBill, DischargeDate = p_DischargeDate
    WHERE BillID = p_BillID;
END//

CREATE PROCEDURE Proc_Delete_BillItemsDetails(p_BillID BIGINT)
BEGIN
    DELETE FROM BillServiceDetails WHERE BillID = p_BillID;
END//

CREATE PROCEDURE Proc_Insert_BillItemsDetails(
    p_BillID BIGINT, p_ItemID INT, p_Qty DOUBLE, p_Unit INT, p_Rate DOUBLE, p_TotalAmt DOUBLE,
    p_ItemDesc VARCHAR(100), p_Unused VARCHAR(100), p_ItemNo SMALLINT)
BEGIN
    INSERT INTO BillServiceDetails (BillID, ItemID, Qty, Unit, Rate, TotalAmt, ItemDesc, ItemNo)
    VALUES (p_BillID, p_ItemID, p_Qty, p_Unit, p_Rate, p_TotalAmt, p_ItemDesc, p_ItemNo);
END//

CREATE PROCEDURE Proc_Delete_BillChargesDetails(p_BillID BIGINT)
BEGIN
    DELETE FROM BillChargesDetails WHERE BillID = p_BillID;
END//

CREATE PROCEDURE Proc_Insert_BillChargesDetails(
    p_BillID BIGINT, p_Charges INT, p_Rate DOUBLE, p_TotalAmt DOUBLE)
BEGIN
    INSERT INTO BillChargesDetails (BillID, Charges, Rate, TotalAmt)
    VALUES (p_BillID, p_Charges, p_Rate, p_TotalAmt);
END//

-- Returns the new BillPayID. BillID is NULL for an advance payment.
CREATE PROCEDURE Proc_Insert_BillPaymentDetails(
    p_BillID BIGINT, p_PayMode INT, p_Cheque_CC_No VARCHAR(20), p_ChequeDate DATETIME,
    p_BankID INT, p_Amount DECIMAL(18,2), p_PatientID BIGINT)
BEGIN
    INSERT INTO BillPayDetails (BillID, PayMode, Cheque_CC_No, ChequeDate, BankID, Amount, PatientID)
    VALUES (p_BillID, p_PayMode, p_Cheque_CC_No, p_ChequeDate, p_BankID, p_Amount, p_PatientID);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS BillPayID;
END//

CREATE PROCEDURE Proc_GetPatientBill()
BEGIN
    SELECT b.BillID, b.BillDate, b.PatientID,
           CONCAT_WS(' ', p.FirstName, p.LastName, p.SurName) AS PatientName,
           c.Name AS BillCategory, b.Remarks, b.GrAmt, b.OtherCharges, b.NetAmt, b.AdvAmt,
           IFNULL(u.UserName, '') AS UserName, b.CreatedDateTime
    FROM BillingMaster b
    INNER JOIN PatientRegistration p ON b.PatientID = p.PatientId
    LEFT JOIN SecurityMaster u ON b.CreatedBy = u.UserId
    LEFT JOIN LookupsMaster c ON b.BillCategory = c.ID
    ORDER BY b.BillID;
END//

CREATE PROCEDURE Proc_GetPatientBillByID(p_BillID BIGINT)
BEGIN
    SELECT BillID, BillDate, PatientID, BillCategory, Remarks, GrAmt, OtherCharges, NetAmt,
           IsDischargedBill, DischargeDate
    FROM BillingMaster WHERE BillID = p_BillID;
END//

CREATE PROCEDURE Proc_GetPatientBillByIDPayDetails(p_BillID BIGINT)
BEGIN
    SELECT PayMode, Amount, BankID, ChequeDate, Cheque_CC_No
    FROM BillPayDetails WHERE BillID = p_BillID ORDER BY BillPayID;
END//

CREATE PROCEDURE Proc_GetPatientBillByIDItemDetails(p_BillID BIGINT)
BEGIN
    SELECT i.Name AS ItemSrv, d.ItemID, d.Qty, d.Rate, IFNULL(d.Unit, 0) AS Unit,
           IFNULL(u.Name, '') AS UnitName, d.TotalAmt, IFNULL(d.ItemDesc, '') AS ItemDesc
    FROM BillServiceDetails d
    INNER JOIN ItemServiceMaster i ON d.ItemID = i.ItemID
    LEFT JOIN LookupsMaster u ON d.Unit = u.ID
    WHERE d.BillID = p_BillID
    ORDER BY d.ItemNo;
END//

CREATE PROCEDURE Proc_GetPatientBillByIDChargesDetails(p_BillID BIGINT)
BEGIN
    SELECT d.Charges, l.Name, d.Rate, d.TotalAmt
    FROM BillChargesDetails d
    INNER JOIN LookupsMaster l ON d.Charges = l.ID
    WHERE d.BillID = p_BillID;
END//

-- The patient's advance payments (those without a bill) less the advance already used by bills.
CREATE PROCEDURE Proc_GetPatientAdvAmt(p_PatientID BIGINT)
BEGIN
    SELECT IFNULL((SELECT SUM(Amount) FROM BillPayDetails
                   WHERE PatientID = p_PatientID AND BillID IS NULL), 0)
         - IFNULL((SELECT SUM(AdvAmt) FROM BillingMaster WHERE PatientID = p_PatientID), 0)
           AS AdvAmt;
END//

-- Dashboard charts (CommonDataLayer): one row per month of the year --------------------------

CREATE PROCEDURE Proc_GetSalesChartData(p_Year INT)
BEGIN
    SELECT MONTH(BillDate) AS SMonth, IFNULL(SUM(NetAmt), 0) AS SaleAmt
    FROM BillingMaster WHERE YEAR(BillDate) = p_Year
    GROUP BY MONTH(BillDate) ORDER BY SMonth;
END//

CREATE PROCEDURE Proc_GetCollectionChartData(p_Year INT)
BEGIN
    SELECT MONTH(IFNULL(b.BillDate, pd.ChequeDate)) AS SMonth, SUM(pd.Amount) AS Amount
    FROM BillPayDetails pd
    LEFT JOIN BillingMaster b ON pd.BillID = b.BillID
    WHERE YEAR(IFNULL(b.BillDate, pd.ChequeDate)) = p_Year
    GROUP BY MONTH(IFNULL(b.BillDate, pd.ChequeDate)) ORDER BY SMonth;
END//

CREATE PROCEDURE Proc_GetPatientInflowChartData(p_Year INT)
BEGIN
    SELECT MONTH(RegistrationDate) AS SMonth, COUNT(*) AS PatientCount
    FROM PatientRegistration WHERE YEAR(RegistrationDate) = p_Year
    GROUP BY MONTH(RegistrationDate) ORDER BY SMonth;
END//

-- Appointments (AppointmentDataLayer) ----------------------------------------------------------

-- Appointments of the doctor from the start date to the end date, both days included.
CREATE PROCEDURE Proc_GetPatientAppointmentList(p_DrID INT, p_StartDate DATETIME, p_EndDate DATETIME)
BEGIN
    SELECT a.AppDataTime, a.PatientID AS PatientId,
           CONCAT_WS(' ', p.FirstName, p.LastName, p.SurName) AS PatientName,
           IFNULL(t.Name, '') AS AppointmentType, a.AppConfirm
    FROM PatientAppointment a
    INNER JOIN PatientRegistration p ON a.PatientID = p.PatientId
    LEFT JOIN LookupsMaster t ON a.AppointmentType = t.ID
    WHERE a.ConsultingDoc = p_DrID
      AND DATE(a.AppDataTime) BETWEEN DATE(p_StartDate) AND DATE(p_EndDate)
    ORDER BY a.AppDataTime;
END//

-- The second value is always NULL and is not stored.
CREATE PROCEDURE Proc_Insert_PatientAppointment(
    p_PatientID BIGINT, p_Unused INT, p_ConsultingDoc INT, p_AppDataTime DATETIME,
    p_AppointmentType INT, p_AppointmentStatus INT, p_AppConfirm TINYINT(1), p_AppTentative TINYINT(1))
BEGIN
    INSERT INTO PatientAppointment (PatientID, ConsultingDoc, AppDataTime, AppointmentType,
                                    AppointmentStatus, AppConfirm, AppTentative)
    VALUES (p_PatientID, p_ConsultingDoc, p_AppDataTime, p_AppointmentType,
            p_AppointmentStatus, p_AppConfirm, p_AppTentative);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS AppointmentID;
END//

-- Purchase (PurchaseDataLayer) -----------------------------------------------------------------

CREATE PROCEDURE Proc_InsertPurchaseMaster(
    p_VendorID INT, p_InvDate DATETIME, p_Remarks VARCHAR(200), p_GrossAmt DECIMAL(18,2),
    p_TaxDisc DECIMAL(18,2), p_NetAmt DECIMAL(18,2), p_CreatedBy INT, p_InvoiceNo VARCHAR(50))
BEGIN
    INSERT INTO PurchaseMaster (VendorID, InvDate, Remarks, GrossAmt, TaxDisc, NetAmt, CreatedBy, InvoiceNo)
    VALUES (p_VendorID, p_InvDate, p_Remarks, p_GrossAmt, p_TaxDisc, p_NetAmt, p_CreatedBy, p_InvoiceNo);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS InvoiceID;
END//

CREATE PROCEDURE Proc_InsertPurchaseOrder(
    p_VendorID INT, p_PODate DATETIME, p_Remarks VARCHAR(200), p_GrossAmt DECIMAL(18,2),
    p_TaxDisc DECIMAL(18,2), p_NetAmt DECIMAL(18,2), p_CreatedBy INT)
BEGIN
    INSERT INTO PurchaseOrder (VendorID, PODate, Remarks, GrossAmt, TaxDisc, NetAmt, CreatedBy)
    VALUES (p_VendorID, p_PODate, p_Remarks, p_GrossAmt, p_TaxDisc, p_NetAmt, p_CreatedBy);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS POID;
END//

CREATE PROCEDURE Proc_UpdatePurchaseMaster(
    p_VendorID INT, p_InvDate DATETIME, p_Remarks VARCHAR(200), p_GrossAmt DECIMAL(18,2),
    p_TaxDisc DECIMAL(18,2), p_NetAmt DECIMAL(18,2), p_CreatedBy INT, p_InvoiceID INT)
BEGIN
    UPDATE PurchaseMaster
    SET VendorID = p_VendorID, InvDate = p_InvDate, Remarks = p_Remarks, GrossAmt = p_GrossAmt,
        TaxDisc = p_TaxDisc, NetAmt = p_NetAmt
    WHERE InvoiceID = p_InvoiceID;
END//

CREATE PROCEDURE Proc_UpdatePurchaseOrder(
    p_VendorID INT, p_PODate DATETIME, p_Remarks VARCHAR(200), p_GrossAmt DECIMAL(18,2),
    p_TaxDisc DECIMAL(18,2), p_NetAmt DECIMAL(18,2), p_CreatedBy INT, p_POID INT)
BEGIN
    UPDATE PurchaseOrder
    SET VendorID = p_VendorID, PODate = p_PODate, Remarks = p_Remarks, GrossAmt = p_GrossAmt,
        TaxDisc = p_TaxDisc, NetAmt = p_NetAmt
    WHERE POID = p_POID;
END//

CREATE PROCEDURE Proc_Delete_PurchaseDetails(p_InvoiceID INT)
BEGIN
    DELETE FROM PurchaseDetails WHERE InvoiceID = p_InvoiceID;
END//

CREATE PROCEDURE Proc_Delete_PurchaseOrderDtl(p_POID INT)
BEGIN
    DELETE FROM PurchaseOrderDtl WHERE POID = p_POID;
END//

CREATE PROCEDURE Proc_InsertPurchaseOrderDtl(
    p_POID INT, p_ItemID INT, p_Qty DOUBLE, p_Unit INT, p_Rate DOUBLE, p_Amount DOUBLE,
    p_Description VARCHAR(200), p_SNo INT)
BEGIN
    INSERT INTO PurchaseOrderDtl (POID, ItemID, Qty, Unit, Rate, Amount, Description, SNo)
    VALUES (p_POID, p_ItemID, p_Qty, p_Unit, p_Rate, p_Amount, p_Description, p_SNo);
END//

-- Values 8 ("") and 9 (0) are always the same and are not stored.
CREATE PROCEDURE Proc_InsertPurchaseDetails(
    p_InvoiceID INT, p_ItemID INT, p_Qty DOUBLE, p_Unit INT, p_Rate DOUBLE, p_Amount DOUBLE,
    p_Description VARCHAR(200), p_Unused1 VARCHAR(100), p_Unused2 DOUBLE, p_SNo INT)
BEGIN
    INSERT INTO PurchaseDetails (InvoiceID, ItemID, Qty, Unit, Rate, Amount, Description, SNo)
    VALUES (p_InvoiceID, p_ItemID, p_Qty, p_Unit, p_Rate, p_Amount, p_Description, p_SNo);
END//

CREATE PROCEDURE Proc_Delete_PurchaseTaxDiscDtl(p_InvoiceID INT)
BEGIN
    DELETE FROM PurchaseTaxDiscDtl WHERE InvoiceID = p_InvoiceID;
END//

CREATE PROCEDURE Proc_InsertPurchaseTaxDiscDtl(
    p_InvoiceID INT, p_TaxDiscID INT, p_Rate DOUBLE, p_Amount DOUBLE)
BEGIN
    INSERT INTO PurchaseTaxDiscDtl (InvoiceID, TaxDiscID, Rate, Amount)
    VALUES (p_InvoiceID, p_TaxDiscID, p_Rate, p_Amount);
END//

CREATE PROCEDURE Proc_GetPurchaseMaster()
BEGIN
    SELECT m.InvoiceID, IFNULL(m.InvoiceNo, '') AS InvoiceNo, m.VendorID, s.Name, m.InvDate,
           m.Remarks, m.GrossAmt, IFNULL(m.TaxDisc, 0) AS TaxDisc, IFNULL(m.NetAmt, 0) AS NetAmt
    FROM PurchaseMaster m
    INNER JOIN SupplierMaster s ON m.VendorID = s.SupplierID
    ORDER BY m.InvoiceID;
END//

CREATE PROCEDURE Proc_GetPurchaseOrder()
BEGIN
    SELECT o.POID, o.VendorID, s.Name, o.PODate, o.Remarks, o.GrossAmt,
           IFNULL(o.TaxDisc, 0) AS TaxDisc, IFNULL(o.NetAmt, 0) AS NetAmt
    FROM PurchaseOrder o
    INNER JOIN SupplierMaster s ON o.VendorID = s.SupplierID
    ORDER BY o.POID;
END//

-- Patients (PatientDataLayer) ------------------------------------------------------------------

CREATE PROCEDURE Proc_GetPatientbyID(p_PatientID BIGINT)
BEGIN
    SELECT * FROM PatientRegistration WHERE PatientId = p_PatientID;
END//

-- Admissions not yet discharged.
CREATE PROCEDURE Proc_GetAdmittedPatientList()
BEGIN
    SELECT a.PatientAdmissionID, p.PatientId, p.FirstName, p.LastName, p.SurName, p.Gender,
           p.Address, p.`Telephone No`, p.`Mobile No`, p.`Contact Person`, p.Age,
           a.AdminssionDate, IFNULL(a.Diseases, '') AS Diseases, IFNULL(r.RoomNo, '') AS RoomNo,
           IFNULL(a.RoomID, 0) AS RoomID
    FROM PatientAddmissionInfo a
    INNER JOIN PatientRegistration p ON a.PatientID = p.PatientId
    LEFT JOIN RoomMaster r ON a.RoomID = r.RoomID
    WHERE a.IsDischarged = 0
    ORDER BY a.PatientAdmissionID;
END//

-- Returns the new PatientId.
CREATE PROCEDURE Proc_Insert_PatientRegistration(
    p_FirstName VARCHAR(100), p_LastName VARCHAR(100), p_SurName VARCHAR(50), p_Gender TINYINT(1),
    p_Address VARCHAR(200), p_TelephoneNo VARCHAR(50), p_MobileNo VARCHAR(50),
    p_ContactPerson VARCHAR(100), p_Email VARCHAR(50), p_Remarks VARCHAR(200), p_PatientType INT,
    p_RegistrationDate DATETIME, p_RefByDoc VARCHAR(50), p_DOB DATETIME, p_Age DECIMAL(5,2),
    p_Occupation VARCHAR(50), p_AssignedDr INT, p_MaritalStatus INT, p_CreatedBy INT,
    p_Language INT, p_Religion INT, p_BloodGroup INT, p_Diet INT, p_SiblingBrother INT,
    p_SiblingSister INT, p_ChildBoys INT, p_ChildGirl INT, p_Image VARCHAR(260))
BEGIN
    INSERT INTO PatientRegistration (FirstName, LastName, SurName, Gender, Address, `Telephone No`,
        `Mobile No`, `Contact Person`, Email, Remarks, PatientType, RegistrationDate, RefByDoc, DOB,
        Age, Occupation, AssignedDr, MaritalStatus, CreatedBy, Language, Religion, BloodGroup, Diet,
        SiblingBrother, SiblingSister, ChildBoys, ChildGirl, Image)
    VALUES (p_FirstName, p_LastName, p_SurName, p_Gender, p_Address, p_TelephoneNo,
        p_MobileNo, p_ContactPerson, p_Email, p_Remarks, p_PatientType, p_RegistrationDate, p_RefByDoc, p_DOB,
        p_Age, p_Occupation, p_AssignedDr, p_MaritalStatus, p_CreatedBy, p_Language, p_Religion, p_BloodGroup, p_Diet,
        p_SiblingBrother, p_SiblingSister, p_ChildBoys, p_ChildGirl, p_Image);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS PatientId;
END//

CREATE PROCEDURE Proc_Delete_PatientGuardians(p_PatientID BIGINT)
BEGIN
    DELETE FROM PatientGuardians WHERE PatientID = p_PatientID;
END//

CREATE PROCEDURE Proc_Insert_PatientGuardians(
    p_PatientID BIGINT, p_GuardianName VARCHAR(100), p_RelationshipID INT, p_ContactNo VARCHAR(50),
    p_HealthStatus INT, p_Age DECIMAL(5,2), p_Complaints VARCHAR(200), p_Notes VARCHAR(500))
BEGIN
    INSERT INTO PatientGuardians (PatientID, GuardianName, RelationshipID, ContactNo, HealthStatus,
                                  Age, Complaints, Notes)
    VALUES (p_PatientID, p_GuardianName, p_RelationshipID, p_ContactNo, p_HealthStatus,
            p_Age, p_Complaints, p_Notes);
END//

CREATE PROCEDURE Proc_Insert_PatientAddmissionInfo(
    p_PatientID BIGINT, p_AdminssionDate DATETIME, p_WardID INT, p_DeptID INT, p_RoomID INT,
    p_Diseases VARCHAR(200), p_Remarks VARCHAR(200))
BEGIN
    INSERT INTO PatientAddmissionInfo (PatientID, AdminssionDate, WardID, DeptID, RoomID,
                                       Diseases, Remarks, IsDischarged)
    VALUES (p_PatientID, p_AdminssionDate, p_WardID, p_DeptID, p_RoomID,
            p_Diseases, p_Remarks, 0);
END//

CREATE PROCEDURE Proc_InsertPatientPayDetails(p_PatientID BIGINT, p_BillPayID BIGINT, p_ReceivedID INT)
BEGIN
    INSERT INTO PatientPayDetails (PatientID, BillPayID, ReceivedID)
    VALUES (p_PatientID, p_BillPayID, p_ReceivedID);
END//

CREATE PROCEDURE Proc_Insert_PatientVisits(
    p_PatientID BIGINT, p_VisitID SMALLINT, p_VisitDataTime DATETIME, p_ConsultingDoc INT,
    p_ConsultationRoom INT, p_VisitStatus INT, p_CompalinedDiseases INT, p_FollowUpID INT,
    p_VisitNote VARCHAR(500))
BEGIN
    INSERT INTO PatientVisits (PatientID, VisitID, VisitDataTime, ConsultingDoc, ConsultationRoom,
                               VisitStatus, CompalinedDiseases, FollowUpID, VisitNote)
    VALUES (p_PatientID, p_VisitID, p_VisitDataTime, p_ConsultingDoc, p_ConsultationRoom,
            p_VisitStatus, p_CompalinedDiseases, p_FollowUpID, p_VisitNote);
END//

CREATE PROCEDURE Proc_Insert_PatientProblems(
    p_PatientID BIGINT, p_SlNo INT, p_VisitID SMALLINT, p_ReportedDateTime DATETIME,
    p_ReportedDr INT, p_Problem INT, p_Period INT, p_ProblemPeriod INT, p_ProblemTiming INT,
    p_ProblemDuration INT, p_ProblemLocation INT, p_Severity INT, p_Comments VARCHAR(500))
BEGIN
    INSERT INTO PatientProblems (PatientID, SlNo, VisitID, ReportedDateTime, ReportedDr, Problem,
        Period, ProblemPeriod, ProblemTiming, ProblemDuration, ProblemLocation, Severity, Comments)
    VALUES (p_PatientID, p_SlNo, p_VisitID, p_ReportedDateTime, p_ReportedDr, p_Problem,
        p_Period, p_ProblemPeriod, p_ProblemTiming, p_ProblemDuration, p_ProblemLocation, p_Severity, p_Comments);
END//

CREATE PROCEDURE Proc_Insert_PatientPrescription(
    p_PatientID BIGINT, p_SlNo INT, p_VisitID SMALLINT, p_MedicineItemID INT, p_Dosage DOUBLE,
    p_Frequency INT, p_Duaration DOUBLE, p_Periods VARCHAR(50))
BEGIN
    INSERT INTO PatientPrescription (PatientID, SlNo, VisitID, MedicineItemID, Dosage, Frequency,
                                     Duaration, Periods)
    VALUES (p_PatientID, p_SlNo, p_VisitID, p_MedicineItemID, p_Dosage, p_Frequency,
            p_Duaration, p_Periods);
END//

CREATE PROCEDURE Proc_Insert_PatientExamFinding(
    p_PatientID BIGINT, p_SlNo INT, p_VisitID SMALLINT, p_FindCategory INT, p_Findings INT)
BEGIN
    INSERT INTO PatientExamFinding (PatientID, SlNo, VisitID, FindCategory, Findings)
    VALUES (p_PatientID, p_SlNo, p_VisitID, p_FindCategory, p_Findings);
END//

CREATE PROCEDURE Proc_Insert_PatienDiagnosis(
    p_PatientID BIGINT, p_SlNo INT, p_VisitID SMALLINT, p_DiagnosisID INT,
    p_DiagnosisDate DATETIME, p_Status VARCHAR(50))
BEGIN
    INSERT INTO PatientDiagnosis (PatientID, SlNo, VisitID, DiagnosisID, DiagnosisDate, Status)
    VALUES (p_PatientID, p_SlNo, p_VisitID, p_DiagnosisID, p_DiagnosisDate, p_Status);
END//

-- The patient's latest visit (the patient's row alone when there is no visit yet).
CREATE PROCEDURE Proc_GetPatienLastVisitInfo(p_PatientID BIGINT)
BEGIN
    SELECT p.Age, pr.Problem, CONCAT_WS(' ', d.SurName, d.FirstName, d.LastName) AS Doc,
           v.VisitDataTime, v.VisitID
    FROM PatientRegistration p
    LEFT JOIN PatientVisits v ON v.PatientID = p.PatientId
    LEFT JOIN Problems pr ON v.CompalinedDiseases = pr.ProblemID
    LEFT JOIN DoctorMaster d ON v.ConsultingDoc = d.DrID
    WHERE p.PatientId = p_PatientID
    ORDER BY v.VisitID DESC
    LIMIT 1;
END//

-- The patient's visits, or the one visit given (the visit list passes only the patient).
CREATE PROCEDURE Proc_GetPatienVisitInfo(p_PatientID BIGINT, p_VisitID SMALLINT)
BEGIN
    SELECT v.PatientID, v.VisitID, v.VisitDataTime, v.VisitNote, IFNULL(v.ConsultingDoc, 0) AS ConsultingDoc,
           IFNULL(v.CompalinedDiseases, 0) AS CompalinedDiseases, pr.Problem,
           CONCAT_WS(' ', d.SurName, d.FirstName, d.LastName) AS Doc, s.Name AS VisitStatus
    FROM PatientVisits v
    LEFT JOIN Problems pr ON v.CompalinedDiseases = pr.ProblemID
    LEFT JOIN DoctorMaster d ON v.ConsultingDoc = d.DrID
    LEFT JOIN LookupsMaster s ON v.VisitStatus = s.ID
    WHERE v.PatientID = p_PatientID AND (p_VisitID IS NULL OR v.VisitID = p_VisitID)
    ORDER BY v.VisitID;
END//

CREATE PROCEDURE Proc_GetPatientVisit(p_PatientID BIGINT, p_VisitID SMALLINT)
BEGIN
    SELECT VisitDataTime, IFNULL(CompalinedDiseases, 0) AS CompalinedDiseases,
           IFNULL(ConsultingDoc, 0) AS ConsultingDoc, VisitNote
    FROM PatientVisits WHERE PatientID = p_PatientID AND VisitID = p_VisitID;
END//

CREATE PROCEDURE Proc_GetPatientVisitProblems(p_PatientID BIGINT, p_VisitID SMALLINT)
BEGIN
    SELECT IFNULL(pr.Problem, '') AS Problem, pp.ReportedDateTime, pp.Period,
           sv.Name AS Severity, pd.Name AS ProblemPeriod, tm.Name AS ProblemTiming,
           du.Name AS ProblemDuration, lc.Name AS ProblemLocation
    FROM PatientProblems pp
    LEFT JOIN Problems pr ON pp.Problem = pr.ProblemID
    LEFT JOIN LookupsMaster sv ON pp.Severity = sv.ID
    LEFT JOIN LookupsMaster pd ON pp.ProblemPeriod = pd.ID
    LEFT JOIN LookupsMaster tm ON pp.ProblemTiming = tm.ID
    LEFT JOIN LookupsMaster du ON pp.ProblemDuration = du.ID
    LEFT JOIN LookupsMaster lc ON pp.ProblemLocation = lc.ID
    WHERE pp.PatientID = p_PatientID AND pp.VisitID = p_VisitID
    ORDER BY pp.SlNo;
END//

CREATE PROCEDURE Proc_GetPatientVisitPrescription(p_PatientID BIGINT, p_VisitID SMALLINT)
BEGIN
    SELECT IFNULL(i.Name, '') AS Name, f.Name AS Frequency, pp.Dosage, pp.Duaration, pp.Periods
    FROM PatientPrescription pp
    LEFT JOIN ItemServiceMaster i ON pp.MedicineItemID = i.ItemID
    LEFT JOIN LookupsMaster f ON pp.Frequency = f.ID
    WHERE pp.PatientID = p_PatientID AND pp.VisitID = p_VisitID
    ORDER BY pp.SlNo;
END//

CREATE PROCEDURE Proc_GetPatientVisitExamFinding(p_PatientID BIGINT, p_VisitID SMALLINT)
BEGIN
    SELECT IFNULL(c.Name, '') AS FindCategory, IFNULL(f.Finding, '') AS Findings
    FROM PatientExamFinding pf
    LEFT JOIN LookupsMaster c ON pf.FindCategory = c.ID
    LEFT JOIN Findings f ON pf.Findings = f.FindingID
    WHERE pf.PatientID = p_PatientID AND pf.VisitID = p_VisitID
    ORDER BY pf.SlNo;
END//

CREATE PROCEDURE Proc_GetPatientVisitDiagnosis(p_PatientID BIGINT, p_VisitID SMALLINT)
BEGIN
    SELECT IFNULL(d.Diagnosis, '') AS Diagnosis, pd.DiagnosisDate, pd.Status
    FROM PatientDiagnosis pd
    LEFT JOIN Diagnosis d ON pd.DiagnosisID = d.DiagnosisID
    WHERE pd.PatientID = p_PatientID AND pd.VisitID = p_VisitID
    ORDER BY pd.SlNo;
END//

-- The patient's latest admission. Its RoomNo column carries the room's id (the caller stores it
-- as RoomID).
CREATE PROCEDURE Proc_GetIPDPatientByID(p_PatientID BIGINT)
BEGIN
    SELECT PatientAdmissionID, PatientID, AdminssionDate, WardID, DeptID, RoomID AS RoomNo,
           Diseases, Remarks, IsDischarged, DischargeDate, DischargeBill
    FROM PatientAddmissionInfo
    WHERE PatientID = p_PatientID
    ORDER BY PatientAdmissionID DESC
    LIMIT 1;
END//

-- The payment history: the payments SavePaymentDetails linked to the patient.
CREATE PROCEDURE Proc_GetPatientPayDetails(p_PatientID BIGINT)
BEGIN
    SELECT b.BillPayID, b.Amount, k.BankName, b.Cheque_CC_No, b.ChequeDate, m.Name AS Paymode
    FROM PatientPayDetails pp
    INNER JOIN BillPayDetails b ON pp.BillPayID = b.BillPayID
    LEFT JOIN BankMaster k ON b.BankID = k.BankID
    LEFT JOIN LookupsMaster m ON b.PayMode = m.ID
    WHERE pp.PatientID = p_PatientID
    ORDER BY b.BillPayID;
END//

CREATE PROCEDURE Proc_InsertPatientGeneralExminations(
    p_PatientID BIGINT, p_ExamDate DATETIME, p_ExamByDr INT, p_Pulse VARCHAR(20),
    p_Temperature VARCHAR(20), p_Respiration VARCHAR(20), p_BPUp VARCHAR(20), p_BPDown VARCHAR(20),
    p_HeartRate VARCHAR(20), p_Height VARCHAR(20), p_Weight VARCHAR(20), p_HealthStatus INT,
    p_Notes VARCHAR(500), p_HeadCircumference VARCHAR(20))
BEGIN
    INSERT INTO PatientGeneralExminations (PatientID, ExamDate, ExamByDr, Pulse, Temperature,
        Respiration, BPUp, BPDown, HeartRate, Height, Weight, HealthStatus, Notes, HeadCircumference)
    VALUES (p_PatientID, p_ExamDate, p_ExamByDr, p_Pulse, p_Temperature,
        p_Respiration, p_BPUp, p_BPDown, p_HeartRate, p_Height, p_Weight, p_HealthStatus, p_Notes,
        p_HeadCircumference);
END//

-- Patients with an admission not yet discharged.
CREATE PROCEDURE Proc_GetIPDPatientList()
BEGIN
    SELECT p.FirstName, p.LastName, p.SurName, p.PatientId
    FROM PatientRegistration p
    WHERE p.PatientId IN (SELECT PatientID FROM PatientAddmissionInfo WHERE IsDischarged = 0)
    ORDER BY p.FirstName;
END//

-- Masters (MasterDataLayer) --------------------------------------------------------------------

CREATE PROCEDURE Proc_GetInventoryItemMaster()
BEGIN
    SELECT i.ItemID, i.ItemNo, i.Name, i.Rate, c.Name AS Category, i.Unit, u.Name AS UnitName,
           i.Remarks, s.Name AS SubCategory, i.IsInventoryItem
    FROM ItemServiceMaster i
    LEFT JOIN LookupsMaster c ON i.Category = c.ID
    LEFT JOIN LookupsMaster u ON i.Unit = u.ID
    LEFT JOIN LookupsMaster s ON i.SubCategory = s.ID
    WHERE i.IsInventoryItem = 1
    ORDER BY i.Name;
END//

CREATE PROCEDURE Proc_GetItemMaster()
BEGIN
    SELECT i.ItemID, i.ItemNo, i.Name, i.Rate, c.Name AS Category, i.Unit, u.Name AS UnitName,
           i.Remarks, s.Name AS SubCategory, i.IsInventoryItem
    FROM ItemServiceMaster i
    LEFT JOIN LookupsMaster c ON i.Category = c.ID
    LEFT JOIN LookupsMaster u ON i.Unit = u.ID
    LEFT JOIN LookupsMaster s ON i.SubCategory = s.ID
    ORDER BY i.Name;
END//

-- Updates the one company row.
CREATE PROCEDURE Proc_Update_CompanyMaster(
    p_Name VARCHAR(100), p_Address VARCHAR(200), p_TelNo VARCHAR(50), p_Description VARCHAR(200),
    p_VATNo VARCHAR(50), p_CSTNo VARCHAR(50), p_InvoiceTerm VARCHAR(1000), p_ItemNoAuto TINYINT(1),
    p_SalesBillPrefix VARCHAR(20), p_SalesCurrentNo INT, p_SalesSufix VARCHAR(20))
BEGIN
    UPDATE CompanyMaster
    SET `Company Name` = p_Name, Address = p_Address, TelNo = p_TelNo, Description = p_Description,
        VATNo = p_VATNo, CSTNo = p_CSTNo, InvoiceTerm = p_InvoiceTerm, ItemNoAuto = p_ItemNoAuto,
        SalesBillPrefix = p_SalesBillPrefix, SalesCurrentNo = p_SalesCurrentNo,
        SalesSufix = p_SalesSufix;
END//

-- Returns the new ItemID.
CREATE PROCEDURE Proc_Insert_ItemServiceMaster(
    p_ItemNo VARCHAR(20), p_Name VARCHAR(100), p_Category INT, p_Rate DOUBLE, p_Unit INT,
    p_Remarks VARCHAR(200), p_IsInventoryItem TINYINT(1), p_SubCategory INT, p_ROL DECIMAL(18,2))
BEGIN
    INSERT INTO ItemServiceMaster (ItemNo, Name, Category, Rate, Unit, Remarks, IsInventoryItem,
                                   SubCategory, ROL)
    VALUES (p_ItemNo, p_Name, p_Category, p_Rate, p_Unit, p_Remarks, p_IsInventoryItem,
            p_SubCategory, p_ROL);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS ItemID;
END//

CREATE PROCEDURE Proc_Insert_MedicineItemsDtl(
    p_ItemID INT, p_Strenght VARCHAR(50), p_MedicineType INT, p_GenericDrug INT, p_Mfg INT,
    p_Composition VARCHAR(500), p_ShelfNo VARCHAR(20), p_RackNo VARCHAR(20), p_BoxNo VARCHAR(20))
BEGIN
    INSERT INTO MedicineItemsDtl (ItemID, Strenght, MedicineType, GenericDrug, Mfg, Composition,
                                  ShelfNo, RackNo, BoxNo)
    VALUES (p_ItemID, p_Strenght, p_MedicineType, p_GenericDrug, p_Mfg, p_Composition,
            IFNULL(p_ShelfNo, ''), IFNULL(p_RackNo, ''), IFNULL(p_BoxNo, ''));
END//

CREATE PROCEDURE Proc_Insert_LookupsMaster(
    p_Name VARCHAR(100), p_Type INT, p_Rate DOUBLE, p_Remarks VARCHAR(200))
BEGIN
    INSERT INTO LookupsMaster (Name, Type, Rate, Remarks) VALUES (p_Name, p_Type, p_Rate, p_Remarks);
END//

CREATE PROCEDURE Proc_Update_LookupsMaster(
    p_Name VARCHAR(100), p_Type INT, p_Rate DOUBLE, p_Remarks VARCHAR(200), p_ID INT)
BEGIN
    UPDATE LookupsMaster SET Name = p_Name, Type = p_Type, Rate = p_Rate, Remarks = p_Remarks
    WHERE ID = p_ID;
END//

CREATE PROCEDURE Proc_Insert_SupplierMaster(
    p_Name VARCHAR(100), p_Address VARCHAR(200), p_Address1 VARCHAR(200), p_TelephoneNo VARCHAR(50),
    p_MobileNo VARCHAR(30), p_ContactPerson VARCHAR(50), p_Email VARCHAR(30), p_CreditLimit DOUBLE,
    p_CreditPeriod SMALLINT)
BEGIN
    INSERT INTO SupplierMaster (Name, Address, Address1, `Telephone No`, `Mobile No`,
                                `Contact Person`, Email, CreditLimit, CreditPeriod)
    VALUES (p_Name, p_Address, p_Address1, p_TelephoneNo, p_MobileNo,
            p_ContactPerson, p_Email, p_CreditLimit, p_CreditPeriod);
END//

-- Look-up values of every type; LookupType is the type's id.
CREATE PROCEDURE Proc_GetLookupList()
BEGIN
    SELECT ID, Name, Type AS LookupType, Rate, Remarks FROM LookupsMaster ORDER BY Type, Name;
END//

CREATE PROCEDURE Proc_Insert_Banks(
    p_BankName VARCHAR(100), p_BranchName VARCHAR(100), p_Address VARCHAR(200), p_TelNo VARCHAR(50))
BEGIN
    INSERT INTO BankMaster (BankName, BranchName, Address, TelNo)
    VALUES (p_BankName, IFNULL(p_BranchName, ''), IFNULL(p_Address, ''), IFNULL(p_TelNo, ''));
END//

CREATE PROCEDURE Proc_Insert_DepartmentMaster(
    p_DeptName VARCHAR(100), p_Charges DECIMAL(18,2), p_Incharge INT, p_Remarks VARCHAR(200))
BEGIN
    INSERT INTO DepartmentMaster (DeptName, Charges, Incharge, Remarks)
    VALUES (p_DeptName, p_Charges, IFNULL(p_Incharge, 0), IFNULL(p_Remarks, ''));
END//

CREATE PROCEDURE Proc_Update_DepartmentMaster(
    p_DeptName VARCHAR(100), p_Charges DECIMAL(18,2), p_Incharge INT, p_Remarks VARCHAR(200), p_DeptID INT)
BEGIN
    UPDATE DepartmentMaster
    SET DeptName = p_DeptName, Charges = p_Charges, Incharge = IFNULL(p_Incharge, 0),
        Remarks = IFNULL(p_Remarks, '')
    WHERE DeptID = p_DeptID;
END//

CREATE PROCEDURE Proc_Insert_DiseasesMaster(p_Diseases VARCHAR(100))
BEGIN
    INSERT INTO DiseasesMaster (Diseases) VALUES (p_Diseases);
END//

CREATE PROCEDURE Proc_Update_DiseasesMaster(p_Diseases VARCHAR(100), p_DID INT)
BEGIN
    UPDATE DiseasesMaster SET Diseases = p_Diseases WHERE DID = p_DID;
END//

CREATE PROCEDURE Proc_Insert_DoctorMaster(
    p_FirstName VARCHAR(100), p_LastName VARCHAR(100), p_SurName VARCHAR(50), p_Address VARCHAR(200),
    p_TelephoneNo VARCHAR(50), p_MobileNo VARCHAR(30), p_Gender INT, p_Age DECIMAL(5,2),
    p_LicenseNo VARCHAR(50), p_Specialization INT, p_DrType INT, p_ConsultationCharge DOUBLE)
BEGIN
    INSERT INTO DoctorMaster (FirstName, LastName, SurName, Address, TelephoneNo, MobileNo, Gender,
                              Age, LicenseNo, Specialization, DrType, ConsultationCharge)
    VALUES (p_FirstName, p_LastName, p_SurName, p_Address, p_TelephoneNo, p_MobileNo, p_Gender <> 0,
            p_Age, p_LicenseNo, p_Specialization, p_DrType, p_ConsultationCharge);
END//

CREATE PROCEDURE Proc_Insert_EmpMaster(
    p_EmpNo VARCHAR(50), p_FirstName VARCHAR(100), p_LastName VARCHAR(100), p_SurName VARCHAR(50),
    p_Address VARCHAR(200), p_TelephoneNo VARCHAR(50), p_MobileNo VARCHAR(30), p_EmpType INT,
    p_Gender INT, p_Age DECIMAL(5,2))
BEGIN
    INSERT INTO EmpMaster (EmpNo, FirstName, LastName, SurName, Address, `Telephone No`, `Mobile No`,
                           EmpType, Gender, Age)
    VALUES (p_EmpNo, p_FirstName, p_LastName, p_SurName, p_Address, p_TelephoneNo, p_MobileNo,
            p_EmpType, p_Gender <> 0, p_Age);
END//

CREATE PROCEDURE Proc_Insert_RoomMaster(
    p_RoomNo VARCHAR(20), p_DeptID INT, p_WardID INT, p_RoomCost DECIMAL(18,2), p_Remarks VARCHAR(200),
    p_DrVisit DECIMAL(18,2), p_NurseCharges DECIMAL(18,2), p_IVCharges DECIMAL(18,2), p_RoomType INT)
BEGIN
    INSERT INTO RoomMaster (RoomNo, DeptID, WardID, RoomCost, Remarks, DrVisit, NurseCharges,
                            IVCharges, RoomType)
    VALUES (p_RoomNo, p_DeptID, p_WardID, p_RoomCost, p_Remarks, p_DrVisit, p_NurseCharges,
            p_IVCharges, p_RoomType);
END//

CREATE PROCEDURE Proc_Update_RoomMaster(
    p_RoomNo VARCHAR(20), p_DeptID INT, p_WardID INT, p_RoomCost DECIMAL(18,2), p_Remarks VARCHAR(200),
    p_DrVisit DECIMAL(18,2), p_NurseCharges DECIMAL(18,2), p_IVCharges DECIMAL(18,2), p_RoomType INT,
    p_RoomID INT)
BEGIN
    UPDATE RoomMaster
    SET RoomNo = p_RoomNo, DeptID = p_DeptID, WardID = p_WardID, RoomCost = p_RoomCost,
        Remarks = p_Remarks, DrVisit = p_DrVisit, NurseCharges = p_NurseCharges,
        IVCharges = p_IVCharges, RoomType = p_RoomType
    WHERE RoomID = p_RoomID;
END//

-- Values 5 and 6 are always "" and are not stored.
CREATE PROCEDURE Proc_Insert_SecurityMaster(
    p_UserName VARCHAR(50), p_Password VARCHAR(200), p_IsLocked TINYINT(1), p_IsSuperUser TINYINT(1),
    p_Unused1 VARCHAR(100), p_Unused2 VARCHAR(100), p_ProfileID INT)
BEGIN
    INSERT INTO SecurityMaster (UserName, Password, IsLocked, IsSuperUser, ProfileID)
    VALUES (p_UserName, p_Password, p_IsLocked, p_IsSuperUser, p_ProfileID);
END//

CREATE PROCEDURE Proc_Insert_WardMaster(p_WardNo VARCHAR(20), p_DeptID INT, p_Remarks VARCHAR(200))
BEGIN
    INSERT INTO WardMaster (WardNo, DeptID, Remarks) VALUES (p_WardNo, p_DeptID, p_Remarks);
END//

CREATE PROCEDURE Proc_Update_WardMaster(p_WardNo VARCHAR(20), p_DeptID INT, p_Remarks VARCHAR(200), p_WardID INT)
BEGIN
    UPDATE WardMaster SET WardNo = p_WardNo, DeptID = p_DeptID, Remarks = p_Remarks WHERE WardID = p_WardID;
END//

-- Every module with the profile's rights (NULL rights where the profile has none).
CREATE PROCEDURE Proc_GetModuleList(p_ProfileID INT)
BEGIN
    SELECT m.ModuleID, m.ModuleName, m.ModuleType, p.PAdd, p.PEdit, p.PDelete, p.PView, p.PPrint
    FROM ModuleMaster m
    LEFT JOIN ModulePermissions p ON p.ModuleID = m.ModuleID AND p.ProfileID = p_ProfileID
    ORDER BY m.ModuleID;
END//

-- Returns the new ProfileID.
CREATE PROCEDURE Proc_InsertUserProfile(p_ProfileName VARCHAR(100))
BEGIN
    INSERT INTO UserProfile (ProfileName) VALUES (p_ProfileName);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS ProfileID;
END//

CREATE PROCEDURE Proc_DeleteModulePermissions(p_ProfileID INT)
BEGIN
    DELETE FROM ModulePermissions WHERE ProfileID = p_ProfileID;
END//

CREATE PROCEDURE Proc_InsertModulePermissions(
    p_ProfileID INT, p_ModuleID INT, p_PAdd TINYINT(1), p_PEdit TINYINT(1), p_PDelete TINYINT(1),
    p_PView TINYINT(1), p_PPrint TINYINT(1))
BEGIN
    INSERT INTO ModulePermissions (ProfileID, ModuleID, PAdd, PEdit, PDelete, PView, PPrint)
    VALUES (p_ProfileID, p_ModuleID, p_PAdd, p_PEdit, p_PDelete, p_PView, p_PPrint);
END//

-- Returns the new BillTemplateID.
CREATE PROCEDURE Proc_Insert_BillTemplates(
    p_TemplateName VARCHAR(100), p_Description VARCHAR(200), p_CreatedBy INT)
BEGIN
    INSERT INTO BillTemplates (TemplateName, Description, CreatedBy)
    VALUES (p_TemplateName, p_Description, p_CreatedBy);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS BillTemplateID;
END//

CREATE PROCEDURE Proc_Delete_BillTemplateDetails(p_BillTemplateID INT)
BEGIN
    DELETE FROM BillTemplateDetails WHERE BillTemplateID = p_BillTemplateID;
END//

CREATE PROCEDURE Proc_Insert_BillTemplateDetails(p_BillTemplateID INT, p_ItemID INT, p_ItemOrder INT)
BEGIN
    INSERT INTO BillTemplateDetails (BillTemplateID, ItemID, ItemOrder)
    VALUES (p_BillTemplateID, p_ItemID, p_ItemOrder);
END//

CREATE PROCEDURE Proc_GetTemplateItems(p_BillTemplateID INT)
BEGIN
    SELECT i.ItemID, i.ItemNo, i.Name, i.Rate, i.Unit, u.Name AS UnitName
    FROM BillTemplateDetails d
    INNER JOIN ItemServiceMaster i ON d.ItemID = i.ItemID
    LEFT JOIN LookupsMaster u ON i.Unit = u.ID
    WHERE d.BillTemplateID = p_BillTemplateID
    ORDER BY d.ItemOrder;
END//

CREATE PROCEDURE Proc_Insert_AlertsReminder(
    p_AlertSubject VARCHAR(200), p_AlertNote TEXT, p_AlertDate DATETIME, p_CreatedBy INT)
BEGIN
    INSERT INTO AlertsReminder (AlertSubject, AlertNote, AlertDate, CreatedBy)
    VALUES (IFNULL(p_AlertSubject, ''), p_AlertNote, p_AlertDate, p_CreatedBy);
END//

-- The alert keeps the user who created it.
CREATE PROCEDURE Proc_Update_AlertsReminder(
    p_AlertSubject VARCHAR(200), p_AlertNote TEXT, p_AlertDate DATETIME, p_CreatedBy INT, p_AlertID INT)
BEGIN
    UPDATE AlertsReminder
    SET AlertSubject = IFNULL(p_AlertSubject, ''), AlertNote = p_AlertNote, AlertDate = p_AlertDate
    WHERE AlertID = p_AlertID;
END//

CREATE PROCEDURE Proc_GetFindingCategoryList(p_FindingCategory INT)
BEGIN
    SELECT f.FindingID, f.Finding, IFNULL(c.Name, '') AS FindingCategory
    FROM Findings f LEFT JOIN LookupsMaster c ON f.FindingCategory = c.ID
    WHERE f.FindingCategory = p_FindingCategory
    ORDER BY f.Finding;
END//

CREATE PROCEDURE Proc_GetFindingsList()
BEGIN
    SELECT f.FindingID, f.Finding, IFNULL(c.Name, '') AS FindingCategory
    FROM Findings f LEFT JOIN LookupsMaster c ON f.FindingCategory = c.ID
    ORDER BY f.Finding;
END//

CREATE PROCEDURE Proc_GetInvestigationsList()
BEGIN
    SELECT n.InvestigationID, n.Investigation, IFNULL(c.Name, '') AS InvestigationCategory, n.Remarks
    FROM Investigations n LEFT JOIN LookupsMaster c ON n.InvestigationCategory = c.ID
    ORDER BY n.Investigation;
END//

CREATE PROCEDURE Proc_GetProblemsList()
BEGIN
    SELECT p.ProblemID, p.Problem, IFNULL(c.Name, '') AS ProblemCategory, p.ChiefComplaint, p.Remarks
    FROM Problems p LEFT JOIN LookupsMaster c ON p.ProblemCategory = c.ID
    ORDER BY p.Problem;
END//

CREATE PROCEDURE Proc_GetTreatmentProceduresList()
BEGIN
    SELECT t.ProcedureID, t.ProcedureDesc, IFNULL(c.Name, '') AS ProcedureCategory, t.Remarks
    FROM TreatmentProcedures t LEFT JOIN LookupsMaster c ON t.ProcedureCategory = c.ID
    ORDER BY t.ProcedureDesc;
END//

-- Note the order: category first, then the finding.
CREATE PROCEDURE Proc_Insert_Findings(p_FindingCategory INT, p_Finding VARCHAR(200))
BEGIN
    INSERT INTO Findings (FindingCategory, Finding) VALUES (p_FindingCategory, p_Finding);
END//

CREATE PROCEDURE Proc_UpdateFinding(p_FindingCategory INT, p_Finding VARCHAR(200), p_FindingID INT)
BEGIN
    UPDATE Findings SET FindingCategory = p_FindingCategory, Finding = p_Finding
    WHERE FindingID = p_FindingID;
END//

CREATE PROCEDURE Proc_Insert_Investigation(
    p_Investigation VARCHAR(200), p_InvestigationCategory INT, p_Remarks VARCHAR(200))
BEGIN
    INSERT INTO Investigations (Investigation, InvestigationCategory, Remarks)
    VALUES (p_Investigation, p_InvestigationCategory, p_Remarks);
END//

CREATE PROCEDURE Proc_UpdateInvestigations(
    p_Investigation VARCHAR(200), p_InvestigationCategory INT, p_Remarks VARCHAR(200),
    p_InvestigationID INT)
BEGIN
    UPDATE Investigations
    SET Investigation = p_Investigation, InvestigationCategory = p_InvestigationCategory,
        Remarks = p_Remarks
    WHERE InvestigationID = p_InvestigationID;
END//

CREATE PROCEDURE Proc_Insert_Problem(
    p_Problem VARCHAR(200), p_ProblemCategory INT, p_ChiefComplaint TINYINT(1), p_Remarks VARCHAR(200))
BEGIN
    INSERT INTO Problems (Problem, ProblemCategory, ChiefComplaint, Remarks)
    VALUES (p_Problem, p_ProblemCategory, p_ChiefComplaint, p_Remarks);
END//

CREATE PROCEDURE Proc_UpdateProblem(
    p_Problem VARCHAR(200), p_ProblemCategory INT, p_ChiefComplaint TINYINT(1), p_Remarks VARCHAR(200),
    p_ProblemID INT)
BEGIN
    UPDATE Problems
    SET Problem = p_Problem, ProblemCategory = p_ProblemCategory,
        ChiefComplaint = p_ChiefComplaint, Remarks = p_Remarks
    WHERE ProblemID = p_ProblemID;
END//

CREATE PROCEDURE Proc_Insert_TreatmentProcedures(
    p_ProcedureDesc VARCHAR(200), p_ProcedureCategory INT, p_Remarks VARCHAR(200))
BEGIN
    INSERT INTO TreatmentProcedures (ProcedureDesc, ProcedureCategory, Remarks)
    VALUES (p_ProcedureDesc, p_ProcedureCategory, p_Remarks);
END//

CREATE PROCEDURE Proc_UpdateTreatmentProcedures(
    p_ProcedureDesc VARCHAR(200), p_ProcedureCategory INT, p_Remarks VARCHAR(200), p_ProcedureID INT)
BEGIN
    UPDATE TreatmentProcedures
    SET ProcedureDesc = p_ProcedureDesc, ProcedureCategory = p_ProcedureCategory, Remarks = p_Remarks
    WHERE ProcedureID = p_ProcedureID;
END//

CREATE PROCEDURE Proc_GetProblemsCategoryWiseList(p_ProblemCategory INT)
BEGIN
    SELECT p.ProblemID, p.Problem, IFNULL(c.Name, '') AS ProblemCategory
    FROM Problems p LEFT JOIN LookupsMaster c ON p.ProblemCategory = c.ID
    WHERE p.ProblemCategory = p_ProblemCategory
    ORDER BY p.Problem;
END//

-- Ordered by id, so every parent comes before its children.
CREATE PROCEDURE Proc_GetDiagnosisList()
BEGIN
    SELECT DiagnosisID, Diagnosis, ParentID, Remarks FROM Diagnosis ORDER BY DiagnosisID;
END//

-- A parent id of 0 means a root entry and is stored as NULL.
CREATE PROCEDURE Proc_Insert_Diagnosis(p_Diagnosis VARCHAR(200), p_ParentID INT, p_Remarks VARCHAR(200))
BEGIN
    INSERT INTO Diagnosis (Diagnosis, ParentID, Remarks)
    VALUES (p_Diagnosis, NULLIF(p_ParentID, 0), p_Remarks);
END//

CREATE PROCEDURE Proc_Update_Diagnosis(
    p_Diagnosis VARCHAR(200), p_ParentID INT, p_Remarks VARCHAR(200), p_DiagnosisID INT)
BEGIN
    UPDATE Diagnosis SET Diagnosis = p_Diagnosis, ParentID = NULLIF(p_ParentID, 0), Remarks = p_Remarks
    WHERE DiagnosisID = p_DiagnosisID;
END//

-- Medicines with their names; GenericDrug, Mfg and MedicineType are names here, ids in the *ID
-- columns.
CREATE PROCEDURE Proc_GetMedicineItemsDtl()
BEGIN
    SELECT i.ItemID, i.ItemNo, i.Name, c.Name AS Category, i.Remarks, s.Name AS SubCategory,
           m.GenericDrug AS GenericDrugID, g.Name AS GenericDrug, m.Mfg AS MfgID, f.Name AS Mfg,
           m.MedicineType AS MedicineTypeID, t.Name AS MedicineType, m.Strenght, m.Composition,
           m.ShelfNo, m.RackNo, m.BoxNo
    FROM ItemServiceMaster i
    INNER JOIN MedicineItemsDtl m ON m.ItemID = i.ItemID
    LEFT JOIN LookupsMaster c ON i.Category = c.ID
    LEFT JOIN LookupsMaster s ON i.SubCategory = s.ID
    LEFT JOIN LookupsMaster g ON m.GenericDrug = g.ID
    LEFT JOIN LookupsMaster f ON m.Mfg = f.ID
    LEFT JOIN LookupsMaster t ON m.MedicineType = t.ID
    ORDER BY i.Name;
END//

CREATE PROCEDURE Proc_Select_PrescriptionTempDetails(p_PrescriptionTempID INT)
BEGIN
    SELECT IFNULL(d.MedicineItemID, 0) AS MedicineItemID, IFNULL(i.Name, '') AS Name, d.Dosage,
           d.Frequency, f.Name AS FrequencyName, d.Duaration, d.Periods
    FROM PrescriptionTempDetails d
    LEFT JOIN ItemServiceMaster i ON d.MedicineItemID = i.ItemID
    LEFT JOIN LookupsMaster f ON d.Frequency = f.ID
    WHERE d.PrescriptionTempID = p_PrescriptionTempID
    ORDER BY d.Slno;
END//

-- Returns the new PrescriptionTempID.
CREATE PROCEDURE Proc_Insert_PrescriptionTemplate(p_Prescription VARCHAR(100), p_Remarks VARCHAR(200))
BEGIN
    INSERT INTO PrescriptionTemplate (Prescription, Remarks) VALUES (p_Prescription, p_Remarks);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS PrescriptionTempID;
END//

CREATE PROCEDURE Proc_Delete_PrescriptionTempDetails(p_PrescriptionTempID INT)
BEGIN
    DELETE FROM PrescriptionTempDetails WHERE PrescriptionTempID = p_PrescriptionTempID;
END//

CREATE PROCEDURE Proc_Insert_PrescriptionTempDetails(
    p_PrescriptionTempID INT, p_Slno SMALLINT, p_MedicineItemID INT, p_Dosage DOUBLE,
    p_Frequency INT, p_Duaration DOUBLE, p_Periods VARCHAR(50))
BEGIN
    INSERT INTO PrescriptionTempDetails (PrescriptionTempID, Slno, MedicineItemID, Dosage,
                                         Frequency, Duaration, Periods)
    VALUES (p_PrescriptionTempID, p_Slno, p_MedicineItemID, p_Dosage,
            p_Frequency, p_Duaration, p_Periods);
END//

-- Medicines with the look-up ids (not names) of GenericDrug, Mfg and MedicineType.
CREATE PROCEDURE Proc_GetMedicineLookupItems()
BEGIN
    SELECT i.ItemID, i.Name, m.GenericDrug, m.Mfg, m.MedicineType
    FROM ItemServiceMaster i
    INNER JOIN MedicineItemsDtl m ON m.ItemID = i.ItemID
    ORDER BY i.Name;
END//

CREATE PROCEDURE Proc_GetRoomLookups()
BEGIN
    SELECT RoomID, RoomNo FROM RoomMaster ORDER BY RoomNo;
END//

DELIMITER ;

-- ---------------------------------------------------------------------------------------------
-- Seed rows
-- ---------------------------------------------------------------------------------------------

INSERT INTO CompanyMaster (`Company Name`, Address, TelNo, Description, VATNo, CSTNo, InvoiceTerm,
                           ItemNoAuto, SalesBillPrefix, SalesCurrentNo, SalesSufix)
VALUES ('Elbelix HMS', '', '', '', '', '', '', 0, '', 0, '');

-- Numbered as the HMSDataLayer.LookupTypes enum (LookupTypes.vb).
INSERT INTO LookupTypes (LookupTypeID, LookupType) VALUES
    (1, 'Bill Charges'), (2, 'Bill Category'), (3, 'Patient Type'), (4, 'Payment Mode'),
    (5, 'Item Category'), (6, 'UOM'), (7, 'Employee Type'), (8, 'Marital Status'),
    (9, 'Relationship'), (10, 'Specialization'), (11, 'Doctor Type'), (12, 'Recall Type'),
    (13, 'Recall Status'), (14, 'Procedure Category'), (15, 'Room Type'), (16, 'Appointment Type'),
    (17, 'Appointment Status'), (18, 'Contact Type'), (19, 'Visit Status'), (20, 'Habits'),
    (21, 'Immunization'), (22, 'Health Status'), (23, 'Language'), (24, 'Confidential'),
    (25, 'Religion'), (26, 'Blood Group'), (27, 'Diet'), (28, 'Investigation Category'),
    (29, 'Problem Timing'), (30, 'Problem Duration'), (31, 'Problem Location'), (32, 'Severity'),
    (33, 'Problem Category'), (34, 'Finding Category'), (35, 'Medicine Type'),
    (36, 'Medicine Manufacturer'), (37, 'Generic Drug'), (38, 'Medicine Frequency'), (39, 'Periods');

INSERT INTO tbl_FinYear (FinYearID, FinYearName) VALUES (1, '2026-2027');

-- Module names as IconsAndPaths and HMSFormName spell them.
INSERT INTO ModuleMaster (ModuleID, ModuleName, ModuleType) VALUES
    (1, 'Patient Visit', 1), (2, 'Patient Registration', 1), (3, 'Appointments', 1),
    (4, 'Patient Admission', 1), (5, 'Patient Discharge', 1), (6, 'Billing', 1),
    (7, 'Purchase', 1), (8, 'Purchase Order', 1), (9, 'Medicines', 1), (10, 'Items & Services', 1),
    (11, 'Diagnosis', 1), (12, 'Alerts', 1), (13, 'Employee', 1), (14, 'Vendors', 1),
    (15, 'Look-ups', 1), (16, 'Doctors', 1), (17, 'Departments', 1), (18, 'Rooms', 1),
    (19, 'Wards', 1), (20, 'Banks', 1), (21, 'Bill Templates', 1), (22, 'Investigations', 1),
    (23, 'Findings', 1), (24, 'Problems & Complaints', 1), (25, 'Prescription Template', 1),
    (26, 'Users List', 1), (27, 'User Profile', 1), (28, 'Company Info', 1);

-- The first super user, admin with the password admin, stored as HMS_Security.setEncrypt gives it.
INSERT INTO SecurityMaster (UserName, Password, IsSuperUser, IsLocked, ProfileID)
VALUES ('admin', '121xp5qBvn6UrGVEeYYGCg==', 1, 0, NULL);
