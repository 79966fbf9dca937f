''' <summary>
''' Values are implicit and follow declaration order, with None as 0. Inserting or reordering
''' members changes the number of every later member.
''' </summary>
Public Enum LookupTypes
    None
    BillCharges 'Bill Entry
    BillCategory
    PatientType   'PatientRegistration
    PaymentMode
    ItemCategory    'Item Entry
    UOM
    EmployeeType    'Employee Entry
    MaritalStatus
    Relationship
    Specialization  'Doctor Entry
    DoctorType
    RecallType
    RecallStatus
    ProcedureCategory
    RoomType
    AppointmentType
    AppointmentStatus
    ContactType
    VisitStatus
    Habits
    Immunization
    HealthStatus
    Language
    Confidential
    Religion
    BloodGroup
    Diet
    InvestigationCategory
    ProblemTiming
    ProblemDuration
    ProblemLocation
    Severity
    ProblemCategory
    FindingCategory
    MedicineType
    MedicineManufacturer
    GenericDrug
    MedicineFrequency
    Periods
End Enum
