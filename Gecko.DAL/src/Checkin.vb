Option Strict On

Imports Gecko.DAL.OleGeneric
Imports System
Imports System.Data
Imports System.Globalization
Imports System.Text
''' <summary>
''' Provides shared queries for employee check-in, built as SQL text and run through the OleGeneric
''' helpers. PopulateCheckins fills CHECKIN_CURRENTSHIFT from today's routes within a shift's hours.
''' Employees are then looked up and checked in by PIN. ArchiveCheckins copies the current rows into
''' CHECKIN_ARCHIVE under a new batch number, and DeleteCheckins empties the current table, so
''' archiving must run first or the shift's rows are lost. Text values are quote-escaped, dates are
''' validated and numbers are reparsed before they are placed in SQL.
''' </summary>
Public Class Checkin

#Region "Public Scheduling Methods"

    Public Shared Function GetCriticalLateTime() As TimeSpan

        Dim mintMinutes As Integer
        Dim mtimeLate As TimeSpan

        Const strQuery As String = "SELECT CRITICAL_LATE FROM DISTRICT_EMPMGMT"

        mintMinutes = CInt(ExecuteScalar(strQuery))

        ' The database value is taken as minutes; TimeSpan normalizes overflow, so 90 becomes
        ' 01:30:00.
        mtimeLate = New TimeSpan(0, mintMinutes, 0)

        Return mtimeLate

    End Function

#End Region


