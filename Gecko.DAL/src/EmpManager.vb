Imports Gecko.DAL.OleGeneric
Imports System.Text
Imports ADODB
Imports OleDb
Imports System.Windows.Forms

''' <summary>
''' Data access for employee records and their related reminders, absences, training, routes,
''' accidents and lookup tables. Every statement is built as SQL text for the Jet/Access dialect,
''' using # date literals, True/False, IIF, IsNull and DATEPART. Unqualified GetDataReader,
''' ExecuteNonQuery, ExecuteNonQueryWithCommand and ExecuteScalar calls go to the inherited
''' OleGenericManager members. Calls written as OleGeneric.X go to the shared helpers of that module
''' instead.
''' </summary>
Public Class EmpManager
    Inherits OleGenericManager

    ''' <summary>
    ''' Takes a connection from OleGeneric.GetConnection, stores it in the inherited connection
    ''' field and opens it at once. GetRecordIDOfTransaction builds its command directly on this
    ''' field, so it relies on the connection already being open.
    ''' </summary>
    Sub New()
        connection = OleGeneric.GetConnection()
        connection.Open()
    End Sub

#Region "Search Where Clause Builders"
    ''' <summary>
    ''' Doubles every single quote so the value can sit between the quotes of a '...' literal; for
    ''' example O'Neil becomes O''Neil. Nothing comes back as Nothing, and VB's &amp; turns it into
    ''' empty text when it is concatenated. Only text literals go through here; numbers and dates
    ''' are inserted as given.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>A date's text for a #...# literal: month first, whatever the machine's locale.</summary>
    Private Shared Function SqlDate(ByVal value As Date) As String
        Return value.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Appends one condition per recognised key in the criteria, each ending in " AND ", and
    ''' ignores keys it does not know. Because unknown keys are ignored, one criteria object can be
    ''' passed to several builders in turn. The caller must cut the last five characters to drop the
    ''' final " AND ". Text values are quote-escaped; numeric, Boolean and date values go in
    ''' verbatim, so the caller must supply them already in a form Jet accepts.
    ''' </summary>
    Public Shared Sub BuildAccidentSearchWhereClause(ByVal searchCriteria As Gecko.DAL.SearchCriteria, ByVal whereClause As System.Text.StringBuilder)
        Dim i As Integer
        Dim key As String
        Dim additonal As String
        Dim values As ArrayList
        ' Walks the criteria by position and reads each key with GetKeyString(i), so the order of
        ' conditions in the clause follows the order of entries in the criteria.
        For i = 0 To searchCriteria.Count - 1
            key = searchCriteria.GetKeyString(i)
            Select Case key
                Case "AccidentNum"
                    whereClause.Append("ACCIDENTNUM = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentStart"
                    ' The date text is placed between # signs unchanged, so it must already be a
                    ' date literal Jet can parse. Start and end use >= and <=, which makes both
                    ' bounds inclusive.
                    whereClause.Append("ACCIDENTDT >= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "AccidentEnd"
                    whereClause.Append("ACCIDENTDT <= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "AccidentLocation"
                    ' Looks up the separate AccidentSearchEntire entry by key and treats it as a
                    ' Boolean. A criteria set that carries AccidentLocation therefore also needs
                    ' this flag to decide between matching anywhere and matching at the start.
                    If ((searchCriteria.Item("AccidentSearchEntire")))
                        ' When the flag is set, the text may appear anywhere in any of the four
                        ' address columns. The ORs are wrapped in parentheses so they do not bind
                        ' across the surrounding ANDs.
                        whereClause.Append("(ACCIDENTS.ADDR1 LIKE '%" & SqlText(searchCriteria.GetValueString(i)) & "%' OR ACCIDENTS.ADDR2 LIKE '%" & SqlText(searchCriteria.GetValueString(i)) & "%' OR ACCIDENTS.CITY LIKE '%" & SqlText(searchCriteria.GetValueString(i)) & "%' OR ACCIDENTS.STATE LIKE '%" & SqlText(searchCriteria.GetValueString(i)) & "%') AND ")
                    Else
                        ' Without the flag, ADDR1 and STATE are matched as prefixes, CITY
                        ' anywhere, and ADDR2 by the pattern with no wildcard added.
                        whereClause.Append("(ACCIDENTS.ADDR1 LIKE '" & SqlText(searchCriteria.GetValueString(i)) & "%' OR ACCIDENTS.ADDR2 LIKE '" & SqlText(searchCriteria.GetValueString(i)) & "' OR ACCIDENTS.CITY LIKE '%" & SqlText(searchCriteria.GetValueString(i)) & "%' OR ACCIDENTS.STATE LIKE '" & SqlText(searchCriteria.GetValueString(i)) & "%') AND ")
                    End If
                Case "AccidentEmployee"
                    ' The employee number is unquoted because EMPNUM is compared as a number, so
                    ' the value must be numeric text.
                    whereClause.Append("ACCIDENTS.EMPNUM = " & searchCriteria.GetValueString(i) & " AND ")
                Case "AccidentType"
                    whereClause.Append("ACCIDENTS.ACCIDENT_TYPE = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentVehicle"
                    whereClause.Append("ACCIDENTS.VEHICLE = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentStartTime"
                    whereClause.Append("ACCIDENTS.ACCIDENT_TIME >= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "AccidentEndTime"
                    whereClause.Append("ACCIDENTS.ACCIDENT_TIME <= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "AccidentDamage"
                    whereClause.Append("ACCIDENTS.ACCIDENT_DAMAGE = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentInjury"
                    whereClause.Append("ACCIDENTS.ACCIDENT_INJURY = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentInUseFor"
                    whereClause.Append("ACCIDENTS.INUSEFOR = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentRun"
                    whereClause.Append("ACCIDENTS.RUN = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "FireExt"
                    ' FireExt, FirstAid, Citation and Preventable go in bare, so the value must be
                    ' a Jet Boolean or number literal such as True, False, -1 or 0.
                    whereClause.Append("ACCIDENTS.FIREEXT = " & searchCriteria.GetValueString(i) & " AND ")
                Case "FirstAid"
                    whereClause.Append("ACCIDENTS.FIRSTAID = " & searchCriteria.GetValueString(i) & " AND ")
                Case "AccidentPassengers"
                    ' Passenger count is a minimum rather than an exact match. For example, a
                    ' value of 2 keeps accidents with 2 or more passengers.
                    whereClause.Append("ACCIDENTS.NUMPASSENGERS >= " & searchCriteria.GetValueString(i) & " AND ")
                Case "AccidentCitation"
                    whereClause.Append("ACCIDENTS.CITATION = " & searchCriteria.GetValueString(i) & " AND ")
                Case "Preventable"
                    whereClause.Append("ACCIDENTS.PREVENTABLE = " & searchCriteria.GetValueString(i) & " AND ")
                Case "AccidentFactors"
                    ' The AccidentFactors entry holds an ArrayList of contributor codes, not a
                    ' single string. Its codes are ORed inside one parenthesised group, so an
                    ' accident matches if it has any of them. With codes X and Y the result is
                    ' (ACCIDENT_CONTRIBUTORS.CONTRIBUTOR = 'X' OR
                    ' ACCIDENT_CONTRIBUTORS.CONTRIBUTOR = 'Y') AND .
                    values = DirectCast(searchCriteria.GetByIndex(i), ArrayList)
                    whereClause.Append("(")
                    ' Each ArrayList element is converted to String by the typed loop variable, so
                    ' the list is expected to hold strings.
                    For Each additonal In values
                        whereClause.Append("ACCIDENT_CONTRIBUTORS.CONTRIBUTOR = '" & SqlText(additonal) & "' OR ")
                    Next
                    ' Cuts the four characters of the last " OR ". This trim assumes at least one
                    ' code was appended.
                    whereClause.Remove(whereClause.Length - 4, 4)
                    whereClause.Append(") AND ")
                Case "AccidentUser1"
                    whereClause.Append("ACCIDENTS.USER1 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentUser2"
                    whereClause.Append("ACCIDENTS.USER2 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentUser3"
                    whereClause.Append("ACCIDENTS.USER3 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentUser4"
                    whereClause.Append("ACCIDENTS.USER4 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentUser5"
                    whereClause.Append("ACCIDENTS.USER5 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentUser6"
                    whereClause.Append("ACCIDENTS.USER6 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentUser7"
                    whereClause.Append("ACCIDENTS.USER7 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "AccidentUserDate1"
                    ' The two accident user dates are compared for exact equality as # literals,
                    ' unlike the range pairs above.
                    whereClause.Append("ACCIDENTS.USERDT1 = #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "AccidentUserDate2"
                    whereClause.Append("ACCIDENTS.USERDT2 = #" & searchCriteria.GetValueString(i) & "# AND ")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Builds the reminder-specific part of a WHERE clause under the same append-then-trim rules as
    ''' the other builders. Its keys (Type, Category, TransType) differ from the employee builder's,
    ''' so SearchReminders can run both builders over one criteria set. The parameters are ByRef but
    ''' are never reassigned, so callers see only the appended text.
    ''' </summary>
    Public Shared Sub BuildReminderSearchWhereClause(ByRef searchCriteria As Gecko.DAL.SearchCriteria, ByRef whereClause As System.Text.StringBuilder)
        Dim i As Integer
        Dim key As String
        Dim value As String
        For i = 0 To searchCriteria.Count - 1
            key = searchCriteria.GetKeyString(i)
            Select Case key
                Case "Type"
                    whereClause.Append("EMPTRANSACTIONS.TYPE = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "Category"
                    whereClause.Append("REMINDER.CATEGORY = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "TransType"
                    ' TransType picks one of several preset due-date filters. A value not listed
                    ' here adds nothing.
                    value = searchCriteria.GetValueString(i)
                    Select Case value
                        Case "Pending"
                            ' Pending means only "not completed", whatever the due date.
                            whereClause.Append("COMPLETED = FALSE AND ")
                        Case "Overdue"
                            ' Overdue compares against the current date and time, formatted
                            ' month-first by SqlDate so Jet reads it the same under any locale.
                            whereClause.Append("DUEDT < #" & SqlDate(Date.Now) & "# AND COMPLETED = FALSE AND ")
                        Case "Custom"
                            ' In Jet, subtracting Date() from a date gives the number of days
                            ' between them, so this keeps incomplete reminders due between today
                            ' and CustomLength days ahead. With CustomLength 30, a reminder due in
                            ' 10 days passes, because 10 <= 30 and 10 >= 0. One due 2 days ago
                            ' fails, because -2 < 0. CustomLength is read from the same criteria
                            ' by key, so it must be present when TransType is Custom.
                            whereClause.Append("(DUEDT - Date()) <= " & searchCriteria.Item("CustomLength").ToString() & " AND (DUEDT - DATE()) >= 0 AND COMPLETED = FALSE AND ")
                        Case "Warning"
                            ' Each reminder type supplies its own window in WARNING_PD. Unlike
                            ' Custom there is no lower bound, so incomplete reminders already past
                            ' due also qualify.
                            whereClause.Append("(DUEDT - DATE()) <= REMINDER.WARNING_PD AND COMPLETED = FALSE AND ")
                        Case "DueDt"
                            ' DueST and DueEnd are read by key and inserted verbatim as #
                            ' literals, so both must be present and already formatted as Jet
                            ' dates. The pair is parenthesised as one condition.
                            whereClause.Append("(DUEDT >= #" & searchCriteria.Item("DueST").ToString & "# AND DUEDT <= #" & searchCriteria.Item("DueEnd").ToString & "#) AND ")
                    End Select
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Builds the employee part of a WHERE clause, referring to columns through the EMPLOYEE name.
    ''' Every search and saved-query method in this class calls it, so each of those queries must
    ''' expose a table or alias called EMPLOYEE. Any new key added here must not clash with keys the
    ''' other builders read.
    ''' </summary>
    Public Shared Sub BuildEmployeeSearchWhereClause(ByRef searchCriteria As Gecko.DAL.SearchCriteria, ByRef whereClause As System.Text.StringBuilder)
        Dim i As Integer
        Dim key As String
        For i = 0 To searchCriteria.Count - 1
            key = searchCriteria.GetKeyString(i)
            Select Case key
                Case "FirstName"
                    ' First and last names are prefix matches, so "Sm" finds Smith and Smythe.
                    whereClause.Append("EMPLOYEE.FIRSTNAME LIKE '" & SqlText(searchCriteria.GetValueString(i)) & "%' AND ")
                Case "LastName"
                    whereClause.Append("EMPLOYEE.LASTNAME LIKE '" & SqlText(searchCriteria.GetValueString(i)) & "%' AND ")
                Case "DistrictID"
                    whereClause.Append("EMPLOYEE.EMPNUM_DISTRICT = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "SocSec"
                    whereClause.Append("EMPLOYEE.SOCSEC = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "Gender"
                    whereClause.Append("EMPLOYEE.GENDER = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "Ethnicity"
                    whereClause.Append("EMPLOYEE.ETHNICITY = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "EmpType"
                    ' EmpType carries an ArrayList of type codes that are ORed in one group, the
                    ' same way as accident factors. The list needs at least one entry for the
                    ' four-character trim below to remove an " OR ".
                    whereClause.Append("(")
                    For Each empType As String In DirectCast(searchCriteria.GetByIndex(i), ArrayList)
                        whereClause.Append("EMPLOYEE.EMPTYPE = '" & SqlText(empType) & "' OR ")
                    Next
                    whereClause.Remove(whereClause.Length - 4, 4)
                    whereClause.Append(") AND ")
                Case "Address"
                    ' SearchEntire switches both address lines between contains and starts-with
                    ' matching. It must be present whenever Address is.
                    If ((searchCriteria.Item("SearchEntire")))
                        whereClause.Append("(EMPLOYEE.ADDR1 LIKE '%" & SqlText(searchCriteria.GetValueString(i)) & "%' OR EMPLOYEE.ADDR2 LIKE '%" & SqlText(searchCriteria.GetValueString(i)) & "%') AND ")
                    Else
                        whereClause.Append("(EMPLOYEE.ADDR1 LIKE '" & SqlText(searchCriteria.GetValueString(i)) & "%' OR EMPLOYEE.ADDR2 LIKE '" & SqlText(searchCriteria.GetValueString(i)) & "%') AND ")
                    End If
                Case "Vehicle"
                    whereClause.Append("EMPLOYEE.VEHICLE = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "Division"
                    whereClause.Append("EMPLOYEE.DIVISION = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "Department"
                    whereClause.Append("EMPLOYEE.DEPARTMENT = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "VehicleType"
                    whereClause.Append("EMPLOYEE.VEHTYPE = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "Supervisor"
                    ' Supervisor holds the supervisor's internal EMPNUM and is compared as a
                    ' number.
                    whereClause.Append("EMPLOYEE.SUPERVISOR = " & searchCriteria.GetValueString(i) & " AND ")
                Case "Status"
                    whereClause.Append("EMPLOYEE.EMPSTATUS = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "Active"
                    ' Active goes in bare, so it must be a Jet Boolean literal.
                    whereClause.Append("EMPLOYEE.ACTIVE = " & searchCriteria.GetValueString(i) & " AND ")
                Case "LicState"
                    whereClause.Append("EMPLOYEE.LICSTATE = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "Seniority"
                    whereClause.Append("EMPLOYEE.SENIORITY = " & searchCriteria.GetValueString(i) & " AND ")
                Case "BirthdayStart"
                    whereClause.Append("EMPLOYEE.BIRTHDAY >= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "BirthdayEnd"
                    whereClause.Append("EMPLOYEE.BIRTHDAY <= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "HireStart"
                    whereClause.Append("EMPLOYEE.HIREDATE >= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "HireEnd"
                    whereClause.Append("EMPLOYEE.HIREDATE <= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "Birthday"
                    ' DATEPART('m', ...) yields the month number from 1 to 12, so a value of 7
                    ' finds everyone born in July of any year.
                    whereClause.Append("DATEPART('m', EMPLOYEE.BIRTHDAY) = " & searchCriteria.GetValueString(i) & " AND ")
                Case "LicStart"
                    whereClause.Append("EMPLOYEE.LICEXPDATE >= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "LicEnd"
                    whereClause.Append("EMPLOYEE.LICEXPDATE <= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "CertStart"
                    whereClause.Append("EMPLOYEE.CERTDATE >= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "CertEnd"
                    whereClause.Append("EMPLOYEE.CERTDATE <= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "InactiveStart"
                    whereClause.Append("EMPLOYEE.INACTDATE >= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "InactiveEnd"
                    whereClause.Append("EMPLOYEE.INACTDATE <= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "UserField1"
                    whereClause.Append("EMPLOYEE.USER1 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserField2"
                    whereClause.Append("EMPLOYEE.USER2 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserField3"
                    whereClause.Append("EMPLOYEE.USER3 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserField4"
                    whereClause.Append("EMPLOYEE.USER4 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserField5"
                    whereClause.Append("EMPLOYEE.USER5 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserField6"
                    whereClause.Append("EMPLOYEE.USER6 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserField7"
                    whereClause.Append("EMPLOYEE.USER7 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserField8"
                    whereClause.Append("EMPLOYEE.USER8 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserField9"
                    whereClause.Append("EMPLOYEE.USER9 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserField10"
                    whereClause.Append("EMPLOYEE.USER10 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserDate1"
                    ' The user date fields are compared to quoted text, not to # date literals.
                    whereClause.Append("EMPLOYEE.USERDATE1 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserDate2"
                    whereClause.Append("EMPLOYEE.USERDATE2 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserDate3"
                    whereClause.Append("EMPLOYEE.USERDATE3 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserDate4"
                    whereClause.Append("EMPLOYEE.USERDATE4 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "UserDate5"
                    whereClause.Append("EMPLOYEE.USERDATE5 = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Adds absence filters under the same append-then-trim rules. SearchAbsences runs it after the
    ''' employee builder over the same criteria.
    ''' </summary>
    Public Shared Sub BuildAbsenceSearchWhereClause(ByRef searchCriteria As Gecko.DAL.SearchCriteria, ByRef whereClause As System.Text.StringBuilder)
        Dim i As Integer
        Dim key As String
        Dim additonal As String
        Dim values As ArrayList
        For i = 0 To searchCriteria.Count - 1
            key = searchCriteria.GetKeyString(i)
            Select Case key
                Case "AbsenceCode"
                    ' The value "ALL" is a sentinel meaning every absence code, so no condition is
                    ' added.
                    If searchCriteria.GetValueString(i) <> "ALL" Then
                        whereClause.Append("EMPABSENCE_TRANS.ABSENCECD = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                    End If
                Case "AbsenceStart"
                    whereClause.Append("ABSENCEDATE >= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "AbsenceEnd"
                    whereClause.Append("ABSENCEDATE <= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "DayOfWeek"
                    ' DayOfWeek holds an ArrayList of weekday numbers from Jet's DATEPART('w'),
                    ' which by default counts Sunday as 1 and Saturday as 7. The numbers are ORed
                    ' so any listed day matches, and they are not quoted because the comparison is
                    ' numeric.
                    values = DirectCast(searchCriteria.GetByIndex(i), ArrayList)
                    whereClause.Append("(")
                    For Each additonal In values
                        whereClause.Append("DATEPART('w', ABSENCEDATE) = " & additonal & " OR ")
                    Next
                    whereClause.Remove(whereClause.Length - 4, 4)
                    whereClause.Append(") AND ")
                Case "UsdHrsGTMxHrs"
                    ' The mere presence of this key adds the condition and its value is never
                    ' read. It keeps employees whose consumed hours exceed their allowance for the
                    ' code.
                    whereClause.Append("EMPABSENCE.CONSUMEDHRS > EMPABSENCE.MAXHRS AND ")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Adds training filters. SearchTraining runs it after the employee builder, so bare names such
    ''' as LOCATION, HRS and GROUPID must resolve unambiguously in that query's joins.
    ''' </summary>
    Public Shared Sub BuildTrainingSearchWhereClause(ByRef searchCriteria As Gecko.DAL.SearchCriteria, ByRef whereClause As System.Text.StringBuilder)
        Dim i As Integer
        Dim key As String
        For i = 0 To searchCriteria.Count - 1
            key = searchCriteria.GetKeyString(i)
            Select Case key
                Case "TrainingCode"
                    whereClause.Append("EMPTRAIN_TRANS.TRAININGCODE = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "TrainingInstructor"
                    ' The instructor is an internal EMPNUM and is compared as a number.
                    whereClause.Append("INSTR_EMPNUM = " & searchCriteria.GetValueString(i) & " AND ")
                Case "TrainingLocation"
                    ' TrainingSearchEntire selects contains or starts-with matching for the
                    ' location, in the same way as the other search flags.
                    If ((searchCriteria.Item("TrainingSearchEntire")))
                        whereClause.Append("LOCATION LIKE '%" & SqlText(searchCriteria.GetValueString(i)) & "%' AND ")
                    Else
                        whereClause.Append("LOCATION LIKE '" & SqlText(searchCriteria.GetValueString(i)) & "%' AND ")
                    End If
                Case "TrainingStart"
                    whereClause.Append("TRAININGDT >= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "TrainingEnd"
                    whereClause.Append("TRAININGDT <= #" & searchCriteria.GetValueString(i) & "# AND ")
                Case "MinHours"
                    ' MinHours and MaxHours are inclusive bounds on the session's HRS and are
                    ' inserted as numbers.
                    whereClause.Append("HRS >= " & searchCriteria.GetValueString(i) & " AND ")
                Case "MaxHours"
                    whereClause.Append("HRS <= " & searchCriteria.GetValueString(i) & " AND ")
                Case "GroupID"
                    whereClause.Append("GROUPID = " & searchCriteria.GetValueString(i) & " AND ")
            End Select
        Next
    End Sub

#End Region

#Region "Search (Reports)"
    ''' <summary>
    ''' Returns an employee list filtered by criteria and sorted by the caller's columns. The WHERE
    ''' text starts as " WHERE " (7 characters) and the ORDER BY text as " ORDER BY " (10
    ''' characters). Trimming 5 and 2 characters later leaves telltale lengths that show whether
    ''' anything was added. The order entries are pasted in as raw column expressions.
    ''' </summary>
    Public Function SearchEmployees(ByRef searchCriteria As Gecko.DAL.SearchCriteria, ByRef orderByList As ArrayList) As IDataReader
        ' Jet requires nested joins to be parenthesised one pair at a time. The inner join to
        ' EMPTYPE drops employees whose type has no matching row. The left joins keep employees
        ' without a vehicle, status or supervisor. SUPERVISOR is a second copy of EMPLOYEE joined
        ' on the supervisor's internal number.
        Dim SQL As New StringBuilder(("SELECT EMPLOYEE.EMPNUM_DISTRICT, EMPLOYEE.LASTNAME, EMPLOYEE.FIRSTNAME, EMPTYPE.ETYPEDESC, EMPLOYEE.PHONE, EMPLOYEE.ADDR1, EMPLOYEE.CITY, EMPLOYEE.ZIP, EMPLOYEE.EMPNUM FROM (((EMPTYPE INNER JOIN EMPLOYEE ON EMPTYPE.EMPTYPE = EMPLOYEE.EMPTYPE) LEFT JOIN VEHICLE ON VEHICLE.VEHICLE = EMPLOYEE.VEHICLE) LEFT JOIN EMPSTATUS ON EMPSTATUS.EMPSTATUS = EMPLOYEE.EMPSTATUS) LEFT JOIN EMPLOYEE AS SUPERVISOR ON EMPLOYEE.SUPERVISOR = SUPERVISOR.EMPNUM"))
        Dim WhereClause As New StringBuilder(" WHERE ")
        Dim OrderByClause As New StringBuilder(" ORDER BY ")
        BuildEmployeeSearchWhereClause(searchCriteria, WhereClause)
        Dim i As Integer
        If (Not orderByList Is Nothing) Then
            For i = 0 To orderByList.Count - 1
                OrderByClause.Append((orderByList.Item(i).ToString & ", "))
            Next
        End If
        ' When conditions exist this removes the trailing " AND ". When none were added it cuts
        ' "HERE " from " WHERE ", leaving " W" of length 2, which is what the tests below look
        ' for.
        WhereClause.Remove((WhereClause.Length - 5), 5)
        ' The same idea applies to the sort text: with columns it drops the final ", ", and with
        ' none " ORDER BY " shrinks to " ORDER B" (8 characters).
        OrderByClause.Remove((OrderByClause.Length - 2), 2)
        ' A WHERE text longer than 7 means real conditions, and an ORDER BY text longer than 10
        ' means real sort columns. For example, no criteria and a sort of LASTNAME gives lengths 2
        ' and 18, so the second branch sends only the ORDER BY.
        If ((WhereClause.Length > 7) Or (OrderByClause.Length > 10)) Then
            If ((WhereClause.Length > 7) And (OrderByClause.Length < 11)) Then
                Return GetDataReader(SQL.ToString & WhereClause.ToString)
            ElseIf ((WhereClause.Length = 2) And (OrderByClause.Length > 10)) Then
                Return GetDataReader(SQL.ToString & OrderByClause.ToString)
            Else
                Return GetDataReader(SQL.ToString & WhereClause.ToString & OrderByClause.ToString)
            End If
        Else
            ' Neither filters nor sorting were supplied, so the bare SELECT is used.
            Return GetDataReader(SQL.ToString)
        End If
    End Function

    ''' <summary>
    ''' Lists reminder transactions with employee names, running the reminder builder and then the
    ''' employee builder into one WHERE text. The transaction joins to its reminder type on both
    ''' TYPE and CATEGORY. EMPLOYEE is a left join, so a transaction with no matching employee keeps
    ''' a row with empty name columns.
    ''' </summary>
    Public Function SearchReminders(ByRef searchCriteria As Gecko.DAL.SearchCriteria, ByRef orderByList As ArrayList) As IDataReader
        Dim SQL As New StringBuilder(("SELECT EMPLOYEE.EMPNUM_DISTRICT, LASTNAME & ', ' & FIRSTNAME as NAME, REMINDER.TYPE, REMINDER.CATEGORY, DUEDT, EMPTRANSACTIONS.RQDHR, ACHIEVEDHR, COMPLETEDT, COMMENT, EMPLOYEE.EMPNUM, ID FROM (REMINDER INNER JOIN EMPTRANSACTIONS ON REMINDER.TYPE = EMPTRANSACTIONS.TYPE AND REMINDER.CATEGORY = EMPTRANSACTIONS.CATEGORY) LEFT JOIN EMPLOYEE ON EMPLOYEE.EMPNUM = EMPTRANSACTIONS.EMPNUM"))
        Dim WhereClause As New StringBuilder(" WHERE ")
        Dim OrderByClause As New StringBuilder(" ORDER BY ")
        BuildReminderSearchWhereClause(searchCriteria, WhereClause)
        BuildEmployeeSearchWhereClause(searchCriteria, WhereClause)
        Dim i As Integer
        If (Not orderByList Is Nothing) Then
            For i = 0 To orderByList.Count - 1
                ' Blank entries in the sort list are skipped, so a caller may pass unused sort
                ' slots as empty strings. The branch tests below rely on the same 7/2 and 10
                ' lengths as SearchEmployees.
                If (orderByList.Item(i).ToString.Length > 0) Then
                    OrderByClause.Append((orderByList.Item(i).ToString & ", "))
                End If
            Next
        End If
        WhereClause.Remove((WhereClause.Length - 5), 5)
        OrderByClause.Remove((OrderByClause.Length - 2), 2)
        If ((WhereClause.Length > 7) Or (OrderByClause.Length > 10)) Then
            If ((WhereClause.Length > 7) And (OrderByClause.Length < 11)) Then
                Return GetDataReader(SQL.ToString & WhereClause.ToString)
            ElseIf ((WhereClause.Length = 2) And (OrderByClause.Length > 10)) Then
                Return GetDataReader(SQL.ToString & OrderByClause.ToString)
            Else
                Return GetDataReader(SQL.ToString & WhereClause.ToString & OrderByClause.ToString)
            End If
        Else
            Return GetDataReader(SQL.ToString)
        End If
    End Function

    ''' <summary>
    ''' Lists training sessions with the trainee and instructor. EMPLOYEE appears twice: as EMPLOYEE
    ''' for the trainee, which the employee builder filters on, and as EMP for the instructor. The
    ''' instructor join is an inner join, so sessions whose INSTR_EMPNUM matches no employee are
    ''' left out. REMINDER is joined on TYPE = TRAININGCODE only to fetch a description.
    ''' </summary>
    Public Function SearchTraining(ByRef searchCriteria As SearchCriteria, ByRef orderByList As ArrayList) As IDataReader
        Dim sql As New StringBuilder(("SELECT EMPLOYEE.EMPNUM_DISTRICT, EMPLOYEE.LASTNAME & ', ' & EMPLOYEE.FIRSTNAME as NAME, TRAININGDT, EMP.LASTNAME & ', ' & EMP.FIRSTNAME as INSTRUCTOR, HRS, LOCATION, REMINDER.DESCRIPTION, UNITS, INSERVICECD, BUS, TCC, BTWCD, BRAKECD, EQUIPCD, PROFICIENT, COMMENT, EMPLOYEE.EMPNUM, EMPTRAIN_TRANSID FROM ((EMPTRAIN_TRANS INNER JOIN EMPLOYEE AS EMPLOYEE ON EMPTRAIN_TRANS.EMPNUM = EMPLOYEE.EMPNUM) INNER JOIN EMPLOYEE AS EMP ON EMPTRAIN_TRANS.INSTR_EMPNUM = EMP.EMPNUM) LEFT JOIN REMINDER ON REMINDER.TYPE = EMPTRAIN_TRANS.TRAININGCODE"))
        Dim WhereClause As New StringBuilder(" WHERE ")
        Dim OrderByClause As New StringBuilder(" ORDER BY ")
        BuildEmployeeSearchWhereClause(searchCriteria, WhereClause)
        ' Employee conditions come first and training conditions follow, in one WHERE text trimmed
        ' once below.
        BuildTrainingSearchWhereClause(searchCriteria, WhereClause)
        Dim i As Integer
        If (Not orderByList Is Nothing) Then
            For i = 0 To orderByList.Count - 1
                If (orderByList.Item(i).ToString.Length > 0) Then
                    OrderByClause.Append((orderByList.Item(i).ToString & ", "))
                End If
            Next
        End If
        WhereClause.Remove((WhereClause.Length - 5), 5)
        OrderByClause.Remove((OrderByClause.Length - 2), 2)
        If ((WhereClause.Length > 7) Or (OrderByClause.Length > 10)) Then
            If ((WhereClause.Length > 7) And (OrderByClause.Length < 11)) Then
                Return GetDataReader((sql.ToString & WhereClause.ToString))
            ElseIf ((WhereClause.Length = 2) And (OrderByClause.Length > 10)) Then
                Return GetDataReader((sql.ToString & OrderByClause.ToString))
            Else
                Return GetDataReader((sql.ToString & WhereClause.ToString & OrderByClause.ToString))
            End If
        Else
            Return GetDataReader(sql.ToString)
        End If
    End Function

    ''' <summary>
    ''' Lists absence entries with each employee's allowance and consumed hours for that code. The
    ''' sort order is fixed, so only the WHERE text needs the length test. NAME is built with +,
    ''' which in Jet yields Null when either part is Null, whereas &amp; would treat the Null as
    ''' empty.
    ''' </summary>
    Public Function SearchAbsences(ByRef searchCriteria As SearchCriteria) As IDataReader
        ' EMPABSENCE is joined on both code and employee, so each entry carries the allowance row
        ' of its own employee and code. DAYOFWEEK uses the same DATEPART('w') numbering that the
        ' DayOfWeek filter compares against.
        Dim SQL As New StringBuilder(("SELECT EMPLOYEE.EMPNUM_DISTRICT, EMPLOYEE.LASTNAME + ', ' + EMPLOYEE.FIRSTNAME AS NAME, EMPABSENCE_TRANS.ABSENCECD, ABSENCEDATE, DATEPART('w', ABSENCEDATE) AS DAYOFWEEK, HRS, EMPABSENCE.CONSUMEDHRS, EMPABSENCE.MAXHRS, PAY_TRANSID, EMPABSENCE_TRANSID, EMPLOYEE.EMPNUM FROM ((EMPABSENCE INNER JOIN EMPABSENCE_TRANS ON EMPABSENCE.ABSENCECD = EMPABSENCE_TRANS.ABSENCECD AND EMPABSENCE.EMPNUM = EMPABSENCE_TRANS.EMPNUM) LEFT JOIN EMPLOYEE ON EMPLOYEE.EMPNUM = EMPABSENCE_TRANS.EMPNUM)"))
        Dim WhereClause As New StringBuilder(" WHERE ")
        Dim OrderbyClause As String = " ORDER BY LASTNAME, FIRSTNAME, EMPABSENCE_TRANS.ABSENCECD, ABSENCEDATE"
        BuildEmployeeSearchWhereClause(searchCriteria, WhereClause)
        BuildAbsenceSearchWhereClause(searchCriteria, WhereClause)
        WhereClause.Remove((WhereClause.Length - 5), 5)
        ' After the trim, " W" (length 2) means no conditions, so the statement goes out with only
        ' the fixed ORDER BY.
        If (WhereClause.Length > 7) Then
            Return GetDataReader((SQL.ToString & WhereClause.ToString + OrderbyClause))
        Else
            Return GetDataReader((SQL.ToString + OrderbyClause))
        End If
    End Function

    ''' <summary>
    ''' Lists accidents with the driver's name. The left join to ACCIDENT_CONTRIBUTORS exists so the
    ''' AccidentFactors filter can reach contributor codes. It also yields one row per contributor,
    ''' and SELECT DISTINCT folds these back to one row per accident because no contributor column
    ''' is selected. The sort order is fixed.
    ''' </summary>
    Public Function SearchAccidents(ByRef searchCriteria As Gecko.DAL.SearchCriteria, ByRef orderByList As ArrayList) As IDataReader
        Dim SQL As New StringBuilder(("SELECT DISTINCT ACCIDENTDT, ACCIDENT_TIME, ACCIDENT_TYPE, ACCIDENTS.ADDR1 & ', ' & ACCIDENTS.CITY & ' ' & ACCIDENTS.STATE as LOCATION, ACCIDENTS.VEHICLE, EMPLOYEE.EMPNUM_DISTRICT,  LASTNAME & ', ' & FIRSTNAME as NAME, ACCIDENTS.INT_ACCIDENTNUM, EMPLOYEE.EMPNUM FROM (ACCIDENTS INNER JOIN EMPLOYEE ON EMPLOYEE.EMPNUM = ACCIDENTS.EMPNUM) LEFT JOIN ACCIDENT_CONTRIBUTORS ON ACCIDENT_CONTRIBUTORS.INT_ACCIDENTNUM = ACCIDENTS.INT_ACCIDENTNUM"))
        Dim WhereClause As New StringBuilder(" WHERE ")
        Dim OrderbyClause As String = " ORDER BY ACCIDENTDT, ACCIDENT_TIME, ACCIDENT_TYPE"
        ' Accident conditions go first and employee conditions after, both against the same
        ' criteria object.
        BuildAccidentSearchWhereClause(searchCriteria, WhereClause)
        BuildEmployeeSearchWhereClause(searchCriteria, WhereClause)
        WhereClause.Remove((WhereClause.Length - 5), 5)
        If (WhereClause.Length > 7) Then
            Return GetDataReader((SQL.ToString & WhereClause.ToString + OrderbyClause))
        Else
            Return GetDataReader((SQL.ToString + OrderbyClause))
        End If
    End Function

    ''' <summary>
    ''' Replaces the saved Jet query qryEmployeeSearch with one holding the current employee
    ''' criteria. CREATE PROC and DROP PROC are Jet's DDL for stored queries, so the result persists
    ''' in the database after this call returns.
    ''' </summary>
    Public Sub CreateEmployeeQuery(ByVal searchCriteria As Gecko.DAL.SearchCriteria)
        Dim WhereClause As New StringBuilder(" WHERE ")
        BuildEmployeeSearchWhereClause(searchCriteria, WhereClause)
        ' Appended after the criteria so the saved query only returns employees whose four address
        ' columns are all filled in. It ends in " AND " so the same five-character trim works.
        WhereClause.Append("isNULL(EMPLOYEE.ADDR1) = FALSE AND isNULL(EMPLOYEE.CITY) = FALSE AND isNULL(EMPLOYEE.STATE) = FALSE AND isNULL(EMPLOYEE.ZIP) = FALSE AND ")
        WhereClause.Remove((WhereClause.Length - 5), 5)
        ' Dropping an existing query of that name is attempted first and any error is ignored.
        ' This lets the first run, when the query does not yet exist, carry on to the CREATE.
        Try : ExecuteNonQuery("DROP PROC qryEmployeeSearch") : Catch ex As Exception : End Try
        If (WhereClause.Length > 7) Then
            ExecuteNonQuery("CREATE PROC qryEmployeeSearch AS SELECT EMPNUM, LASTNAME + ', ' + FIRSTNAME As NAME, EMPLOYEE.ADDR1, EMPLOYEE.CITY, EMPLOYEE.STATE, EMPLOYEE.ZIP FROM EMPLOYEE" & WhereClause.ToString)
        Else
            ExecuteNonQuery("CREATE PROC qryEmployeeSearch AS SELECT EMPNUM, LASTNAME + ', ' + FIRSTNAME As NAME, EMPLOYEE.ADDR1, EMPLOYEE.CITY, EMPLOYEE.STATE, EMPLOYEE.ZIP FROM EMPLOYEE")
        End If
    End Sub

    ''' <summary>
    ''' Same drop-and-recreate cycle for qryAccidentSearch, combining the employee and accident
    ''' builders. The inner join makes EMPLOYEE available to the employee conditions.
    ''' </summary>
    Public Sub CreateAccidentQuery(ByVal searchCriteria As Gecko.DAL.SearchCriteria)
        Dim WhereClause As New StringBuilder(" WHERE ")
        BuildEmployeeSearchWhereClause(searchCriteria, WhereClause)
        BuildAccidentSearchWhereClause(searchCriteria, WhereClause)
        WhereClause.Remove((WhereClause.Length - 5), 5)
        Try : ExecuteNonQuery("DROP PROC qryAccidentSearch") : Catch ex As Exception : End Try
        If (WhereClause.Length > 7) Then
            ExecuteNonQuery("CREATE PROC qryAccidentSearch AS SELECT INT_ACCIDENTNUM, ACCIDENTS.VEHICLE, ACCIDENTS.ADDR1, ACCIDENTS.CITY, ACCIDENTS.ZIP FROM ACCIDENTS INNER JOIN EMPLOYEE ON EMPLOYEE.EMPNUM = ACCIDENTS.EMPNUM" & WhereClause.ToString)
        Else
            ExecuteNonQuery("CREATE PROC qryAccidentSearch AS SELECT INT_ACCIDENTNUM, ACCIDENTS.VEHICLE, ACCIDENTS.ADDR1, ACCIDENTS.CITY, ACCIDENTS.ZIP FROM ACCIDENTS INNER JOIN EMPLOYEE ON EMPLOYEE.EMPNUM = ACCIDENTS.EMPNUM")
        End If
    End Sub

#End Region

#Region " Additional Phones "

    Public Sub DeleteAdditionalPhone(ByVal phoneRecordID As Integer)
        ExecuteNonQuery("DELETE FROM EMPPHONEADDR WHERE PHONEADDRID = " & phoneRecordID)
    End Sub

    Public Sub UpdateAdditionalPhone(ByVal parameterCollection As ArrayList)
        ' The same parameter collection feeds both the generated SQL text and the attached
        ' parameters. OleDb binds ? placeholders by position, so both calls must see the list in
        ' one order.
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("EMPPHONEADDR", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub CreateAdditionalPhone(ByVal parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("EMPPHONEADDR", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Function GetAdditionalPhoneDetails(ByVal phoneID As Integer) As IDataReader
        ' Fetches one phone/address record by its own key. GetAddtionalPhoneList below fetches all
        ' records of one employee.
        Return GetDataReader("SELECT * FROM EMPPHONEADDR WHERE PHONEADDRID = " & phoneID)
    End Function

    Public Function GetAddtionalPhoneList(ByVal employeeID As Integer) As IDataReader
        Return GetDataReader("SELECT DESCRIPTION, PHONE, ADDR1, PHONEADDRID FROM EMPPHONEADDR WHERE EMPNUM = " & employeeID)
    End Function

#End Region

#Region " Details "

    Public Function GetEmployeeDetails(ByRef employeeID As Integer) As IDataReader
        ' EMPLOYEE is joined to itself as SUPERVISOR so the supervisor's district number comes
        ' back alongside the employee's own columns. The left join keeps employees who have no
        ' supervisor.
        Return GetDataReader("SELECT EMPLOYEE.*, SUPERVISOR.EMPNUM_DISTRICT FROM EMPLOYEE LEFT JOIN EMPLOYEE AS SUPERVISOR ON SUPERVISOR.EMPNUM = EMPLOYEE.SUPERVISOR WHERE EMPLOYEE.EMPNUM = " & employeeID)
    End Function

    Public Sub UpdateEmployeeDetails(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("EMPLOYEE", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub CreateEmployeeDetails(ByVal parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("EMPLOYEE", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        OleGeneric.GenerateSQLString(cmd, parameterCollection)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Function VerifyUniqueEmployeeNumber(ByVal employeeNumber As String) As Boolean
        Dim count As Object
        ' SELECT TRUE returns Jet's True (nonzero) when a row with that district number exists,
        ' and nothing when none does.
        count = OleGeneric.ExecuteScalar("SELECT TRUE FROM EMPLOYEE WHERE EMPNUM_DISTRICT = '" & SqlText(employeeNumber) & "'")
        ' A scalar that converts to zero means no employee already uses this district number, so
        ' it counts as unique.
        If Convert.ToInt16(count) = 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Returns the captions for the user-defined fields. The final query cross-joins DISTRICT and
    ''' DISTRICT_EMPMGMT with no join condition, so it yields rows only if both tables have at least
    ''' one. For that reason an empty placeholder row is inserted into whichever table is empty
    ''' first. With one row in each, the reader has exactly one row.
    ''' </summary>
    Public Function GetUserDefinedFields() As IDataReader
        If CInt(OleGeneric.ExecuteScalar("SELECT COUNT(*) FROM DISTRICT_EMPMGMT")) <= 0 Then
            ExecuteNonQuery("INSERT INTO DISTRICT_EMPMGMT (USERCAPT6) VALUES (null)")
        End If
        If CInt(OleGeneric.ExecuteScalar("SELECT COUNT(*) FROM DISTRICT")) <= 0 Then
            ExecuteNonQuery("INSERT INTO DISTRICT (DISTNAME) VALUES (null)")
        End If
        Return GetDataReader("SELECT DISTRICT.ID, USERCAPT1, USERCAPT2, USERCAPT3, USERCAPT4, USERCAPT5, USERCAPT6, USERCAPT7, USERCAPT8, USERCAPT9, USERCAPT10, USERDATECAPT1, USERDATECAPT2, USERDATECAPT3, USERDATECAPT4, USERDATECAPT5, ACCUSERCAPT1, ACCUSERCAPT2, ACCUSERCAPT3, ACCUSERCAPT4, ACCUSERCAPT5, ACCUSERCAPT6, ACCUSERCAPT7, ACCUSERDATECAPT1, ACCUSERDATECAPT2 FROM DISTRICT, DISTRICT_EMPMGMT")
    End Function

    Public Function GetUserDefinedFieldTypes(ByVal fieldName As String) As IDataReader
        ' fieldName is used as a column name and appears twice, giving a value column and a
        ' display column in the two-column shape the list methods return. Rows where the field is
        ' Null are excluded.
        Return GetDataReader("SELECT DISTINCT " & fieldName & ", " & fieldName & " FROM EMPLOYEE WHERE NOT isNull(" & fieldName & ")")
    End Function

    ''' <summary>
    ''' Removes an employee together with the rows in six tables that reference it by EMPNUM. Each
    ''' delete is its own statement, run in the order shown, and the EMPLOYEE row goes last after
    ''' those child rows.
    ''' </summary>
    Public Sub DeleteAllEmployeeRecords(ByVal recordID As Integer)
        ExecuteNonQuery("DELETE FROM EMPTRANSACTIONS WHERE EMPNUM = " & recordID)
        ExecuteNonQuery("DELETE FROM EMPNOTES WHERE EMPNUM = " & recordID)
        ExecuteNonQuery("DELETE FROM ACCIDENTS WHERE EMPNUM = " & recordID)
        ExecuteNonQuery("DELETE FROM EMPABSENCE_TRANS WHERE EMPNUM = " & recordID)
        ExecuteNonQuery("DELETE FROM EMPTRAIN_TRANS WHERE EMPNUM = " & recordID)
        ExecuteNonQuery("DELETE FROM EMPROUTE WHERE EMPNUM = " & recordID)
        ExecuteNonQuery("DELETE FROM EMPLOYEE WHERE EMPNUM = " & recordID)
    End Sub

    ''' <summary>
    ''' Shared, and it reads through OleGeneric.GetDataReader, so it can be used without an
    ''' EmpManager instance. It reads the first row, copies the district number and closes the
    ''' reader before returning. A Nothing reader gives Nothing.
    ''' </summary>
    Public Shared Function GetEmployeeDistrictNumber(ByRef employeeID As Integer) As String
        Dim dataReader As IDataReader
        Dim districtNumber As String
        dataReader = OleGeneric.GetDataReader("SELECT EMPNUM_DISTRICT FROM EMPLOYEE WHERE EMPNUM = " & employeeID)
        If (Not dataReader Is Nothing) Then
            dataReader.Read()
            districtNumber = Convert.ToString(dataReader.Item("EMPNUM_DISTRICT"))
            dataReader.Close()
            Return districtNumber
        End If
        Return Nothing
    End Function

    Public Function GetEmployeesByStatus(ByVal statusType As String, ByVal active As Boolean) As IDataReader
        ' VB turns the Boolean into the text True or False, which Jet accepts as a literal. The
        ' overloads below give status only, everything, and active flag only.
        Return GetDataReader("SELECT EMPNUM FROM EMPLOYEE WHERE EMPSTATUS = '" & SqlText(statusType) & "' AND ACTIVE = " & active)
    End Function

    Public Function GetEmployeesByStatus(ByVal statusType As String) As IDataReader
        Return GetDataReader("SELECT EMPNUM FROM EMPLOYEE WHERE EMPSTATUS = '" & SqlText(statusType) & "'")
    End Function

    Public Function GetEmployeesByStatus() As IDataReader
        Return GetDataReader("SELECT EMPNUM FROM EMPLOYEE")
    End Function

    Public Function GetEmployeesByStatus(ByVal active As Boolean) As IDataReader
        Return GetDataReader("SELECT EMPNUM FROM EMPLOYEE WHERE ACTIVE = " & active)
    End Function

    Public Function GetInternalEmployeeID(ByVal districtID As String) As String
        Dim result As Object
        ' Maps a district employee number to the internal EMPNUM.
        result = ExecuteScalar("SELECT EMPNUM FROM EMPLOYEE WHERE EMPNUM_DISTRICT = '" & SqlText(districtID) & "'")
        ' Convert.ToString turns Nothing and DBNull into an empty string, so an unknown district
        ' number comes back as "" rather than failing.
        Return Convert.ToString(result)
    End Function

#End Region

#Region " Employee Notes "

    Public Function GetNotes(ByRef employeeID As Integer) As DataSet
        Return OleGeneric.GetDataSet("SELECT * FROM EMPNOTES WHERE EMPNUM = " & employeeID)
    End Function

    ''' <summary>
    ''' Saves added, edited and deleted note rows for one employee from a DataSet, presumably loaded
    ''' by GetNotes. Update works on the DataTable named "Table", which is the name DataAdapter.Fill
    ''' gives the first table by default. The return value is the number of rows written, or 0 when
    ''' an error was caught.
    ''' </summary>
    Public Function UpdateNotes(ByRef data As DataSet, ByRef employeeID As Integer) As Integer
        ' Uses a fresh connection rather than the instance's open one. A DataAdapter opens a
        ' closed connection for Update itself and closes it afterwards.
        Dim conn As OleDbConnection = OleGeneric.GetConnection()
        Dim da As New OleDbDataAdapter("SELECT * FROM EMPNOTES WHERE EMPNUM = " & employeeID, conn)
        ' The command builder only generates commands that are still unset. Insert, Update and
        ' Delete are all assigned explicitly below, so those explicit versions are the ones used.
        Dim cb As New OleDbCommandBuilder(da)
        Dim count As Integer
        Dim parameter As OleDbParameter
        ' EMPNUM is written into the command text from employeeID, so every inserted note is
        ' attached to that employee whatever the row holds. The four ? placeholders follow for
        ' value, date, time and entered-by.
        da.InsertCommand = New OleDbCommand("INSERT INTO EMPNOTES (EMPNUM, NOTEVALUE, NOTEDATE,NOTETIME, ENTEREDBY) VALUES (" & employeeID & ", ?, ?, ?, ?)", conn)
        ' Parameters are added in placeholder order because OleDb binds by position and not by
        ' name. SourceColumn ties each parameter to a DataTable column so the adapter fills it
        ' from each row.
        parameter = da.InsertCommand.Parameters.Add("NOTEVALUE", OleDbType.VarChar)
        parameter.SourceColumn = "NoteValue"
        parameter.SourceVersion = DataRowVersion.Proposed

        parameter = da.InsertCommand.Parameters.Add("NOTEDATE", OleDbType.Date)
        parameter.SourceColumn = "NoteDate"
        parameter.SourceVersion = DataRowVersion.Proposed
        parameter = da.InsertCommand.Parameters.Add("NOTETIME", OleDbType.Date)

        parameter.SourceColumn = "NoteTime"
        parameter.SourceVersion = DataRowVersion.Proposed

        parameter = da.InsertCommand.Parameters.Add("USER", OleDbType.VarChar)
        parameter.SourceColumn = "ENTEREDBY"
        parameter.Value = "User"

        ' The update also re-sets EMPNUM from employeeID, then takes four row values and finally
        ' NOTEID for the WHERE.
        da.UpdateCommand = New OleDbCommand("UPDATE EMPNOTES SET EMPNUM = " & employeeID & ", NOTEVALUE = ?, NOTEDATE = ?, NOTETIME = ?, ENTEREDBY = ? WHERE NOTEID = ?", conn)

        parameter = da.UpdateCommand.Parameters.Add("NOTEVALUE", OleDbType.VarChar)
        parameter.SourceColumn = "NoteValue"
        parameter.SourceVersion = DataRowVersion.Current

        parameter = da.UpdateCommand.Parameters.Add("NOTEDATE", OleDbType.Date)

        parameter.SourceColumn = "NoteDate"
        parameter.SourceVersion = DataRowVersion.Current

        parameter = da.UpdateCommand.Parameters.Add("NOTETIME", OleDbType.Date)

        parameter.SourceColumn = "NoteTime"
        parameter.SourceVersion = DataRowVersion.Current

        parameter = da.UpdateCommand.Parameters.Add("USER", OleDbType.VarChar)
        parameter.SourceColumn = "ENTEREDBY"
        parameter.Value = "User"


        ' Added last to match the final ? in the WHERE. Reading the Original version finds the row
        ' by the key it was loaded with, even if NOTEID was changed in memory.
        parameter = da.UpdateCommand.Parameters.Add("NOTEID", OleDbType.VarChar)

        parameter.SourceColumn = "NoteID"
        parameter.SourceVersion = DataRowVersion.Original

        da.DeleteCommand = New OleDbCommand("DELETE FROM EMPNOTES WHERE NOTEID = ?", conn)
        parameter = da.DeleteCommand.Parameters.Add("NOTEID", OleDbType.VarChar)
        parameter.SourceColumn = "NoteID"
        parameter.SourceVersion = DataRowVersion.Proposed
        Try
            ' DataAdapter.Update stops at the first failing row by default, so rows written before
            ' an error stay written. The error is shown in a message box and swallowed, and count
            ' keeps its default 0.
            count = da.Update(data, "Table")
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        Return count
    End Function

#End Region

#Region " Employee Reminders "

    Public Sub CreateTransaction(ByVal parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("EMPTRANSACTIONS", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub DeleteTransaction(ByVal recordID As Integer)
        ExecuteNonQuery("DELETE FROM EMPTRANSACTIONS WHERE ID = " & recordID)
    End Sub

    ''' <summary>
    ''' DUE_EVERY of the reminder type is converted to a 16-bit integer.
    ''' </summary>
    Public Function GetTransactionDueEveryDate(ByVal transactionType As String) As Integer
        Dim result As Object
        result = OleGeneric.ExecuteScalar("SELECT DUE_EVERY FROM REMINDER WHERE TYPE = '" & SqlText(transactionType) & "'")
        Return Convert.ToInt16(result)
    End Function

    Public Function GetTransactionDetails(ByVal transactionID As Integer) As IDataReader
        Return GetDataReader("SELECT * FROM EMPTRANSACTIONS WHERE ID = " & transactionID)
    End Function

    ''' <summary>
    ''' Preset filters for SearchTransactions. Pending, Overdue, Custom and Warning use the same
    ''' conditions as the matching TransType strings in BuildReminderSearchWhereClause, and All adds
    ''' no filter.
    ''' </summary>
    Public Enum TransSearchType
        All
        Pending
        Overdue
        Warning
        Custom
    End Enum

    ''' <summary>
    ''' Lists one employee's reminder transactions. The base SQL already holds the WHERE on EMPNUM,
    ''' so the optional conditions start with " AND " instead of " WHERE ". After the five-character
    ''' trim an empty condition text has length 0. That is why the tests below use 0 where the other
    ''' searches use 7 and 2.
    ''' </summary>
    Public Function SearchTransactions(ByVal employeeID As Integer, ByRef searchCriteria As SearchCriteria, ByVal searchType As TransSearchType, ByRef orderByList As ArrayList) As IDataReader
        Dim SQL As New StringBuilder("SELECT EMPTRANSACTIONS.*, REMINDER.CATEGORY FROM REMINDER INNER JOIN EMPTRANSACTIONS ON REMINDER.TYPE = EMPTRANSACTIONS.TYPE AND REMINDER.CATEGORY = EMPTRANSACTIONS.CATEGORY WHERE EMPNUM = " & employeeID)
        Dim WhereClause As New StringBuilder(" AND ")
        Dim OrderByClause As New StringBuilder(" ORDER BY ")

        ' The preset filter is appended straight to the base SQL, so it applies even when no TYPE
        ' or CATEGORY criteria are given.
        Select Case searchType
            Case TransSearchType.All
            Case TransSearchType.Overdue
                SQL.Append(" AND DUEDT < #" & SqlDate(Date.Now) & "# AND COMPLETED = FALSE")
            Case TransSearchType.Pending
                SQL.Append(" AND COMPLETED = FALSE")
            Case TransSearchType.Custom
                ' Custom reads CustomLength from the criteria and keeps incomplete transactions
                ' due from today to that many days ahead.
                SQL.Append(" AND (DUEDT - Date()) <= " & (searchCriteria.Item("CustomLength").ToString()) & " AND (DUEDT - Date()) >= 0 AND COMPLETED = FALSE")
            Case TransSearchType.Warning
                SQL.Append(" AND (DUEDT - DATE()) <= REMINDER.WARNING_PD AND COMPLETED = FALSE")
        End Select
        Dim i As Integer
        Dim j As Integer
        Dim key As String
        For i = 0 To searchCriteria.Count - 1
            key = searchCriteria.GetKeyString(i)
            ' The keys here are upper-case TYPE and CATEGORY. VB's default string comparison in
            ' Select Case is case-sensitive, so the Type and Category keys read by the reminder
            ' builder are not picked up here.
            Select Case key
                Case "TYPE"
                    WhereClause.Append("EMPTRANSACTIONS.TYPE = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
                Case "CATEGORY"
                    WhereClause.Append("REMINDER.CATEGORY = '" & SqlText(searchCriteria.GetValueString(i)) & "' AND ")
            End Select
        Next
        If (Not orderByList Is Nothing) Then
            For j = 0 To orderByList.Count - 1
                If (orderByList.Item(j).ToString.Length > 0) Then
                    OrderByClause.Append((orderByList.Item(j).ToString & ", "))
                End If
            Next
        End If
        ' With one TYPE filter of X the text becomes " AND EMPTRANSACTIONS.TYPE = 'X' AND ", and
        ' this trim leaves " AND EMPTRANSACTIONS.TYPE = 'X'".
        WhereClause.Remove((WhereClause.Length - 5), 5)
        OrderByClause.Remove((OrderByClause.Length - 2), 2)
        If ((WhereClause.Length > 0) Or (OrderByClause.Length > 10)) Then
            If ((WhereClause.Length > 0) And (OrderByClause.Length < 11)) Then
                Return GetDataReader(SQL.ToString & WhereClause.ToString)
            ElseIf ((WhereClause.Length = 0) And (OrderByClause.Length > 10)) Then
                Return GetDataReader(SQL.ToString & OrderByClause.ToString)
            Else
                Return GetDataReader(SQL.ToString & WhereClause.ToString & OrderByClause.ToString)
            End If
        Else
            Return GetDataReader(SQL.ToString)
        End If


    End Function

    ''' <summary>
    ''' Returns three strings: index 0 is the reminder type's DESCRIPTION, index 1 is the category's
    ''' description from REMINDERCATEGORY, and index 2 is the category code. The reader stays open
    ''' while the second lookup runs and is closed only after the array has been assigned as the
    ''' result.
    ''' </summary>
    Public Function GetTransactionDescription(ByVal transactionType As String) As String()
        Dim categoryResult As Object
        Dim dataReader As IDataReader
        Dim categoryCD, type As String
        dataReader = GetDataReader("SELECT DESCRIPTION, CATEGORY FROM REMINDER WHERE TYPE = '" & SqlText(transactionType) & "'")
        dataReader.Read()
        categoryCD = Convert.ToString(dataReader.Item(0))
        categoryResult = OleGeneric.ExecuteScalar("SELECT DESCRIPTION FROM REMINDERCATEGORY WHERE CATEGORY = '" & SqlText(Convert.ToString(dataReader.Item(1))) & "'")
        type = Convert.ToString(categoryResult)
        ' Dim values(2) declares upper bound 2, giving three elements, indexes 0 to 2.
        Dim values(2) As String
        values(0) = categoryCD
        values(1) = type
        values(2) = Convert.ToString(dataReader.Item(1))
        GetTransactionDescription = values
        dataReader.Close()
    End Function

    Public Function HasLicenseTransaction(ByVal employeeNumber As Integer) As Boolean
        Dim result As Object
        ' Counts every transaction the employee has, of any type or category, and returns True
        ' when there is at least one.
        result = OleGeneric.ExecuteScalar("SELECT COUNT(*) FROM EMPTRANSACTIONS WHERE EMPNUM = " & employeeNumber & "")
        If Convert.ToInt16(result) > 0 Then Return True Else Return False
    End Function

    Public Function IsTransTypeActive(ByVal transactionType As String) As Boolean
        Dim result As Object
        result = OleGeneric.ExecuteScalar("SELECT COUNT(*) FROM REMINDER WHERE TYPE = '" & SqlText(transactionType) & "' AND ACTIVE = TRUE")
        If Convert.ToInt16(result) > 0 Then Return True Else Return False
    End Function

    Public Sub UpdateTransaction(ByRef parameterCollection As ArrayList, ByVal whereParams As ArrayList)
        ' The extra whereParams list supplies the WHERE columns. Both lists go to the SQL builder
        ' and to AttachParameters in the same order so the positional placeholders line up.
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("EMPTRANSACTIONS", parameterCollection, whereParams))
        OleGeneric.AttachParameters(parameterCollection, whereParams, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateTransaction(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("EMPTRANSACTIONS", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    ''' <summary>
    ''' Returns the type's AUTOSCHEDULE value only when it comes back as a String. Nothing, DBNull
    ''' or any other type yields "N"; for example, a Null AUTOSCHEDULE arrives as DBNull and gives
    ''' "N".
    ''' </summary>
    Public Function GetReminderAutoSchedule(ByVal category As String, ByVal type As String) As String
        Dim result As Object
        result = ExecuteScalar("SELECT AUTOSCHEDULE FROM REMINDER WHERE CATEGORY = '" & SqlText(category) & "' AND TYPE = '" & SqlText(type) & "'")
        If (Not result Is Nothing) Then
            If result.GetType().ToString() = "System.String" Then
                Return result.ToString()
            Else : Return "N"
            End If
        Else : Return "N"
        End If
    End Function

    Public Function GetNextReminderDetails(ByVal category As String, ByVal type As String) As IDataReader
        ' Supplies the next-transaction settings of a reminder type (next type, the date it is
        ' based on, interval, required hours) as one row.
        Return GetDataReader("SELECT NEXTTRANTYPE, NEXTTRANDTBASEDON, DUE_EVERY, RQDHR FROM REMINDER WHERE CATEGORY = '" & SqlText(category) & "' AND TYPE = '" & SqlText(type) & "'")
    End Function

    Public Function GetReminderCategory(ByVal type As String) As String
        Return OleGeneric.ExecuteScalar("SELECT CATEGORY FROM REMINDER WHERE TYPE = '" & SqlText(type) & "'")
    End Function

    Public Function GetReminderCategoryDescription(ByVal category As String) As String
        Dim sql As String
        sql = "SELECT DESCRIPTION FROM REMINDERCATEGORY WHERE CATEGORY = '" & SqlText(category) & "'"
        Return OleGeneric.ExecuteScalar(sql)
    End Function

    Public Function GetReminderTypeDescription(ByVal type As String, ByVal category As String) As Object
        Return OleGeneric.ExecuteScalar("SELECT DESCRIPTION FROM REMINDER WHERE TYPE = '" & SqlText(type) & "' AND CATEGORY = '" & SqlText(category) & "'")
    End Function

    Public Function GetReminderHours(ByVal category As String, ByVal type As String) As Object
        Return OleGeneric.ExecuteScalar("SELECT RQDHR FROM REMINDER WHERE CATEGORY = '" & SqlText(category) & "' AND TYPE = '" & SqlText(type) & "'")
    End Function

    Public Sub UpdateReminderHours(ByVal recordID As Integer, ByVal hours As Integer)
        ' IIF starts a Null total at the given hours and otherwise adds to it. For example, Null
        ' plus 4 gives 4, and a later call with 3 gives 7.
        ExecuteNonQuery("UPDATE EMPTRANSACTIONS SET ACHIEVEDHR = IIF(IsNULL(ACHIEVEDHR), " & hours & ", ACHIEVEDHR + " & hours & ") WHERE ID = " & recordID)
    End Sub

    Public Function GetTransactionHours(ByVal recordID As Integer) As IDataReader
        Return GetDataReader("SELECT RQDHR, ACHIEVEDHR FROM EMPTRANSACTIONS WHERE ID = " & recordID)
    End Function

    Public Function GetReminderDueDate(ByVal recordID As Integer) As Date
        Dim result As Object
        result = ExecuteScalar("SELECT DUEDT FROM EMPTRANSACTIONS WHERE ID = " & recordID)
        Return CType(result, Date)
    End Function

    Public Sub UpdateCompletedReminders(ByVal trainingDate As Date)
        ' Marks every incomplete transaction, for all employees, whose achieved hours have reached
        ' the required hours, and stamps it with trainingDate. RQDHR > 0 keeps transactions
        ' without an hour requirement from completing this way. For example, RQDHR 8 with
        ' ACHIEVEDHR 8 completes, while RQDHR 0 never does here.
        ExecuteNonQuery("UPDATE EMPTRANSACTIONS SET COMPLETED = TRUE, COMPLETEDT = #" & SqlDate(trainingDate) & "# WHERE ACHIEVEDHR >= RQDHR AND COMPLETED = FALSE AND RQDHR > 0")
    End Sub

    Public Function GetOpenReminders() As IDataReader
        ' Selects transactions not yet auto-scheduled (AUTOSCHEDNEXTTRAN is Null) that are either
        ' completed or due by now. The left join brings in each one's reminder-type settings for
        ' scheduling the next transaction.
        Return GetDataReader("SELECT ID, EMPNUM, EMPTRANSACTIONS.CATEGORY, NEXTTRANTYPE, AUTOSCHEDULE, NEXTTRANDTBASEDON, COMPLETED, DUEDT, COMPLETEDT FROM EMPTRANSACTIONS LEFT JOIN REMINDER ON EMPTRANSACTIONS.CATEGORY = REMINDER.CATEGORY AND EMPTRANSACTIONS.TYPE = REMINDER.TYPE WHERE isNull(AUTOSCHEDNEXTTRAN) = True AND (COMPLETED = TRUE OR DUEDT <= #" & SqlDate(Date.Now) & "#)")
    End Function

    Public Function GetRecordIDOfTransaction(ByRef type As String, ByRef category As String, ByRef employeeID As Integer) As Integer
        ' Runs directly on the instance connection opened in New. ExecuteScalar takes the first
        ' row, and with ORDER BY DUEDT ASC that is the earliest-due incomplete match. With no row
        ' it returns Nothing, which CInt turns into 0.
        Dim cmd As New OleDbCommand("SELECT ID FROM EMPTRANSACTIONS WHERE TYPE = '" & SqlText(type) & "' AND CATEGORY = '" & SqlText(category) & "' AND COMPLETED = FALSE AND EMPNUM = " & employeeID & " ORDER BY DUEDT ASC", connection)
        Return CInt(cmd.ExecuteScalar)
    End Function

    Public Function HasOpenReminder(ByVal employeeNumber As Integer, ByVal category As String, ByVal type As String) As Boolean
        Dim result As Object
        ' Counts matching transactions whether completed or not.
        result = OleGeneric.ExecuteScalar("SELECT COUNT(*) FROM EMPTRANSACTIONS WHERE EMPNUM = " & employeeNumber & " AND TYPE = '" & SqlText(type) & "' AND CATEGORY = '" & SqlText(category) & "'")
        If Convert.ToInt16(result) > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Inserts one transaction for the given employee through INSERT ... SELECT from EMPLOYEE, so
    ''' nothing is inserted when no employee has that EMPNUM. An empty hours string becomes "0", and
    ''' since it is ByRef the caller's variable changes too. dueDate goes in verbatim as a #
    ''' literal.
    ''' </summary>
    Public Sub CreateGroupReminderByDay(ByRef type As String, ByRef category As String, ByRef dueDate As String, ByRef comment As String, ByRef hours As String, ByRef empNum As String)
        If (hours.Length = 0) Then
            hours = "0"
        End If
        ExecuteNonQuery("INSERT INTO EMPTRANSACTIONS (EMPNUM, TYPE, CATEGORY, DUEDT, COMMENT,  RQDHR) SELECT EMPNUM, '" & SqlText(type) & "', '" & SqlText(category) & "', #" & dueDate & "#, '" & SqlText(comment) & "', " & hours & " FROM EMPLOYEE WHERE EMPNUM = " & empNum)
    End Sub

    Public Sub CreateGroupReminderLicExp(ByRef type As String, ByRef category As String, ByRef comment As String, ByRef hours As String, ByRef empNum As String)
        If (hours.Length = 0) Then
            hours = "0"
        End If
        ' The due date is copied inside Jet from the employee's LICEXPDATE column instead of being
        ' passed in.
        ExecuteNonQuery("INSERT INTO EMPTRANSACTIONS (EMPNUM, TYPE, CATEGORY, DUEDT, COMMENT,  RQDHR) SELECT EMPNUM, '" & SqlText(type) & "', '" & SqlText(category) & "', LICEXPDATE, '" & SqlText(comment) & "', " & hours & " FROM EMPLOYEE WHERE EMPNUM = " & empNum)
    End Sub

    Public Sub CreateGroupReminderCertDate(ByRef type As String, ByRef category As String, ByRef comment As String, ByRef hours As String, ByRef empNum As String)
        If (hours.Length = 0) Then
            hours = "0"
        End If
        ' The due date is copied from the employee's CERTDATE column in the same way.
        ExecuteNonQuery("INSERT INTO EMPTRANSACTIONS (EMPNUM, TYPE, CATEGORY, DUEDT, COMMENT,  RQDHR) SELECT EMPNUM, '" & SqlText(type) & "', '" & SqlText(category) & "', CERTDATE , '" & SqlText(comment) & "', " & hours & " FROM EMPLOYEE WHERE EMPNUM = " & empNum)
    End Sub

    ''' <summary>
    ''' Inserts a transaction due on the next anniversary of the EMPLOYEE date column named by
    ''' dueType, which is read first as a scalar.
    ''' </summary>
    Public Sub CreateGroupReminderAnniversary(ByRef type As String, ByRef category As String, ByRef dueType As String, ByRef comment As String, ByRef hours As String, ByRef empNum As String)
        If (hours.Length = 0) Then
            hours = "0"
        End If
        Dim sql As String = "SELECT " + dueType + " FROM EMPLOYEE WHERE EMPNUM = " + empNum
        Dim anniversary As Object = OleGeneric.ExecuteScalar(sql)
        Dim dueDate As Date
        ' A Null date falls back to now. Because Date.Now is read again for the comparison below,
        ' this is not later than the new reading, so the due date ends up one year from now.
        If (anniversary Is System.DBNull.Value) Then
            dueDate = Date.Now
        Else
            Dim bday As Date = Convert.ToDateTime(anniversary)
            Dim today As DateTime = Date.Now
            ' Moves the stored date into the current year. For example, a date in month 3 with
            ' today in month 6 lands on month 3 this year. AddYears turns 29 February into 28
            ' February when the target year is not a leap year.
            Dim currentDate As Date = bday.AddYears(today.Year - bday.Year)
            dueDate = currentDate
        End If

        ' A date this year that has passed, or is today, moves to next year. The stored date
        ' normally has a midnight time, so on the anniversary day itself it already compares as
        ' past and the reminder falls a year ahead.
        If ((dueDate.CompareTo(Date.Now)) <= 0) Then
            dueDate = dueDate.AddYears(1)
        End If

        ' Here the computed date goes through SqlDate, so Jet reads it month-first whatever the
        ' machine's locale.
        ExecuteNonQuery("INSERT INTO EMPTRANSACTIONS (EMPNUM, TYPE, CATEGORY, DUEDT, COMMENT,  RQDHR) SELECT EMPNUM, '" & SqlText(type) & "', '" & SqlText(category) & "', #" & SqlDate(dueDate) & "#, '" & SqlText(comment) & "', " & hours & " FROM EMPLOYEE WHERE EMPNUM = " & empNum)
    End Sub

#End Region

#Region " Employee Absences "

    Public Function HasAbsenceType(ByVal employeeID As Integer, ByVal absenceType As String) As Boolean
        Dim count As Object
        ' EMPABSENCE holds one allowance row per employee and absence code. This only checks that
        ' such a row exists.
        count = OleGeneric.ExecuteScalar("SELECT COUNT(*) FROM EMPABSENCE WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'")
        If Convert.ToInt16(count) > 0 Then Return True Else Return False
    End Function

    Public Function HasAbsenceTransactions(ByVal employeeID As Integer, ByVal absenceType As String) As Boolean
        Dim count As Object
        ' EMPABSENCE_TRANS holds the individual absence entries; this checks whether the employee
        ' has any for the code.
        count = OleGeneric.ExecuteScalar("SELECT COUNT(*) FROM EMPABSENCE_TRANS WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'")
        If Convert.ToInt16(count) > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Creates the employee's allowance row with the default MAXHRS of the code taken from the
    ''' ABSENCE table. The overload below takes the hours from the caller instead.
    ''' </summary>
    Public Sub CreateAbsence(ByVal employeeID As Integer, ByVal absenceType As String)
        Dim maxHours As Single
        maxHours = CType(OleGeneric.ExecuteScalar("SELECT MAXHRS FROM ABSENCE WHERE ABSENCECD = '" & SqlText(absenceType) & "'"), Single)
        ExecuteNonQuery("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS) VALUES (" & employeeID & ", '" & SqlText(absenceType) & "', " & CType(maxHours, String) & ")")
    End Sub

    Public Sub CreateAbsence(ByVal employeeID As Integer, ByVal absenceType As String, ByVal maxHours As Single)
        ExecuteNonQuery("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS) VALUES (" & employeeID & ", '" & SqlText(absenceType) & "', " & CType(maxHours, String) & ")")
    End Sub

    Public Function GetAbsenceHours(ByRef employeeID As Integer, ByVal absenceType As String) As IDataReader
        Dim sql As New StringBuilder("Select MAXHRS, CONSUMEDHRS FROM EMPABSENCE WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'")
        Return GetDataReader(sql.ToString)
    End Function

    Public Function GetAbsenceDetails(ByVal employeeID As Integer, ByRef absenceType As String) As IDataReader
        Return GetDataReader("SELECT * FROM EMPABSENCE WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'")
    End Function

    Public Sub UpdateAbsence(ByVal employeeID As Integer, ByVal absenceType As String, ByVal hours As Single)
        ' Despite the name, this only replaces the allowance, MAXHRS.
        ExecuteNonQuery("UPDATE EMPABSENCE SET MAXHRS = " & hours & " WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'")
    End Sub

    Public Sub UpdateConsumedHours(ByVal employeeID As Integer, ByVal absenceType As String, ByVal consumedHours As Single)
        ExecuteNonQuery("UPDATE EMPABSENCE SET CONSUMEDHRS = " & consumedHours & " WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'")
    End Sub

    ''' <summary>
    ''' Rebuilds CONSUMEDHRS from scratch as the sum of all the employee's entries for the code.
    ''' AddConsumedHours, by contrast, adjusts the stored total step by step.
    ''' </summary>
    Public Sub RecalculateAbsenceHours(ByVal empNum As Integer, ByVal absenceCode As String)
        Dim absenceHours As Single
        absenceHours = Convert.ToSingle(ExecuteScalar("SELECT SUM(HRS) FROM EMPABSENCE_TRANS WHERE EMPNUM = " & empNum & " AND ABSENCECD = '" & SqlText(absenceCode) & "'"))
        ExecuteNonQuery("UPDATE EMPABSENCE SET CONSUMEDHRS = (" & absenceHours & ") WHERE EMPNUM = " & empNum & " AND ABSENCECD = '" & SqlText(absenceCode) & "'")

    End Sub

    Public Sub CreateAbsenceFromDBase(ByVal employeeID As Integer, ByVal absenceType As String)
        ' INSERT ... SELECT copies the code and its default MAXHRS from ABSENCE, so nothing is
        ' inserted when the code is not in ABSENCE.
        ExecuteNonQuery("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS) SELECT " & employeeID & ", ABSENCECD, MAXHRS FROM ABSENCE WHERE ABSENCECD = '" & SqlText(absenceType) & "'")
    End Sub

    ''' <summary>
    ''' Adds hours to the employee's consumed total for a code and creates the allowance row first
    ''' if it is missing. A new row starts from the default MAXHRS and 0 consumed hours. Negative
    ''' hours subtract; for example, 12 consumed plus -4 gives 8. The read and the write are
    ''' separate statements.
    ''' </summary>
    Public Sub AddConsumedHours(ByVal employeeID As Integer, ByVal absenceType As String, ByVal hours As Single)
        Dim consumedHours As Single
        Dim count As Integer
        count = Convert.ToInt16(OleGeneric.ExecuteScalar("SELECT COUNT(*) FROM EMPABSENCE WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'"))
        If count <= 0 Then
            ExecuteNonQuery("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS) VALUES (" & employeeID & ", '" & SqlText(absenceType) & "', " & CType(GetMaxHours(absenceType), String) & ")")
            consumedHours = 0.0
        Else
            consumedHours = Convert.ToSingle(OleGeneric.ExecuteScalar("SELECT CONSUMEDHRS FROM EMPABSENCE WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'"))
        End If
        ExecuteNonQuery("UPDATE EMPABSENCE SET CONSUMEDHRS = '" & CType((consumedHours + hours), String) & "' WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'")
    End Sub

    ''' <summary>
    ''' addHours chooses between raising the current allowance and replacing it. With MAXHRS 40 and
    ''' hours 8, True gives 48 and False gives 8.
    ''' </summary>
    Public Sub UpdateMaxHours(ByVal employeeID As Integer, ByVal absenceType As String, ByVal hours As Single, ByVal addHours As Boolean)
        Dim maxHours As Single
        If addHours Then
            maxHours = Convert.ToSingle(ExecuteScalar("SELECT MAXHRS FROM EMPABSENCE WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'"))
            ExecuteNonQuery("UPDATE EMPABSENCE SET MAXHRS = '" & CType((maxHours + hours), String) & "' WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'")
        Else
            ExecuteNonQuery("UPDATE EMPABSENCE SET MAXHRS = '" & CType(hours, String) & "' WHERE EMPNUM = " & employeeID & " AND ABSENCECD = '" & SqlText(absenceType) & "'")
        End If
    End Sub

    Public Function GetMaxHours(ByVal absenceType As String) As Single
        ' Reads the default allowance from the ABSENCE catalogue, not from the employee's own row.
        Return Convert.ToSingle(OleGeneric.ExecuteScalar("SELECT MAXHRS FROM ABSENCE WHERE ABSENCECD = '" & SqlText(absenceType) & "'"))
    End Function

#End Region

#Region " Absence Transaction "

    Public Function SearchAbsenceTransactions(ByRef employeeID As Integer, ByVal absenceType As String) As IDataReader
        Dim SQL As New StringBuilder("SELECT ABSENCEDATE, ABSENCECD, HRS, COMMENT, EMPABSENCE_TRANSID FROM EMPABSENCE_TRANS WHERE EMPNUM = " & employeeID)
        ' "ALL" is a sentinel for every absence code, as in BuildAbsenceSearchWhereClause.
        If absenceType <> "ALL" Then
            SQL.Append(" AND ABSENCECD = '" & SqlText(absenceType) & "'")
        End If
        Return GetDataReader(SQL.ToString)
    End Function

    ''' <summary>
    ''' Deletes the entry, then takes its hours back off the consumed total by adding them negated.
    ''' </summary>
    Public Sub DeleteAbsenceTransaction(ByVal employeeID As Integer, ByRef absenceID As Integer, ByVal absenceType As String, ByVal hours As Single)
        ExecuteNonQuery("DELETE FROM EMPABSENCE_TRANS WHERE EMPABSENCE_TRANSID = " & absenceID)
        AddConsumedHours(employeeID, absenceType, hours * -1)
    End Sub

    ''' <summary>
    ''' This overload leaves CONSUMEDHRS unchanged. RecalculateAbsenceHours can bring the total back
    ''' in line with the remaining entries.
    ''' </summary>
    Public Sub DeleteAbsenceTransaction(ByRef absenceID As Integer)
        ExecuteNonQuery("DELETE FROM EMPABSENCE_TRANS WHERE EMPABSENCE_TRANSID = " & absenceID)
    End Sub

    ''' <summary>
    ''' The hours argument is added to the stored total exactly as given. For the total to keep
    ''' equal to the sum of entries it must be the change: an entry going from 4 to 6 hours needs 2.
    ''' </summary>
    Public Sub UpdateAbsenceTransaction(ByVal parameterCollection As ArrayList, ByVal employeeID As Integer, ByVal absenceType As String, ByVal hours As Single)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("EMPABSENCE_TRANS", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
        AddConsumedHours(employeeID, absenceType, hours)
    End Sub

    ''' <summary>
    ''' A new entry adds its full hours to the consumed total.
    ''' </summary>
    Public Sub CreateAbsenceTransaction(ByVal parameterCollection As ArrayList, ByVal employeeID As Integer, ByVal absenceType As String, ByVal hours As Single)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("EMPABSENCE_TRANS", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
        AddConsumedHours(employeeID, absenceType, hours)
    End Sub

    Public Function GetAbsenceTransactionDetails(ByRef absenceID As Integer) As IDataReader
        Return GetDataReader("SELECT * FROM EMPABSENCE_TRANS WHERE EMPABSENCE_TRANSID = " & absenceID)
    End Function

#End Region

#Region " Employee Routes "

    Public Sub CreateRoute(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("EMPROUTE", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateRoute(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("EMPROUTE", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub DeleteRoute(ByVal recordID As Integer)
        ExecuteNonQuery("DELETE FROM EMPROUTE WHERE ROUTENUM = " & recordID)
    End Sub

    Public Function GetEmployeeRoutes(ByVal employeeID As Integer) As IDataReader
        ' Ordered by the numeric DAYNUM and not by the ROUTEDAY text, so days come out in week
        ' order and each day's routes by start time.
        Return GetDataReader("SELECT ROUTEDAY, STARTTIME, ENDTIME, ROUTEDESC, TRACT, ROUTENUM FROM EMPROUTE WHERE EMPNUM = " & employeeID & " ORDER BY DAYNUM, STARTTIME")
    End Function

    Public Function GetRouteDetails(ByVal routeID As Integer) As IDataReader
        Return GetDataReader("SELECT * FROM EMPROUTE WHERE ROUTENUM = " & routeID)
    End Function

    Public Sub CopyRoute(ByVal routeID As Integer, ByVal day As String, ByVal dayNum As Integer)
        ' Duplicates one route onto another day under the new DAYNUM and ROUTEDAY, keeping its
        ' tract, times and description. CREATEDATE is set by Jet's NOW().
        ExecuteNonQuery("INSERT INTO EMPROUTE (EMPNUM, DAYNUM, ROUTEDAY, TRACT, STARTTIME, ENDTIME, ROUTETIME, ROUTEDESC, CREATEDATE)  SELECT EMPNUM, " & dayNum & ", '" & SqlText(day) & "', TRACT, STARTTIME, ENDTIME, ROUTETIME, ROUTEDESC, NOW() FROM EMPROUTE WHERE ROUTENUM = " & routeID)
    End Sub

    ''' <summary>
    ''' Deletes an employee's routes matching any combination of start time, day and tract, where an
    ''' empty string skips that filter. With all three empty, every route of the employee is
    ''' removed.
    ''' </summary>
    Public Sub DeleteRouteGroup(ByVal employeeID As Integer, ByVal startTime As String, ByVal routeDay As String, ByVal tract As String)
        Dim whereClause As New StringBuilder(" WHERE ")
        If (startTime.Length > 0) Then
            ' TIMEVALUE(CSTR(...)) keeps only the time of day, so stored times match regardless of
            ' any date part; for example, 7:30 matches every route starting at 7:30. tract is
            ' inserted unquoted, so it must be numeric text.
            whereClause.Append("TIMEVALUE(CSTR(STARTTIME)) = #" & startTime & "# AND ")
        End If
        If (routeDay.Length > 0) Then
            whereClause.Append("ROUTEDAY = '" & SqlText(routeDay) & "' AND ")
        End If
        If (tract.Length > 0) Then
            whereClause.Append("TRACT = " & tract & " AND ")
        End If
        If (whereClause.Length > 7) Then
            ' Each filter keeps its trailing " AND ", and the EMPNUM condition is appended
            ' straight after, so no trimming is needed.
            ExecuteNonQuery("DELETE FROM EMPROUTE" & whereClause.ToString() & "EMPNUM = " & employeeID)
        Else : ExecuteNonQuery("DELETE FROM EMPROUTE WHERE EMPNUM = " & employeeID)
        End If


    End Sub

    ''' <summary>
    ''' Gives all of an employee's routes that match the old start time and tract a new start and
    ''' end time. The description changes only when a new one is given. The WHERE uses the same
    ''' trailing " AND " plus EMPNUM technique as DeleteRouteGroup.
    ''' </summary>
    Public Sub ChangeRouteGroup(ByVal employeeID As Integer, ByVal oldTime As String, ByVal tract As String, ByVal newStart As String, ByVal newEnd As String, ByVal newDescription As String)
        Dim whereClause As New StringBuilder(" WHERE ")
        Dim changeString As New StringBuilder("")
        If (newDescription.Length > 0) Then
            changeString.Append(", ROUTEDESC = '" & newDescription.Replace("'", "''") & "'")
        End If
        If (oldTime.Length > 0) Then
            whereClause.Append("TIMEVALUE(CSTR(STARTTIME)) = #" & oldTime & "# AND ")
        End If
        If (tract.Length > 0) Then
            whereClause.Append("TRACT = " & tract & " AND ")
        End If

        ExecuteNonQuery("UPDATE EMPROUTE SET STARTTIME = #" & newStart & "#, ENDTIME = #" & newEnd & "#" & changeString.ToString & whereClause.ToString & "EMPNUM = " & employeeID)
    End Sub

#End Region

#Region "Accidents"

    Public Sub CreateAccident(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("ACCIDENTS", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateAccident(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("ACCIDENTS", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    ''' <summary>
    ''' Contributor links are removed before the accident row they point to.
    ''' </summary>
    Public Sub DeleteAccident(ByVal recordID As Integer)
        ExecuteNonQuery("DELETE FROM ACCIDENT_CONTRIBUTORS WHERE INT_ACCIDENTNUM = " & recordID)
        ExecuteNonQuery("DELETE FROM ACCIDENTS WHERE INT_ACCIDENTNUM = " & recordID)
    End Sub

    Public Sub DeleteAccidentContributors(ByVal recordID As Integer)
        ' Clears every factor link of an accident while keeping the accident itself, leaving it
        ' with no factors until links are added again.
        ExecuteNonQuery("DELETE FROM ACCIDENT_CONTRIBUTORS WHERE INT_ACCIDENTNUM = " & recordID)
    End Sub

    Public Function GetAccidents(ByVal employeeID As Integer) As IDataReader
        Return GetDataReader("SELECT ACCIDENTDT, ACCIDENT_TIME, ACCIDENT_TYPE, ADDR1, VEHICLE, INT_ACCIDENTNUM FROM ACCIDENTS WHERE EMPNUM = " & employeeID)
    End Function

    Public Function GetAccidentDetails(ByVal accidentID As Integer) As IDataReader
        Return GetDataReader("SELECT ACCIDENTS.*, EMPNUM_DISTRICT FROM ACCIDENTS LEFT JOIN EMPLOYEE ON EMPLOYEE.EMPNUM = ACCIDENTS.EMPNUM WHERE INT_ACCIDENTNUM = " & accidentID)
    End Function

    Public Function GetEmployeeVehicle(ByVal employeeID As Integer) As Object
        Return OleGeneric.ExecuteScalar("SELECT VEHICLE FROM EMPLOYEE WHERE EMPNUM = " & employeeID)
    End Function

    Public Function GetPotentialFactorsList() As IDataReader
        Return GetDataReader("SELECT DESCRIPTION, CONTRIBUTOR.CONTRIBUTOR FROM CONTRIBUTOR LEFT JOIN ACCIDENT_CONTRIBUTORS ON CONTRIBUTOR.CONTRIBUTOR = ACCIDENT_CONTRIBUTORS.CONTRIBUTOR WHERE ACTIVE = TRUE")
    End Function

    Public Function GetApplicableFactorsList(ByVal accidentID As Integer) As IDataReader
        ' Lists the factors attached to one accident with their descriptions. The left join keeps
        ' a link even when its code is missing from CONTRIBUTOR.
        Return GetDataReader("SELECT ACC_CONTRIBUTOR_ID, CONTRIBUTOR.CONTRIBUTOR, CONTRIBUTOR.DESCRIPTION FROM ACCIDENT_CONTRIBUTORS LEFT JOIN CONTRIBUTOR ON CONTRIBUTOR.CONTRIBUTOR = ACCIDENT_CONTRIBUTORS.CONTRIBUTOR WHERE INT_ACCIDENTNUM = " & accidentID)
    End Function

    Public Function GetUserDefinedAccidentFields() As IDataReader
        Return GetDataReader("SELECT * FROM DISTRICT_EMPMGMT")
    End Function

    Public Function GetUserDefinedAccidentFieldTypes(ByVal fieldName As String) As IDataReader
        ' Uses the same two-column DISTINCT shape as GetUserDefinedFieldTypes, but reads
        ' ACCIDENTS. fieldName must be a column name of that table.
        Return GetDataReader("SELECT DISTINCT " & (fieldName) & ", " & (fieldName) & " FROM ACCIDENTS WHERE NOT isNull(" & fieldName & ")")
    End Function


    Public Sub RemoveApplicableFactor(ByVal accidentID As Integer, ByVal contributor As String)
        ExecuteNonQuery("DELETE FROM ACCIDENT_CONTRIBUTORS WHERE INT_ACCIDENTNUM = " & accidentID & " AND CONTRIBUTOR = '" & SqlText(contributor) & "'")
    End Sub

    Public Sub AddApplicableFactor(ByVal parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("ACCIDENT_CONTRIBUTORS", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Function GetAccidentID(ByVal id As String) As Integer
        Dim result As Object
        ' Maps the visible accident number to the internal INT_ACCIDENTNUM.
        result = OleGeneric.ExecuteScalar("SELECT INT_ACCIDENTNUM FROM ACCIDENTS WHERE ACCIDENTNUM = '" & SqlText(id) & "'")
        Return CType(result, Integer)
    End Function

#End Region

#Region " Employee Training "

    Public Sub CreateTraining(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("EMPTRAIN_TRANS", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        OleGeneric.GenerateSQLString(cmd, parameterCollection)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateTraining(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("EMPTRAIN_TRANS", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub DeleteTraining(ByVal recordID As Integer)
        ExecuteNonQuery("DELETE FROM EMPTRAIN_TRANS WHERE EMPTRAIN_TRANSID = " & recordID)
    End Sub

    Public Function GetTraining(ByVal employeeID As Integer) As IDataReader
        Return GetDataReader("SELECT TRAININGDT, LASTNAME & ', ' & FIRSTNAME as INSTRUCTOR, HRS, LOCATION, EMPTRAIN_TRANS.TRAININGCODE, COMMENT, UNITS, INSERVICECD, BUS, TCC, BTWCD, BRAKECD, EQUIPCD, PROFICIENT, EMPTRAIN_TRANSID FROM (EMPTRAIN_TRANS LEFT JOIN EMPLOYEE ON EMPTRAIN_TRANS.INSTR_EMPNUM = EMPLOYEE.EMPNUM) LEFT JOIN TRAININGCODE ON TRAININGCODE.TRAININGCODE = EMPTRAIN_TRANS.TRAININGCODE WHERE EMPTRAIN_TRANS.EMPNUM = " & employeeID & " ORDER BY TRAININGDT")
    End Function

    Public Function GetTrainingDetails(ByVal recordID As Integer) As IDataReader
        Return GetDataReader("SELECT EMPTRAIN_TRANS.*, EMPNUM_DISTRICT FROM EMPTRAIN_TRANS LEFT JOIN EMPLOYEE ON EMPLOYEE.EMPNUM = EMPTRAIN_TRANS.INSTR_EMPNUM WHERE EMPTRAIN_TRANSID = " & recordID)
    End Function

    Public Function TrainingHoursApplied(ByVal recordID As Integer) As Boolean
        Dim applied As Object
        ' IIF yields 0 when the applied date is Null and 1 otherwise, which CType turns into False
        ' or True.
        applied = OleGeneric.ExecuteScalar("SELECT IIF(IsNULL(HRSAPPLIEDDT), 0, 1) FROM EMPTRAIN_TRANS WHERE EMPTRAIN_TRANSID = " & recordID)
        Return CType(applied, Boolean)
    End Function

    Public Sub SetTrainingAppliedDate(ByVal empNum As String, ByVal groupID As String, ByVal value As String)
        ' Stamps every session of the employee in the group with the applied date. empNum and
        ' groupID go in unquoted and value goes in verbatim as a # literal.
        ExecuteNonQuery("UPDATE EMPTRAIN_TRANS SET HRSAPPLIEDDT = #" + value + "# WHERE EMPNUM = " + empNum + " AND GROUPID = " + groupID)
    End Sub

    Public Function HasHoursApplied(ByVal empNum As String, ByVal groupID As String) As Boolean
        Dim result As Object
        ' Checks whether any of the employee's sessions in the group already has an applied date.
        result = ExecuteScalar("SELECT COUNT(*) FROM EMPTRAIN_TRANS WHERE EMPNUM = " + empNum + " AND GROUPID = " + groupID + " AND NOT isNull(HRSAPPLIEDDT)")
        If Convert.ToInt16(result) > 0 Then Return True Else Return False
    End Function

    Public Function HasHoursApplied(ByVal recordID As String) As Boolean
        Dim result As Object
        result = ExecuteScalar("SELECT COUNT(*) FROM EMPTRAIN_TRANS WHERE EMPTRAIN_TRANSID = " + recordID + " AND NOT isNull(HRSAPPLIEDDT)")
        If Convert.ToInt16(result) > 0 Then Return True Else Return False
    End Function

    Public Function IsTrainingInGroup(ByVal recordID As String) As Boolean
        Dim result As Object
        ' A session belongs to a group when its GROUPID is not Null.
        result = ExecuteScalar("SELECT COUNT(*) FROM EMPTRAIN_TRANS WHERE EMPTRAIN_TRANSID = " + recordID + " AND NOT isNull(GROUPID)")
        If Convert.ToInt16(result) > 0 Then Return True Else Return False
    End Function

#End Region

#Region " Training Groups "

    Public Sub CreateTrainingGroup(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("TRAININGGROUP", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateTrainingGroup(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("TRAININGGROUP", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub DeleteTrainingGroup(ByVal recordID As String)
        ExecuteNonQuery("DELETE FROM TRAININGGROUP WHERE GROUPID = " & recordID)
    End Sub

    Public Function GetTrainingGroups() As IDataReader
        Return GetDataReader("SELECT GROUPID, TRAININGDT, TRAININGCODE, INSTR_EMPNUM, LOCATION, HRS, LASTNAME & ', ' & FIRSTNAME as INSTRUCTOR FROM (TRAININGGROUP LEFT JOIN EMPLOYEE ON TRAININGGROUP.INSTR_EMPNUM = EMPLOYEE.EMPNUM)")
    End Function

    Public Function GetTrainingGroupDetails(ByVal groupID As String) As IDataReader
        Return GetDataReader("SELECT TRAININGGROUP.*, EMPNUM_DISTRICT FROM TRAININGGROUP LEFT JOIN EMPLOYEE ON EMPLOYEE.EMPNUM = TRAININGGROUP.INSTR_EMPNUM WHERE GROUPID = " & groupID)
    End Function

    Public Function GetEmployeesInTrainingGroup(ByVal groupID As String) As IDataReader
        ' Group membership is derived from training sessions carrying the GROUPID. NAME here uses
        ' a space, not the comma used elsewhere.
        Return GetDataReader("SELECT EMPLOYEE.EMPNUM, EMPNUM_DISTRICT, ETYPEDESC, LASTNAME & ' ' & FIRSTNAME as NAME FROM ((EMPTRAIN_TRANS LEFT JOIN EMPLOYEE on EMPLOYEE.EMPNUM = EMPTRAIN_TRANS.EMPNUM) LEFT JOIN EMPTYPE ON EMPTYPE.EMPTYPE = EMPLOYEE.EMPTYPE) WHERE GROUPID = " & groupID)
    End Function

    Public Sub ClearTrainingGroupID(ByVal empNum As String, ByVal groupID As String)
        ' Detaches the employee's sessions from the group by setting GROUPID to Null, leaving the
        ' sessions themselves in place.
        ExecuteNonQuery("UPDATE EMPTRAIN_TRANS SET GROUPID = NULL WHERE EMPNUM = " + empNum + " AND GROUPID = " + groupID)
    End Sub

    Public Sub ClearTrainingGroupID(ByVal recordID As String)
        ExecuteNonQuery("UPDATE EMPTRAIN_TRANS SET GROUPID = NULL WHERE EMPTRAIN_TRANSID = " + recordID)
    End Sub


    Public Function HasGroupHoursApplied(ByVal groupID As String) As Boolean
        Dim result As Object
        result = ExecuteScalar("SELECT COUNT(*) FROM TRAININGGROUP WHERE GROUPID = " + groupID + " AND NOT isNull(HRSAPPLIEDDT)")
        If Convert.ToInt16(result) > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Returns the conflictingID column of rows in tableName whose columnName equals keyValue. The
    ''' Boolean decides whether the key is quoted. For example, EMPLOYEE, VEHICLE, "12", EMPNUM with
    ''' False gives SELECT EMPNUM FROM EMPLOYEE WHERE VEHICLE = '12'.
    ''' </summary>
    Public Function GetConflictingRecords(ByVal tableName As String, ByVal columnName As String, ByVal keyValue As String, ByVal conflictingID As String, ByVal keyValueNumeric As Boolean) As IDataReader
        If (keyValueNumeric) Then
            Return GetDataReader("SELECT " + conflictingID + " FROM " + tableName + " WHERE " + columnName + " = " + keyValue)
        Else
            Return GetDataReader("SELECT " + conflictingID + " FROM " + tableName + " WHERE " + columnName + " = '" + SqlText(keyValue) + "'")
        End If
    End Function

    ''' <summary>
    ''' Shared, so it runs through OleGeneric's own execute helper rather than the inherited
    ''' instance member, and needs no EmpManager instance.
    ''' </summary>
    Public Shared Sub CreateGeneric(ByVal tableName As String, ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams(tableName, parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        OleGeneric.ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Shared Sub UpdateGeneric(ByVal tableName As String, ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams(tableName, parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        OleGeneric.ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Shared Sub DeleteGeneric(ByVal table As String, ByVal column As String, ByVal ID As String)
        ' The key is always quoted as text, whatever the column's type.
        OleGeneric.ExecuteNonQuery("DELETE FROM " & (table) & " WHERE " & (column) & " = '" & SqlText(ID) & "'")
    End Sub

    Public Shared Function GetGenericList(ByVal tableName As String) As IDataReader
        GetGenericList = OleGeneric.GetDataReader("SELECT * FROM " & (tableName))
    End Function

    Public Shared Function GetGenericDetails(ByVal tableName As String, ByVal keyField As String, ByVal genericCode As String) As IDataReader
        GetGenericDetails = OleGeneric.GetDataReader("SELECT * FROM " & (tableName) & " WHERE " & (keyField) & " = '" & SqlText(genericCode) & "'")
    End Function

#End Region

#Region " Absence Codes "

    Public Sub CreateAbsenceCode(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("ABSENCE", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateAbsenceCode(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("ABSENCE", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub DeleteAbsenceCode(ByVal absenceCode As String)
        ExecuteNonQuery("DELETE FROM ABSENCE WHERE ABSENCECD = '" & SqlText(absenceCode) & "'")
    End Sub

    Public Function GetAbsenceCodeDetails(ByVal absenceCode As String) As IDataReader
        Return GetDataReader("SELECT * FROM ABSENCE WHERE ABSENCECD = '" & SqlText(absenceCode) & "'")
    End Function

#End Region

#Region " Reminder Types "

    Public Sub CreateReminderType(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("REMINDER", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateReminderType(ByRef parameterCollection As ArrayList)
        ' REMINDER rows are identified by CATEGORY together with TYPE, as the delete and detail
        ' queries show, so the update is built with the two-key variant.
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParamsWithTwoKeys("REMINDER", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub DeleteReminderType(ByVal category As String, ByVal type As String)
        ExecuteNonQuery("DELETE FROM REMINDER WHERE CATEGORY = '" & SqlText(category) & "' AND TYPE = '" & SqlText(type) & "'")
    End Sub

    ''' <summary>
    ''' Either filter may be Nothing or empty. With neither, the five-character trim leaves " W"
    ''' (length 2), so the length test falls through to the unfiltered SELECT.
    ''' </summary>
    Public Function GetReminderTypes(ByVal category As String, ByVal type As String) As IDataReader
        Dim whereClause As New StringBuilder(" WHERE ")
        If (Not category Is Nothing AndAlso category.Length() > 0) Then
            whereClause.Append("CATEGORY = '" & SqlText(category) & "' AND ")
        End If
        If (Not type Is Nothing AndAlso type.Length > 0) Then
            whereClause.Append("TYPE = '" & SqlText(type) & "' AND ")
        End If
        whereClause.Remove(whereClause.Length - 5, 5)
        If (whereClause.Length > 7) Then
            Return GetDataReader("SELECT * FROM REMINDER" & whereClause.ToString())
        Else : Return GetDataReader("SELECT * FROM REMINDER")
        End If

    End Function

    Public Function GetReminderTypeDetails(ByVal categoryID As String, ByVal typeID As String) As IDataReader
        Return GetDataReader("SELECT * FROM REMINDER WHERE CATEGORY = '" & SqlText(categoryID) & "' AND TYPE = '" & SqlText(typeID) & "'")
    End Function

#End Region

#Region " Training Codes "

    Public Sub CreateTrainingCode(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("TRAININGCODE", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateTrainingCode(ByRef parameterCollection As ArrayList)
        ' TRAININGCODE rows are identified by TRAININGCODECAT together with TRAININGCODE, hence
        ' the two-key update.
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParamsWithTwoKeys("TRAININGCODE", parameterCollection))
        OleGeneric.AttachParameters(parameterCollection, cmd)
        ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub DeleteTrainingCode(ByVal category As String, ByVal code As String)
        ExecuteNonQuery("DELETE FROM TRAININGCODE WHERE TRAININGCODECAT = '" & SqlText(category) & "' AND TRAININGCODE = '" & SqlText(code) & "'")
    End Sub

    Public Function GetTrainingCodes(ByVal category As String) As IDataReader
        ' An empty category returns codes of every category.
        If (category.Length > 0) Then
            Return GetDataReader("SELECT * FROM TRAININGCODE WHERE TRAININGCODECAT = '" & SqlText(category) & "'")
        Else
            Return GetDataReader("SELECT * FROM TRAININGCODE")
        End If
    End Function

    Public Function GetTrainingCodeDetails(ByVal category As String, ByVal code As String) As IDataReader
        Return GetDataReader("SELECT * FROM TRAININGCODE WHERE TRAININGCODECAT = '" & SqlText(category) & "' AND TRAININGCODE = '" & SqlText(code) & "'")
    End Function

#End Region

#Region " Shifts "

    Public Sub CreateShift(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("SHIFT", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateShift(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("SHIFT", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub DeleteShift(ByVal shiftID As String)
        ExecuteNonQuery("DELETE FROM SHIFT WHERE SHIFT = '" & SqlText(shiftID) & "'")
    End Sub

    Public Function GetShifts() As IDataReader
        Return GetDataReader("SELECT * FROM SHIFT")
    End Function

    Public Function GetShiftDetails(ByVal shiftID As String) As IDataReader
        Return GetDataReader("SELECT * FROM SHIFT WHERE SHIFT = '" & SqlText(shiftID) & "'")
    End Function

#End Region

#Region " Vehicles "

    Public Sub CreateVehicle(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("VEHICLE", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub UpdateVehicle(ByRef parameterCollection As ArrayList)
        Dim cmd As New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("VEHICLE", parameterCollection)) : OleGeneric.AttachParameters(parameterCollection, cmd) : ExecuteNonQueryWithCommand(cmd)
    End Sub

    Public Sub DeleteVehicle(ByVal vehicleID As String)
        ' Rows in VEHICLEQUE for the vehicle are removed before the VEHICLE row itself.
        ExecuteNonQuery("DELETE FROM VEHICLEQUE WHERE VEHICLE = '" & SqlText(vehicleID) & "'")
        ExecuteNonQuery("DELETE FROM VEHICLE WHERE VEHICLE = '" & SqlText(vehicleID) & "'")
    End Sub

    Public Function GetVehicles() As IDataReader
        ' The left join keeps vehicles whose type has no row in VEHTYPE.
        Return GetDataReader("SELECT VEHICLE, VTYPDESC, VEHDESC FROM VEHICLE LEFT JOIN VEHTYPE ON VEHICLE.VEHTYPE = VEHTYPE.VEHTYPE ORDER BY VEHICLE")
    End Function

    Public Function GetVehicleDetails(ByVal vehicleID As String) As IDataReader
        Return GetDataReader("SELECT * FROM VEHICLE WHERE VEHICLE = '" & SqlText(vehicleID) & "'")
    End Function

#End Region

#Region " Lists "

    ''' <summary>
    ''' The lists below return a code column followed by a display column. Where a table has no
    ''' separate description, the code is selected twice to keep that shape.
    ''' </summary>
    Public Function GetAbsenceCodeList(ByVal activeRecordsOnly As Boolean) As IDataReader
        If (activeRecordsOnly) Then
            Return GetDataReader("SELECT ABSENCECD, DESCRIPTION, ACTIVITY_CD, MAXHRS FROM ABSENCE WHERE ACTIVE = TRUE")
        Else
            Return GetDataReader("SELECT ABSENCECD, DESCRIPTION, ACTIVITY_CD, MAXHRS FROM ABSENCE")
        End If
    End Function

    Public Function GetShiftList() As IDataReader
        Return GetDataReader("SELECT SHIFT, DESCRIPTION FROM SHIFT WHERE ACTIVE = TRUE")
    End Function

    Public Function GetReminderTypeList() As IDataReader
        Return GetDataReader("SELECT TYPE, DESCRIPTION FROM REMINDER WHERE ACTIVE = TRUE")
    End Function

    ''' <summary>
    ''' An empty category gives active types of every category.
    ''' </summary>
    Public Function GetReminderTypeList(ByVal category As String) As IDataReader
        If (category.Length > 0) Then
            Return GetDataReader("SELECT TYPE, DESCRIPTION FROM REMINDER WHERE CATEGORY = '" & SqlText(category) & "' And ACTIVE = True")
        Else
            Return GetDataReader("SELECT TYPE, DESCRIPTION FROM REMINDER WHERE ACTIVE = TRUE")
        End If
    End Function

    Public Function GetActiveReminderTypeList(ByVal category As String) As IDataReader
        If (category.Length > 0) Then
            Return GetDataReader("SELECT TYPE, DESCRIPTION FROM REMINDER WHERE CATEGORY = '" & SqlText(category) & "' AND ACTIVE = TRUE")
        Else
            Return GetDataReader("SELECT TYPE, DESCRIPTION FROM REMINDER WHERE ACTIVE = TRUE")
        End If
    End Function

    Public Function GetActiveReminderTypeList() As IDataReader
        Return GetDataReader("SELECT TYPE, DESCRIPTION FROM REMINDER WHERE ACTIVE = TRUE")
    End Function

    Public Function GetReminderCategoryList() As IDataReader
        Return GetDataReader("SELECT CATEGORY, DESCRIPTION, ACTIVE FROM REMINDERCATEGORY")
    End Function

    Public Function GetActiveReminderCategoryList() As IDataReader
        Return GetDataReader("SELECT CATEGORY, DESCRIPTION, ACTIVE FROM REMINDERCATEGORY WHERE ACTIVE = TRUE")
    End Function

    Public Function GetDepartmentList() As IDataReader
        Return GetDataReader("SELECT DEPARTMENT, DESCRIPTION FROM EMPDEPARTMENTS  WHERE ACTIVE = TRUE")
    End Function

    Public Function GetVehicleList() As IDataReader
        Return GetDataReader("SELECT VEHICLE, VEHICLE FROM VEHICLE WHERE ACTIVE = TRUE ORDER BY VEHICLE")
    End Function

    Public Function GetVehicleTypeList() As IDataReader
        Return GetDataReader("SELECT VEHTYPE, VTYPDESC FROM VEHTYPE WHERE ACTIVE = TRUE")
    End Function

    Public Function GetEmployeeList() As IDataReader
        Return GetDataReader("SELECT EMPNUM_DISTRICT, LASTNAME & ', ' & FIRSTNAME, EMPNUM FROM EMPLOYEE WHERE ACTIVE = TRUE ORDER BY LASTNAME")
    End Function

    Public Function GetEthnicityList() As IDataReader
        Return GetDataReader("SELECT ETHNICITY, DESCRIPTION FROM ETHNICITY WHERE ACTIVE = TRUE")
    End Function

    Public Function GetEmployeeTypeList() As IDataReader
        Return GetDataReader("SELECT EMPTYPE, ETYPEDESC FROM EMPTYPE WHERE ACTIVE = TRUE")
    End Function

    Public Function GetDivisionList() As IDataReader
        Return GetDataReader("SELECT DIVISION, DESCRIPTION FROM DIVISION WHERE ACTIVE = TRUE")
    End Function

    Public Function GetEmployeeStatusList() As IDataReader
        Return GetDataReader("SELECT EMPSTATUS, DESCRIPTION FROM EMPSTATUS WHERE ACTIVE = TRUE")
    End Function

    Public Function GetAbsenceList() As IDataReader
        Return GetDataReader("SELECT ABSENCECD, DESCRIPTION FROM ABSENCE WHERE ACTIVE = TRUE")
    End Function

    Public Function GetInUseForList() As IDataReader
        Return GetDataReader("SELECT INUSEFOR, DESCRIPTION FROM ACCIDENT_INUSEFOR WHERE ACTIVE = TRUE")
    End Function

    Public Function GetAccidentTypeList() As IDataReader
        Return GetDataReader("SELECT ACCIDENT_TYPE, DESCRIPTION FROM ACCIDENT_TYPE WHERE ACTIVE = TRUE")
    End Function

    Public Function GetInjuryList() As IDataReader
        Return GetDataReader("SELECT ACCIDENT_INJURY, DESCRIPTION FROM ACCIDENT_INJURY WHERE ACTIVE = TRUE")
    End Function

    Public Function GetDamageList() As IDataReader
        Return GetDataReader("SELECT ACCIDENT_DAMAGE, DESCRIPTION FROM ACCIDENT_DAMAGE WHERE ACTIVE = TRUE")
    End Function

    Public Function GetTrainingCodeList() As IDataReader
        ' Training codes for this list come from REMINDER rows in the TRAINING category, not from
        ' the TRAININGCODE table.
        Return GetDataReader("SELECT TYPE, DESCRIPTION FROM REMINDER WHERE CATEGORY = 'TRAINING' AND ACTIVE = TRUE")
    End Function

    Public Function GetTrainingCategoryList() As IDataReader
        ' The parentheses only group the column name; DISTINCT applies to the whole row and
        ' removes repeated categories.
        Return GetDataReader("SELECT DISTINCT (TRAININGCODECAT), TRAININGCODECAT FROM TRAININGCODE WHERE ACTIVE = TRUE")
    End Function

    Public Function GetTrainingCategoryList2() As IDataReader
        ' Same as GetTrainingCategoryList, but leaves out the category named TRAINING.
        Return GetDataReader("SELECT DISTINCT (TRAININGCODECAT), TRAININGCODECAT FROM TRAININGCODE WHERE TRAININGCODECAT <> 'TRAINING' AND ACTIVE = TRUE")
    End Function

    Public Function GetCustomerList() As IDataReader
        Return GetDataReader("SELECT DISTINCT CUSTNAME, CUSTNAME FROM CUSTOMER WHERE ACTIVE = TRUE")
    End Function

    Public Function GetTrainingGroupList() As IDataReader
        Return GetDataReader("SELECT GROUPID, GROUPID FROM TRAININGGROUP")
    End Function

    Public Function GetPayCodesList() As IDataReader
        Return GetDataReader("SELECT ACTIVITY_CODE, ACTDESC FROM PAY_CODE WHERE ACTIVE = TRUE")
    End Function

    Public Function GetDistrictInfo() As IDataReader
        ' Reads the district's name and logo column from the DISTRICT table.
        Return GetDataReader("SELECT DISTNAME, DISTLOGO2 FROM DISTRICT")
    End Function

#End Region

End Class
