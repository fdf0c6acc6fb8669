''' <summary>
''' Reads and writes district settings in the StuConduct database through SqlGeneric. Each update
''' builds SQL from a parameter list, attaches that same list to a new command, and executes it on a
''' connection opened just for that call. The insert-or-update choice depends on whether DISTRICT
''' has any row.
''' </summary>
Public Class SqlOptions

    Public Sub New()
        MyBase.New()
    End Sub

#Region " (District) District Information "
    Public Shared Function GetDistrictDetails() As IDataReader
        Dim sql As String = "SELECT ID, DISTNAME, TRANSTITLE, DISTADDR1, DISTADDR2, DISTCITY, DISTSTATE, DISTZIP, DISTPHONE, DISTFAX, DISTEMAIL, DISTLOGO2 " & _
            "FROM DISTRICT"
        Return SqlGeneric.GetDataReader(sql, SqlGeneric.DatabaseType.StuConduct)
    End Function

    Public Shared Sub UpdateDistrict(ByVal parameterCollection As ArrayList)
        Dim sql As String
        Dim cmd As SqlClient.SqlCommand

        ' An empty table gets an INSERT of every listed column. Otherwise an UPDATE is built, so
        ' the last list entry must be the key parameter.
        If SqlGeneric.IsTableEmpty("DISTRICT", SqlGeneric.DatabaseType.StuConduct) Then
            sql = SqlGeneric.BuildInsertCommandFromParams("DISTRICT", parameterCollection)
            cmd = New SqlClient.SqlCommand(sql)


            ' AttachParameters turns empty values into DBNull on these same parameter objects
            ' before the command runs.
            SqlGeneric.AttachParameters(parameterCollection, cmd)
            SqlGeneric.ExecuteNonQueryWithCommand(cmd, SqlGeneric.DatabaseType.StuConduct)
        Else
            sql = SqlGeneric.BuildUpdateCommandFromParams("DISTRICT", parameterCollection)
            cmd = New SqlClient.SqlCommand(sql)

            SqlGeneric.AttachParameters(parameterCollection, cmd)
            SqlGeneric.ExecuteNonQueryWithCommand(cmd, SqlGeneric.DatabaseType.StuConduct)
        End If


    End Sub
#End Region

End Class