#Region "Public Check-in Methods"

    ''' <summary>
    ''' Searches all scheduled shifts for the current day
    ''' </summary>
    ''' <param name="searchCriteria">A sorted list of criteria used to search.</param>
    ''' <param name="orderByList">An arraylist containing the fields used to sort the results.</param>
    ''' <returns>An IDataReader interface</returns>
    Public Shared Function SearchCheckin(ByRef searchCriteria As SearchCriteria, ByRef orderByList As ArrayList) As IDataReader

        Dim mstrCriteriaName As String
        Dim i As Integer
        Dim mstrSQL As String
        ' MINS_LATE is computed live from the clock, unlike the stored MINUTES_LATE. For a 7:00
        ' schedule, at 7:12 it gives 12, and at 6:50 the difference of -10 is clamped to 0.
        Dim mstrSearch As StringBuilder = New StringBuilder("SELECT EMPLOYEE.EMPNUM_DISTRICT ,  LASTNAME, FIRSTNAME, VEHICLE, TIME_SCHEDULED, TIME_IN, MINUTES_LATE, CHECKIN_CURRENTSHIFT.IN, TRANDATE, CHECKIN_SOURCE, CREATE_USER, ADMIN_NOTE, ID, IIF(DATEDIFF(""n"", TIME_SCHEDULED, TIME()) > 0, DATEDIFF(""n"", TIME_SCHEDULED, TIME()) , 0) AS MINS_LATE FROM CHECKIN_CURRENTSHIFT, EMPLOYEE WHERE CHECKIN_CURRENTSHIFT.EMPNUM = EMPLOYEE.EMPNUM")
        ' Each builder starts with its keyword and collects a trailing separator, which is
        ' stripped after the loops.
        Dim mstrCriteria As StringBuilder = New StringBuilder(" AND ")
        Dim mstrOrderBy As StringBuilder = New StringBuilder(" ORDER BY ")

        ' Only FirstName, LastName and Vehicle keys are used here, and any other key is ignored.
        ' Names match by prefix (LIKE 'Jo%'), while a vehicle must match exactly.
        For i = 0 To searchCriteria.Count - 1

            mstrCriteriaName = searchCriteria.GetKeyString(i)

            If mstrCriteriaName = "FirstName" Then

                mstrCriteria.Append("FIRSTNAME LIKE '" & EscapeSqlText(searchCriteria.GetValueString(i)) & "%' AND ")

            ElseIf mstrCriteriaName = "LastName" Then

                mstrCriteria.Append("LASTNAME LIKE '" & EscapeSqlText(searchCriteria.GetValueString(i)) & "%' AND ")

            ElseIf mstrCriteriaName = "Vehicle" Then

                mstrCriteria.Append("VEHICLE = '" & EscapeSqlText(searchCriteria.GetValueString(i)) & "' AND ")

            End If

        Next

        For i = 0 To orderByList.Count - 1
            ' Each entry's ToString is used as-is as a sort expression.
            mstrOrderBy.Append(orderByList(i).ToString() & ", ")
        Next

        ' This drops the trailing " AND ". With no criteria, the builder held only " AND ", so it
        ' becomes empty, which is what the Length > 0 tests below rely on.
        mstrCriteria.Remove(mstrCriteria.Length - 5, 5)
        ' " ORDER BY " is 10 characters. With no sort fields, removing 2 leaves 8, while one field
        ' such as ID leaves " ORDER BY ID" at 12. That is why the tests below use > 10 and < 11.
        mstrOrderBy.Remove(mstrOrderBy.Length - 2, 2)

        ' Chooses the base query alone, or with criteria, sort, or both.
        If mstrCriteria.Length > 0 Or mstrOrderBy.Length > 10 Then
            If mstrCriteria.Length > 0 And mstrOrderBy.Length < 11 Then
                mstrSQL = mstrSearch.ToString() & mstrCriteria.ToString()

                Return GetDataReader(mstrSQL)
            ElseIf mstrCriteria.Length = 0 And mstrOrderBy.Length > 10 Then
                mstrSQL = mstrSearch.ToString() & mstrOrderBy.ToString()

                Return GetDataReader(mstrSQL)
            Else
                mstrSQL = mstrSearch.ToString() & mstrCriteria.ToString() & mstrOrderBy.ToString()

                Return GetDataReader(mstrSQL)
            End If
        Else

            mstrSQL = mstrSearch.ToString()
            Return GetDataReader(mstrSQL)
        End If
    End Function

    Public Shared Function GetCheckinDetails(ByVal recordID As Integer) As IDataReader

        ' The WHERE clause joins the three tables, so a row whose SHIFT code has no SHIFT record
        ' is not returned.
        Dim strSQL As String = "SELECT CHECKIN_CURRENTSHIFT.EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, TRANDATE, SHIFT.DESCRIPTION, CHECKIN_CURRENTSHIFT.DESCRIPTION, TIME_SCHEDULED, TIME_IN, MINUTES_LATE, CHECKIN_CURRENTSHIFT.IN, EMP_MESSAGE, DISTRICT_MESSAGE, CONFIRM, ADMIN_NOTE FROM CHECKIN_CURRENTSHIFT, EMPLOYEE, SHIFT WHERE ID = " & recordID & " AND EMPLOYEE.EMPNUM = CHECKIN_CURRENTSHIFT.EMPNUM AND CHECKIN_CURRENTSHIFT.SHIFT = SHIFT.SHIFT"

        Return GetDataReader(strSQL)
    End Function

    Public Shared Sub UpdateCheckinDetails(ByRef parameterCollection As ArrayList)

        Dim strSQL As String = "CHECKIN_CURRENTSHIFT"
        ' The update text and the values attached next both come from the same parameter list, so
        ' its entries serve for both.
        Dim mCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(BuildUpdateCommandFromParams(strSQL, parameterCollection))

        AttachParameters(parameterCollection, mCommand)
        ExecuteNonQueryWithCommand(mCommand)
    End Sub

    Public Shared Function GetCheckinSoundFiles() As IDataReader

        Dim strSQL As String = "SELECT LATE_WARNING_SOUND, CRITICAL_WARNING_SOUND FROM DISTRICT_EMPMGMT"

        Return GetDataReader(strSQL)
    End Function

    ''' <summary>
    ''' Covers the same name and vehicle filters as SearchCheckin, and adds date, time, lateness and
    ''' batch filters on archived rows.
    ''' </summary>
    Public Shared Function SearchCheckinArchive(ByRef searchCriteria As SearchCriteria, ByRef orderByList As ArrayList) As IDataReader

        Dim mstrCriteriaName As String
        Dim i As Integer
        Dim mstrSQL As String
        Dim mstrSearch As StringBuilder = New StringBuilder("SELECT EMPLOYEE.EMPNUM, LASTNAME, FIRSTNAME, VEHICLE, TIME_SCHEDULED, TIME_IN, MINUTES_LATE, CHECKIN_ARCHIVE.IN, TRANDATE, CHECKIN_SOURCE, CREATE_USER, ADMIN_NOTE, BATCHID, ID FROM CHECKIN_ARCHIVE, EMPLOYEE WHERE CHECKIN_ARCHIVE.EMPNUM = EMPLOYEE.EMPNUM")
        Dim mstrCriteria As StringBuilder = New StringBuilder(" AND ")
        Dim mstrOrderBy As StringBuilder = New StringBuilder(" ORDER BY ")

        For i = 0 To searchCriteria.Count - 1

            mstrCriteriaName = searchCriteria.GetKeyString(i)

            If mstrCriteriaName = "FirstName" Then

                mstrCriteria.Append("FIRSTNAME LIKE '" & EscapeSqlText(searchCriteria.GetValueString(i)) & "%' AND ")

            ElseIf mstrCriteriaName = "LastName" Then

                mstrCriteria.Append("LASTNAME LIKE '" & EscapeSqlText(searchCriteria.GetValueString(i)) & "%' AND ")

            ElseIf mstrCriteriaName = "Vehicle" Then

                mstrCriteria.Append("VEHICLE = '" & EscapeSqlText(searchCriteria.GetValueString(i)) & "' AND ")

            ElseIf mstrCriteriaName = "StartDate" Then

                ' DATEVALUE drops the time part, so a row stamped in the afternoon still matches
                ' an EndDate of that same day.
                mstrCriteria.Append("DATEVALUE(TRANDATE) >= #" & SqlDateText(searchCriteria.GetValueString(i)) & "# AND ")

            ElseIf mstrCriteriaName = "EndDate" Then

                mstrCriteria.Append("DATEVALUE(TRANDATE) <= #" & SqlDateText(searchCriteria.GetValueString(i)) & "# AND ")

            ElseIf mstrCriteriaName = "MinutesLate" Then

                ' Keeps rows at least this many minutes late. A non-numeric value throws in
                ' SqlNumberText before any query runs.
                mstrCriteria.Append("MINUTES_LATE >= " & SqlNumberText(searchCriteria.GetValueString(i)) & " AND ")

            ElseIf mstrCriteriaName = "StartTime" Then

                ' Compares the scheduled time against the validated literal, with both bounds
                ' inclusive.
                mstrCriteria.Append("TIME_SCHEDULED >= #" & SqlDateText(searchCriteria.GetValueString(i)) & "# AND ")

            ElseIf mstrCriteriaName = "EndTime" Then

                mstrCriteria.Append("TIME_SCHEDULED <= #" & SqlDateText(searchCriteria.GetValueString(i)) & "# AND ")

            ElseIf mstrCriteriaName = "BatchID" Then

                mstrCriteria.Append("BATCHID = " & SqlNumberText(searchCriteria.GetValueString(i)) & " AND ")

            End If

        Next

        For i = 0 To orderByList.Count - 1
            mstrOrderBy.Append(orderByList(i).ToString() & ", ")
        Next

        mstrCriteria.Remove(mstrCriteria.Length - 5, 5)
        mstrOrderBy.Remove(mstrOrderBy.Length - 2, 2)

        If mstrCriteria.Length > 0 Or mstrOrderBy.Length > 10 Then
            If mstrCriteria.Length > 0 And mstrOrderBy.Length < 11 Then
                mstrSQL = mstrSearch.ToString() & mstrCriteria.ToString()

                Return GetDataReader(mstrSQL)
            ElseIf mstrCriteria.Length = 0 And mstrOrderBy.Length > 10 Then
                mstrSQL = mstrSearch.ToString() & mstrOrderBy.ToString()

                Return GetDataReader(mstrSQL)
            Else
                mstrSQL = mstrSearch.ToString() & mstrCriteria.ToString() & mstrOrderBy.ToString()

                Return GetDataReader(mstrSQL)
            End If
        Else

            mstrSQL = mstrSearch.ToString()
            Return GetDataReader(mstrSQL)
        End If
    End Function

    ''' <summary>
    ''' An empty argument skips its filter. When all three are empty, every archive row is deleted.
    ''' </summary>
    Public Shared Sub PurgeCheckins(ByVal startDate As String, ByVal endDate As String, ByVal batchID As String)

        Dim mstrSQL As String
        Dim mstrDelete As New StringBuilder("DELETE FROM CHECKIN_ARCHIVE")
        Dim mstrCriteria As StringBuilder = New StringBuilder

        If startDate.Length > 0 Then
            ' Unlike the archive search, this compares TRANDATE with its time part. An end date
            ' given without a time therefore excludes rows later on that same day.
            mstrCriteria.Append("TRANDATE >= #" & SqlDateText(startDate) & "# AND ")
        End If

        If endDate.Length > 0 Then
            mstrCriteria.Append("TRANDATE <= #" & SqlDateText(endDate) & "# AND ")
        End If

        If batchID.Length > 0 Then
            mstrCriteria.Append("BATCHID = " & SqlNumberText(batchID) & " AND ")
        End If

        If mstrCriteria.Length > 0 Then
            ' Trimming happens only here because this builder starts empty rather than with " AND
            ' ".
            mstrCriteria.Remove(mstrCriteria.Length - 5, 5)
            mstrSQL = mstrDelete.ToString() & " WHERE " & mstrCriteria.ToString()

            ExecuteNonQuery(mstrSQL)
        Else
            mstrSQL = mstrDelete.ToString()

            ExecuteNonQuery(mstrSQL)
        End If

    End Sub

    ''' <summary>
    ''' Returns the shift's hours through the ByRef arguments as current-culture short times. If no
    ''' row matches, the arguments keep whatever the caller passed in.
    ''' </summary>
    Public Shared Sub GetShiftHours(ByVal shiftCode As String, ByRef beginTime As String, ByRef endTime As String)

        Dim mrcdShift As IDataReader
        Dim mstrSQL As String = "SELECT * FROM SHIFT WHERE SHIFT = '" & EscapeSqlText(shiftCode) & "'"

        mrcdShift = GetDataReader(mstrSQL)

        If mrcdShift.Read() Then
            beginTime = CDate(mrcdShift("BEGIN_TIME")).ToShortTimeString()
            endTime = CDate(mrcdShift("END_TIME")).ToShortTimeString()
        End If

        mrcdShift.Close()

    End Sub

    Public Shared Sub ArchiveCheckins()

        ' The INSERT has no column list, so the selected columns must line up with
        ' CHECKIN_ARCHIVE's. Every current row gets LASTBATCHID + 1, so with a counter of 41 the
        ' rows are stamped 42.
        Dim strSQL As String = "INSERT INTO CHECKIN_ARCHIVE SELECT CHECKIN_CURRENTSHIFT.*, (DISTRICT_EMPMGMT.LASTBATCHID + 1) as BATCHID FROM CHECKIN_CURRENTSHIFT, DISTRICT_EMPMGMT"

        ExecuteNonQuery(strSQL)

        ' This runs after the copy, so the counter becomes the batch just written (42) and the
        ' next archive gets 43.
        strSQL = "UPDATE DISTRICT_EMPMGMT SET LASTBATCHID = LASTBATCHID + 1"

        ExecuteNonQuery(strSQL)

    End Sub

    Public Shared Sub DeleteCheckins()

        Dim strSQL As String = "DELETE FROM CHECKIN_CURRENTSHIFT"

        ExecuteNonQuery(strSQL)

    End Sub

    Public Shared Sub PopulateCheckins(ByVal shiftStartTime As String, ByVal shiftEndTime As String, ByVal shiftCode As String)

        Dim mintDayOfWeek As String
        Dim mstrCurrentDate As String

        ' DayOfWeek enum names are English whatever the culture, so Monday yields "Mon" to match
        ' ROUTEDAY.
        mintDayOfWeek = DateTime.Now.DayOfWeek.ToString().Substring(0, 3)
        ' The invariant MM/dd/yyyy format gives Access date literals that do not depend on the
        ' machine's culture.
        mstrCurrentDate = DateTime.Now.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture)

        ' TIME_SCHEDULED is the route start minus PREP_TIME minutes, so 7:30 with a prep time of
        ' 15 gives 7:15. Each message is copied only when today falls inside its begin and end
        ' dates, and a NULL bound leaves that side open. Routes are picked by start time within
        ' the shift's hours, inclusive.
        Dim strSQL As String = "INSERT INTO CHECKIN_CURRENTSHIFT (EMPNUM, SHIFT, TRANDATE, DESCRIPTION, TIME_SCHEDULED, EMP_MESSAGE, DISTRICT_MESSAGE) SELECT EMPLOYEE.EMPNUM, '" & EscapeSqlText(shiftCode) & "', #" & DateTime.Now.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#, ROUTEDESC, TIMEVALUE(DATEADD(""n"", -DISTRICT_EMPMGMT.PREP_TIME, EMPROUTE.STARTTIME)), IIF((EMPLOYEE.MESSAGE_BEGIN_DATE <= #" & mstrCurrentDate & "# OR isNULL(EMPLOYEE.MESSAGE_BEGIN_DATE)) AND (EMPLOYEE.MESSAGE_END_DATE >= #" & mstrCurrentDate & "# OR isNULL(EMPLOYEE.MESSAGE_END_DATE)), EMPLOYEE.CHECK_IN_MESSAGE, ''), IIF((DISTRICT_EMPMGMT.MESSAGE_BEGIN_DATE <= #" & mstrCurrentDate & "# OR isNULL(DISTRICT_EMPMGMT.MESSAGE_BEGIN_DATE)) AND (DISTRICT_EMPMGMT.MESSAGE_END_DATE >= #" & mstrCurrentDate & "# OR isNULL(DISTRICT_EMPMGMT.MESSAGE_END_DATE)), DISTRICT_EMPMGMT.CHECKIN_MESSAGE, '') FROM EMPROUTE, EMPLOYEE, DISTRICT_EMPMGMT WHERE EMPLOYEE.ACTIVE = TRUE AND EMPLOYEE.EMPNUM = EMPROUTE.EMPNUM AND TIMEVALUE(EMPROUTE.STARTTIME) >= #" & SqlDateText(shiftStartTime) & "# AND TIMEVALUE(EMPROUTE.STARTTIME) <= #" & SqlDateText(shiftEndTime) & "# AND ROUTEDAY = '" & mintDayOfWeek & "'"

        ExecuteNonQuery(strSQL)
    End Sub

#End Region


#Region "Employee Check-in Methods"

    Public Shared Function GetEmployeeCheckinDetails(ByVal employeePin As String) As IDataReader

        ' The join means only employees with a row in the current shift are returned.
        Dim strSQL As String = "SELECT LASTNAME, FIRSTNAME, EMP_MESSAGE, DISTRICT_MESSAGE FROM CHECKIN_CURRENTSHIFT, EMPLOYEE WHERE EMPLOYEE.EMPNUM = CHECKIN_CURRENTSHIFT.EMPNUM AND PIN = '" & EscapeSqlText(employeePin) & "'"

        Return GetDataReader(strSQL)

    End Function

    Public Shared Sub CheckinEmployee(ByVal employeePin As String)

        ' This updates every current-shift row joined to the PIN. TIME_IN uses the client's short
        ' time, while MINUTES_LATE uses the database clock, clamped at 0 like MINS_LATE.
        Dim strSQL As String = "UPDATE CHECKIN_CURRENTSHIFT, EMPLOYEE SET CHECKIN_SOURCE = 'Employee', CHECKIN_CURRENTSHIFT.IN = True, TRANDATE = NOW(), TIME_IN = #" & DateTime.Now.ToShortTimeString() & "#, MINUTES_LATE = IIF(DATEDIFF(""n"", TIME_SCHEDULED, TIME()) > 0, DATEDIFF(""n"", TIME_SCHEDULED, TIME()) , 0) WHERE EMPLOYEE.EMPNUM = CHECKIN_CURRENTSHIFT.EMPNUM AND PIN = '" & EscapeSqlText(employeePin) & "'"

        ExecuteNonQuery(strSQL)

    End Sub
    ''' <summary>
    ''' Sets the confirmed flag
    ''' </summary>
    ''' <param name="employeePin">Key field</param>
    Public Shared Sub ConfirmEmployeeCheckin(ByVal employeePin As String)

        Dim strSQL As String = "UPDATE CHECKIN_CURRENTSHIFT, EMPLOYEE SET CONFIRM = TRUE WHERE EMPLOYEE.EMPNUM = CHECKIN_CURRENTSHIFT.EMPNUM AND PIN = '" & EscapeSqlText(employeePin) & "'"

        ExecuteNonQuery(strSQL)
    End Sub

    ''' <summary>
    ''' Checks only that the PIN exists in EMPLOYEE, whether or not that employee has a shift today.
    ''' </summary>
    Public Shared Function ValidEmployeeNumber(ByVal employeePin As String) As Boolean

        Dim mintCount As Object
        Dim strSQL As String = "SELECT COUNT(*) FROM EMPLOYEE WHERE PIN = '" & EscapeSqlText(employeePin) & "'"

        mintCount = ExecuteScalar(strSQL)

        If Convert.ToInt16(mintCount) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' This is true only when the PIN has a row in the current shift, which separates a known
    ''' employee from one scheduled now.
    ''' </summary>
    Public Shared Function EmployeeCheckinAvailable(ByVal employeePin As String) As Boolean

        Dim mintCount As Object
        Dim strSQL As String = "SELECT COUNT(*) FROM CHECKIN_CURRENTSHIFT, EMPLOYEE WHERE CHECKIN_CURRENTSHIFT.EMPNUM = EMPLOYEE.EMPNUM AND EMPLOYEE.PIN = '" & EscapeSqlText(employeePin) & "'"

        mintCount = ExecuteScalar(strSQL)

        If Convert.ToInt16(mintCount) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

    ''' <summary>
    ''' Doubles single quotes so the value stays inside its Access string literal, so O'Brien
    ''' becomes O''Brien.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Shared Function SqlNumberText(ByVal value As String) As String
        ' The value is parsed with the invariant culture and rewritten round-trip, so " 12 " gives
        ' 12 and 1e2 gives 100. Text that is not a number throws FormatException, and because
        ' thousands separators are not allowed, "1,5" is rejected.
        Return Double.Parse(value, NumberStyles.Float, CultureInfo.InvariantCulture).ToString("R", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function SqlDateText(ByVal value As String) As String
        ' A # would end the Access date literal early, and IsDate checks against the current
        ' culture. Otherwise the text is returned unchanged for Access to interpret.
        If value.IndexOf("#"c) >= 0 OrElse Not IsDate(value) Then
            Throw New ArgumentException("Invalid date or time value.", "value")
        End If
        Return value
    End Function

End Class
