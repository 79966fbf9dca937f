''' <summary>
''' Rows the tests need but whose screens are not under test (doctors, rooms, look-ups...), made
''' with parameterized SQL; and the patients, made as the registration screen makes them.
''' </summary>
Friend Module TestRows
    Function Unique(prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>Runs the SQL with @v0, @v1... bound to values; gives the first column of the first row.</summary>
    Function Scalar(sql As String, ParamArray values() As Object) As Object
        Dim command = DataCommon.db.GetSqlStringCommand(sql)
        For i = 0 To values.Length - 1
            Dim parameter = command.CreateParameter()
            parameter.ParameterName = "@v" & i
            parameter.Value = values(i)
            command.Parameters.Add(parameter)
        Next
        Return DataCommon.db.ExecuteScalar(command)
    End Function

    Function Quietly(Of T)(call_ As Func(Of T)) As T
        Using closer As New DialogCloser
            Return call_()
        End Using
    End Function

    Function Insert(sql As String, ParamArray values() As Object) As Integer
        Return CInt(Scalar(sql & "; SELECT LAST_INSERT_ID()", values))
    End Function

    Function NewLookup(type As LookupTypes, Optional name As String = Nothing, Optional rate As Double = 0) As Integer
        Return Insert("INSERT INTO LookupsMaster (Name, Type, Rate) VALUES (@v0, @v1, @v2)", If(name, Unique("L")), CInt(type), rate)
    End Function

    Function NewDoctor() As Integer
        Return Insert("INSERT INTO DoctorMaster (FirstName, Gender, Age, LicenseNo, ConsultationCharge) VALUES (@v0, 0, 40, 'L1', 100)", Unique("Dr"))
    End Function

    Function NewItem(name As String) As Integer
        Return Insert("INSERT INTO ItemServiceMaster (ItemNo, Name, Rate) VALUES ('I', @v0, 10)", name)
    End Function

    Function NewPatient(Optional firstName As String = Nothing) As Integer
        Dim patient As New PatientRegistration With {.FirstName = If(firstName, Unique("P")), .LastName = "Roy", .SurName = "Das",
            .Gender = True, .Age = 30, .RegistrationDate = New Date(2026, 4, 1), .PatientType = 1, .CreatedBy = 1}
        Using New DialogCloser
            Return New PatientDataLayer().SavePatient(patient, FormAction.NewRecord)
        End Using
    End Function
End Module
