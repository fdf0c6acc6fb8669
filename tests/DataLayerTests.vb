''' <summary>
''' The data layer's jobs, through the DAL classes the program calls, on fresh demo databases.
''' </summary>
<TestFixture>
Public Class DataLayerTests

    ''' <summary>
    ''' Folder of the databases made for the current test. The compact test uses it to find Trip.mdb
    ''' and to place the compacted copy.
    ''' </summary>
    Private folder As String

    <SetUp>
    Public Sub MakeDatabases()
        folder = TestDb.Create()
    End Sub

    ''' <summary>
    ''' Builds the INSERT as text: hired goes between # signs as an Access date literal, and every
    ''' employee is an active 'DRV'. extra and extraValues append more columns and their values,
    ''' each starting with a comma. Values are put between quotes unchanged, so each must be free of
    ''' single quotes.
    ''' </summary>
    Private Shared Sub AddEmployee(ByVal id As Integer, ByVal district As String, ByVal last As String, ByVal first As String, ByVal hired As String, Optional ByVal extra As String = "", Optional ByVal extraValues As String = "")
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, HIREDATE, EMPTYPE, ACTIVE" & extra & ") VALUES (" & id & ", '" & district & "', '" & last & "', '" & first & "', #" & hired & "#, 'DRV', TRUE" & extraValues & ")")
    End Sub

    <Test>
    Public Sub SignInGivesTheSeededUsersPermissionsAndAWrongPasswordNone()
        ' With EmpMan, the seeded ADMIN signs in with the password admin and holds 48 permissions,
        ' EMP410 among them.
        Dim login As New OleLogin(OleLogin.SecurityDBType.EmpMan)
        Assert.IsTrue(login.AuthenticateUser("ADMIN", "admin"))
        Dim perms As List(Of String) = TestDb.Column(login.GetUserPermissions("ADMIN", "admin"))
        Assert.AreEqual(48, perms.Count)
        Assert.Contains("EMP410", perms)
        Assert.IsFalse(login.AuthenticateUser("ADMIN", "wrong"))
        ' The password's case counts, though the database compares text without it.
        Assert.IsFalse(login.AuthenticateUser("ADMIN", "ADMIN"))
        ' A failed sign-in returns Nothing for the permissions rather than an empty result.
        Assert.IsNull(login.GetUserPermissions("ADMIN", "wrong"))
        login.Close()
    End Sub

    <Test>
    Public Sub BlankPasswordSignsInOnlyWhenStoredAsNull()
        ' CLERK is stored with a NULL in TMSC2. The two checks below show that a blank password
        ' signs in only that user, not ADMIN, who has a stored password.
        TestDb.Exec("INSERT INTO TMSCU (TMSC1, TMSC2, TMSC3) VALUES ('CLERK', NULL, 'Clerk')", OleGeneric.DatabaseType.Emp_Security)
        Dim login As New OleLogin(OleLogin.SecurityDBType.EmpMan)
        Assert.IsTrue(login.AuthenticateUser("CLERK", ""))
        Assert.IsFalse(login.AuthenticateUser("ADMIN", ""))
        login.Close()
    End Sub

    <Test>
    Public Sub EmployeeSearchMatchesNameAndHireDatesInTheAskedOrder()
        ' Four employees with district numbers 100 to 103. The search below returns that district
        ' number as its first column.
        AddEmployee(1, "100", "Smith", "Anna", "3/1/2020")
        AddEmployee(2, "101", "Smithers", "Bob", "6/15/2021")
        AddEmployee(3, "102", "Jones", "Carl", "6/20/2021")
        AddEmployee(4, "103", "Smith", "Dora", "1/5/2022")
        ' Worked case: the last name Smith also matches Smithers, and hire dates from 1/1/2021 to
        ' 12/31/2022 keep Bob (101, hired 6/15/2021) and Dora (103, hired 1/5/2022). Anna was
        ' hired in 2020 and Jones does not match the name. FIRSTNAME DESC then puts Dora before
        ' Bob.
        Dim criteria As New SearchCriteria
        criteria.Add("LastName", "Smith")
        criteria.Add("HireStart", "1/1/2021")
        criteria.Add("HireEnd", "12/31/2022")
        Dim order As New ArrayList
        order.Add("EMPLOYEE.FIRSTNAME DESC")
        Dim manager As New EmpManager
        Assert.AreEqual(New String() {"103", "101"}, TestDb.Column(manager.SearchEmployees(criteria, order)).ToArray)
        ' Empty criteria and no order list return every employee: the four added here and three
        ' from the demo data.
        Assert.AreEqual(7, TestDb.Column(manager.SearchEmployees(New SearchCriteria, Nothing)).Count)
        manager.Close()
    End Sub

    <Test>
    Public Sub EmployeeQueryIsSavedAndReadsBackOnlyEmployeesWithAnAddress()
        ' Only Anna gets address columns. Bob has none.
        AddEmployee(1, "100", "Smith", "Anna", "3/1/2020", ", ADDR1, CITY, STATE, ZIP", ", '1 Main St', 'Springfield', 'IL', '62701'")
        AddEmployee(2, "101", "Smithers", "Bob", "6/15/2021")
        Dim criteria As New SearchCriteria
        criteria.Add("LastName", "Smi")
        Dim manager As New EmpManager
        ' Called twice, so the second call must succeed when qryEmployeeSearch already exists.
        manager.CreateEmployeeQuery(criteria)
        manager.CreateEmployeeQuery(criteria)
        ' The saved query gives NAME as "last, first". It returns only Anna, the one with an
        ' address, although "Smi" also matches Smithers.
        Assert.AreEqual(New String() {"Smith, Anna"}, TestDb.Column(OleGeneric.GetDataReader("SELECT NAME FROM qryEmployeeSearch")).ToArray)
        manager.Close()
    End Sub

    <Test>
    Public Sub ReminderSearchFindsPendingOverdueWarningAndWithinDays()
        AddEmployee(1, "100", "Smith", "Anna", "3/1/2020")
        Dim today As Date = Date.Today
        ' IDs 1 to 5 fall due in -3, 5, 20, 60 and 2 days, and ID 5 (index 4) is already
        ' completed.
        Dim dues As Date() = {today.AddDays(-3), today.AddDays(5), today.AddDays(20), today.AddDays(60), today.AddDays(2)}
        For i As Integer = 0 To dues.Length - 1
            TestDb.Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED) VALUES (" & (i + 1) & ", 1, 'LicenseCert', 'LICENSE', #" & dues(i).ToShortDateString & "#, " & If(i = 4, "TRUE", "FALSE") & ")")
        Next
        Dim manager As New EmpManager
        ' Runs a reminder search for one TransType and CustomLength, ordered by DUEDT, and returns
        ' the ID column.
        Dim ids As Func(Of String, String, List(Of String)) =
            Function(kind As String, days As String)
                Dim criteria As New SearchCriteria
                criteria.Add("TransType", kind)
                criteria.Add("CustomLength", days)
                Dim order As New ArrayList
                order.Add("DUEDT")
                Return TestDb.Column(manager.SearchReminders(criteria, order), "ID")
            End Function
        ' Demo reminder 101 leads every list but Custom, so it falls due before ID 1. Pending
        ' drops only the completed ID 5. Overdue keeps the past-due IDs 101 and 1. Warning adds
        ' IDs 2 and 3 (5 and 20 days) but not 4 (60 days). Custom with 30 keeps only 2 and 3: both
        ' overdue reminders and the 60-day one are left out.
        Assert.AreEqual(New String() {"101", "1", "2", "3", "4"}, ids("Pending", "").ToArray)
        Assert.AreEqual(New String() {"101", "1"}, ids("Overdue", "").ToArray)
        Assert.AreEqual(New String() {"101", "1", "2", "3"}, ids("Warning", "").ToArray)
        Assert.AreEqual(New String() {"2", "3"}, ids("Custom", "30").ToArray)
        manager.Close()
    End Sub

    <Test>
    Public Sub EmployeeCreatedAndUpdatedThroughParametersReadsBackTyped()
        Dim manager As New EmpManager
        Dim params As New ArrayList
        ' Values are passed both as text and as a Boolean, and O'Brien carries a quote. The row
        ' must still come back typed, with HIREDATE as a Date, ACTIVE as a Boolean and the empty
        ' INACTDATE as DBNull.
        params.Add(OleGeneric.GetParameter("EMPNUM_DISTRICT", "200"))
        params.Add(OleGeneric.GetParameter("LASTNAME", "O'Brien"))
        params.Add(OleGeneric.GetParameter("HIREDATE", "2/3/2019"))
        params.Add(OleGeneric.GetParameter("EMPTYPE", "DRV"))
        params.Add(OleGeneric.GetParameter("ACTIVE", True))
        params.Add(OleGeneric.GetParameter("INACTDATE", ""))
        manager.CreateEmployeeDetails(params)
        ' The new employee's number is read back as the last primary key of EMPLOYEE.
        Dim id As Integer = OleGeneric.GetLastPrimaryKey("EMPLOYEE", "EMPNUM")

        Dim update As New ArrayList
        update.Add(OleGeneric.GetParameter("FIRSTNAME", "Pat"))
        update.Add(OleGeneric.GetParameter("ACTIVE", False))
        ' This parameter, built with the same three-argument form as the district's ID below,
        ' identifies the row to update. Only FIRSTNAME and ACTIVE are sent, so the other values
        ' must come back as they were created.
        update.Add(OleGeneric.GetParameter("EMPNUM", "EMPNUM", id))
        manager.UpdateEmployeeDetails(update)

        Dim reader As IDataReader = manager.GetEmployeeDetails(id)
        Assert.IsTrue(reader.Read())
        ' The second column holds the district number 200 set at creation.
        Assert.AreEqual("200", reader(1))
        Assert.AreEqual("O'Brien", reader("LASTNAME"))
        Assert.AreEqual("Pat", reader("FIRSTNAME"))
        Assert.AreEqual(New Date(2019, 2, 3), reader("HIREDATE"))
        Assert.AreEqual(False, reader("ACTIVE"))
        Assert.IsTrue(IsDBNull(reader("INACTDATE")))
        reader.Close()
        ' False for the district number now in use, True for one that is unused.
        Assert.IsFalse(manager.VerifyUniqueEmployeeNumber("200"))
        Assert.IsTrue(manager.VerifyUniqueEmployeeNumber("201"))
        manager.Close()
    End Sub

    <Test>
    Public Sub DistrictOptionsRoundTripIncludingTheLogo()
        ' The logo is an arbitrary byte array and must come back byte for byte.
        Dim logo As Byte() = {137, 80, 78, 71, 0, 1, 2, 255}
        Dim params As New ArrayList
        params.Add(OleGeneric.GetParameter("DISTNAME", "North District"))
        params.Add(OleGeneric.GetParameter("DISTPHONE", "5551234567"))
        params.Add(OleGeneric.GetParameter("DistLogo2", logo))
        ' Updates district row 1. The parameter is named DistLogo2, while the column is read back
        ' as DISTLOGO2.
        params.Add(OleGeneric.GetParameter("ID", "ID", 1))
        OleOptions.UpdateDistrict(params)
        Dim reader As IDataReader = OleOptions.GetDistrictDetails()
        Assert.IsTrue(reader.Read())
        Assert.AreEqual("North District", reader("DISTNAME"))
        Assert.AreEqual("5551234567", reader("DISTPHONE"))
        Assert.AreEqual(logo, reader("DISTLOGO2"))
        ' The district table holds a single row.
        Assert.IsFalse(reader.Read())
        reader.Close()
    End Sub

    <Test>
    Public Sub ReportsListSearchesCopiesAndDeletes()
        TestDb.Exec("DELETE FROM RptEnroll", OleGeneric.DatabaseType.Emp_Report)  ' the list leaves out the demo reports
        ' R1 has a format file and R2 has none. R1 is enrolled in EMPSEARCH and R2 in EMPLOYEE.
        TestDb.Exec("INSERT INTO RptProfile (ID, RptName, RptClass, RptFormat, Show, Standard) VALUES ('R1', 'Employee List', 'Notes', 'R1.rpx', TRUE, TRUE)", OleGeneric.DatabaseType.Emp_Report)
        TestDb.Exec("INSERT INTO RptProfile (ID, RptName, RptClass, Show, Standard) VALUES ('R2', 'Roster', 'Notes', TRUE, TRUE)", OleGeneric.DatabaseType.Emp_Report)
        TestDb.Exec("INSERT INTO RptEnroll (ID, [Group], Product) VALUES ('R1', 'EMPSEARCH', 'EMP')", OleGeneric.DatabaseType.Emp_Report)
        TestDb.Exec("INSERT INTO RptEnroll (ID, [Group], Product) VALUES ('R2', 'EMPLOYEE', 'EMP')", OleGeneric.DatabaseType.Emp_Report)
        Dim reports As New ReportsManager
        Dim criteria As New SearchCriteria
        criteria.Add("Group", "EMPSEARCH")
        ' The group EMPSEARCH finds only R1. With SearchEntire, "List" then finds R1 by a part of
        ' its name that is not at the start.
        Assert.AreEqual(New String() {"Employee List"}, TestDb.Column(reports.SearchReportsList(criteria)).ToArray)
        criteria = New SearchCriteria
        criteria.Add("ReportName", "List")
        criteria.Add("SearchEntire", True)
        Assert.AreEqual(New String() {"Employee List"}, TestDb.Column(reports.SearchReportsList(criteria)).ToArray)

        ' Copies R1 as R3 named "My List". The copy keeps R1's EMPSEARCH enrolment, takes R3.rpx
        ' as its format file from its new ID, and has an empty RptSub.
        reports.CopyReport("R1", "My List", "R3")
        criteria = New SearchCriteria
        ' With Custom set to False, the first row read is the copy, and its column 4 holds the
        ' enrolled group.
        criteria.Add("Custom", False)
        Dim copy As IDataReader = reports.SearchReportsList(criteria)
        Assert.IsTrue(copy.Read())
        Assert.AreEqual("My List", copy("RptName"))
        Assert.AreEqual("EMPSEARCH", copy(4))
        copy.Close()
        Assert.AreEqual("R3.rpx", TestDb.Scalar("SELECT RptFormat FROM RptProfile WHERE ID = 'R3'", OleGeneric.DatabaseType.Emp_Report))
        Assert.AreEqual("", TestDb.Scalar("SELECT RptSub FROM RptProfile WHERE ID = 'R3'", OleGeneric.DatabaseType.Emp_Report))

        reports.DeleteReport("R3")
        Assert.AreEqual(0, Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM RptEnroll WHERE ID = 'R3'", OleGeneric.DatabaseType.Emp_Report)))
        ' After the delete, R3 has no enrolment rows and only R1 and R2 are listed.
        Assert.AreEqual(2, TestDb.Column(reports.SearchReportsList(New SearchCriteria)).Count)
        reports.Close()
    End Sub

    <Test>
    Public Sub SecurityCreatesAUserAndGivesItAProductsPermissions()
        Dim params As New ArrayList
        ' TMSC1 and TMSC2 hold the user name and the password that the sign-in below uses, along
        ' with a third text value.
        params.Add(OleGeneric.GetParameter("TMSC1", "CLERK"))
        params.Add(OleGeneric.GetParameter("TMSC2", "pw"))
        params.Add(OleGeneric.GetParameter("TMSC3", "Front desk"))
        Security.CreateUser(params)
        ' Users are listed in name order: the seeded ADMIN, then CLERK.
        Assert.AreEqual(New String() {"ADMIN", "CLERK"}, TestDb.Column(Security.GetUserList()).ToArray)
        ' Adds the EMP product for CLERK, then grants EMP100 with the text "True". CLERK's
        ' permissions then read back as EMP100 alone.
        Security.AddUserProductPermission("CLERK", "EMP")
        Security.UpdateUserPermission("CLERK", "EMP100", "True")
        Dim login As New OleLogin(OleLogin.SecurityDBType.EmpMan)
        Assert.AreEqual(New String() {"EMP100"}, TestDb.Column(login.GetUserPermissions("CLERK", "pw")).ToArray)
        login.Close()
    End Sub

    <Test>
    Public Sub CompactWritesACopyThatHoldsTheSameRows()
        AddEmployee(1, "100", "Smith", "Anna", "3/1/2020")
        ' Trip.mdb is compacted into temp.mdb in the same folder, and the copy is read by its
        ' path. The listed rows therefore come from the compacted file: employee 1 added here and
        ' demo employees 101 to 103.
        Dim source As String = Path.Combine(folder, "Trip.mdb")
        Dim target As String = Path.Combine(folder, "temp.mdb")
        Dim jet As JRO.JetEngine = New JRO.JetEngineClass
        ' JRO's CompactDatabase writes a compacted copy to the target path and leaves the source
        ' in place. The target file must not already exist.
        jet.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & source, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & target)
        Dim reader As IDataReader = OleGeneric.GetRecords2("EMPLOYEE", target).CreateDataReader()
        Assert.AreEqual(New String() {"1", "101", "102", "103"}, TestDb.Column(reader).ToArray)
    End Sub

End Class
