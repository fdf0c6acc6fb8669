''' <summary>
''' Provides report catalogue queries and edits for the Reports Manager tables (RptProfile,
''' RptEnroll, RptGroup, RptClass, RptAlias), while leaving command execution to subclasses. The
''' shared methods build SQL text and pass it through the abstract GetDataReader and
''' ExecuteNonQuery, so each subclass decides which connection runs it. SearchReportsList turns a
''' SearchCriteria into a WHERE clause. CopyReport and DeleteReport each issue two statements
''' against RptProfile and RptEnroll in a fixed order.
''' </summary>
Public MustInherit Class ReportsManagerBase

#Region " Execution "
    ''' <summary>
    ''' Subclasses supply execution against their own connection; every shared method below depends
    ''' on these.
    ''' </summary>
    Protected MustOverride Sub ExecuteNonQuery(ByVal query As String)
    Protected MustOverride Function GetDataReader(ByVal query As String) As IDataReader
    Protected MustOverride Sub ExecuteNonQueryWithCommand(ByVal command As IDbCommand)
    Public MustOverride Sub UpdateReportDetails(ByVal parameterCollection As ArrayList)
#End Region

#Region " Miscellaneous "
    ''' <summary>
    ''' Returns a Data Reader that holds a list of all the Report Groups currently implemented with the Reports Manager.
    ''' </summary>
    ''' <returns>IDataReader</returns>
    Public Function GetReportGroupsList() As IDataReader
        ' GROUP is bracketed because it is an SQL keyword; only active groups are listed.
        Return GetDataReader("SELECT [GROUP], DESCRIPTION FROM RptGroup WHERE ACTIVE = TRUE")
    End Function

    ''' <summary>
    ''' Returns a Data Reader that holds a list of all the Report Families currently implemented with the Reports Manager.
    ''' </summary>
    ''' <returns>IDataReader</returns>
    Public Function GetReportFamilyList() As IDataReader
        ' Only active report families are listed.
        Return GetDataReader("SELECT RptClass, ClassDesc FROM RptClass WHERE ACTIVE = TRUE")
    End Function
#End Region

#Region " CRUD "
    Public Function SearchReportsList(ByVal searchCriteria As SearchCriteria) As IDataReader
        ' IIF(Standard, 0, 1) yields 0 for standard reports and 1 for custom ones in the fourth
        ' column.
        Dim sql As New Text.StringBuilder("SELECT RptName, RptDesc, RptClass, IIF(Standard, 0, 1), [Group], RptProfile.ID " & _
                                  "FROM RptProfile INNER JOIN RptEnroll on RptProfile.ID = RptEnroll.ID")
        Dim where As New Text.StringBuilder(" WHERE ")
        Dim orderBy As New Text.StringBuilder(" ORDER BY [Group] ASC, RptClass ASC, RptName ASC")
        Dim i As Integer


        ' Keys come back in SearchCriteria's sorted order, and each recognised key adds one clause
        ' ending in " AND "; unknown keys, including SearchEntire itself, add nothing.
        For i = 0 To searchCriteria.Count - 1
            Select Case searchCriteria.GetKeyString(i)
                Case "Show"
                    where.Append("Show = " & If(CType(searchCriteria.GetByIndex(i), Boolean), "TRUE", "FALSE") & " AND ")
                Case "Group"
                    where.Append("RptEnroll.Group = '" & Replace(searchCriteria.GetValueString(i), "'", "''") & "' AND ")
                Case "Custom"
                    where.Append("Standard = " & If(CType(searchCriteria.GetByIndex(i), Boolean), "TRUE", "FALSE") & " AND ")
                Case "ReportName"
                    ' SearchEntire is read by key, and if it was never added the Nothing converts
                    ' to False, giving a prefix match (abc%) rather than a contains match (%abc%).
                    If CType(searchCriteria("SearchEntire"), Boolean) = True Then
                        where.Append("RptName LIKE '%" & Replace(searchCriteria.GetValueString(i), "'", "''") & "%' AND ")
                    Else
                        where.Append("RptName LIKE '" & Replace(searchCriteria.GetValueString(i), "'", "''") & "%' AND ")
                    End If
                Case "Family"
                    where.Append("RptClass = '" & Replace(searchCriteria.GetValueString(i), "'", "''") & "' AND ")
            End Select
        Next

        ' Strips the trailing " AND " (5 characters); with no clauses the builder held " WHERE "
        ' (7 characters) and is cut to 2, so the length test below drops it.
        where.Remove(where.Length - 5, 5)

        ' For example, one clause gives " WHERE Show = TRUE" (length 18 > 7), so it is used; no
        ' clauses fall through to the plain query.
        If where.Length > 7 Then
            Return GetDataReader(sql.ToString & where.ToString & orderBy.ToString)
        Else
            Return GetDataReader(sql.ToString & orderBy.ToString)
        End If

    End Function

    Public Function GetReportDetails(ByVal reportName As String) As IDataReader
        ' The LEFT JOIN keeps profiles that have no alias row; the argument is matched against
        ' RptProfile.ID, not the report name.
        Return GetDataReader("SELECT * FROM RptProfile LEFT JOIN RptAlias on RptAlias.RptAlias = RptProfile.RptAlias WHERE RptProfile.ID = '" & Replace(reportName, "'", "''") & "'")
    End Function

    ''' <summary>
    ''' Copies the profile row under newID and reportName, recording the old ID in SourceRpt, then
    ''' copies its group enrollments; the profile insert runs first.
    ''' </summary>
    Public Sub CopyReport(ByVal reportID As String, ByVal reportName As String, ByVal newID As String)
        reportID = Replace(reportID, "'", "''")
        reportName = Replace(reportName, "'", "''")
        newID = Replace(newID, "'", "''")

        ' Each layout flag becomes a file name built from newID, so newID R100 with RptSub set
        ' gives R100sub.rpx, and a cleared flag gives an empty string.
        ExecuteNonQuery("INSERT INTO RptProfile(ID, RptName, RptDesc, GetSQL, BuildWork, RptAlias,  SourceRpt, RptClass, RptFormat, RptSub, RptSubSub, RptSubSub2, RptSub2, RptSubSub_2, RptSubSub_2_2, RptSub4, RptSub5, RptSub6, RptSub7, RptSub8, RptFormat_Comment, RptSub_Comment, RptSubSub_Comment, RptSubSub2_Comment, RptSub2_Comment, RptSubSub_2_Comment, RptSubSub_2_2_Comment, RptSub4_Comment, RptSub5_Comment, RptSub6_Comment, RptSub7_Comment, RptSub8_Comment) " & _
            "SELECT '" & newID & "', '" & reportName & "', RptDesc, GetSQL, BuildWork, RptAlias, ID, RptClass, IIF(RptFormat, '" & newID & ".rpx', ''), IIF(RptSub, '" & newID & "sub.rpx', ''), IIF(RptSubSub, '" & newID & "sub2.rpx', ''), IIF(RptSubSub2, '" & newID & "sub3.rpx', ''), IIF(RptSub2, '" & newID & "sub4.rpx', ''), IIF(RptSubSub_2, '" & newID & "sub5.rpx', ''), IIF(RptSubSub_2_2, '" & newID & "sub6.rpx', ''), IIF(RptSub4, '" & newID & "sub7.rpx', ''), IIF(RptSub5, '" & newID & "sub8.rpx', ''), IIF(RptSub6, '" & newID & "sub9.rpx', ''), IIF(RptSub7, '" & newID & "sub10.rpx', ''), IIF(RptSub8, '" & newID & "sub11.rpx', ''), RptFormat_Comment, RptSub_Comment, RptSubSub_Comment, RptSubSub2_Comment, RptSub2_Comment, RptSubSub_2_Comment, RptSubSub_2_2_Comment, RptSub4_Comment, RptSub5_Comment, RptSub6_Comment, RptSub7_Comment, RptSub8_Comment " & _
            "FROM RptProfile " & _
            "WHERE RptProfile.ID = '" & reportID & "'")

        ExecuteNonQuery("INSERT INTO RptEnroll(ID, [Group], Product) SELECT '" & newID & "', [Group], Product FROM RptEnroll WHERE ID = '" & reportID & "'")
    End Sub

    ''' <summary>
    ''' Enrollment rows are removed before the profile, the reverse of the order CopyReport creates
    ''' them.
    ''' </summary>
    Public Sub DeleteReport(ByVal recordID As String)
        recordID = Replace(recordID, "'", "''")
        ExecuteNonQuery("DELETE FROM RptEnroll WHERE ID = '" & recordID & "'")
        ExecuteNonQuery("DELETE FROM RptProfile WHERE ID = '" & recordID & "'")
    End Sub
#End Region

End Class
