''' <summary>
''' Reads and writes district-wide settings in the Emp_Main database through OleGeneric's shared
''' helpers. The Get methods return readers over DISTRICT and DISTRICT_EMPMGMT columns. Each update
''' builds SQL text from an ArrayList of parameters, then attaches that same list to a new command
''' and executes it. This pairing means the list must stay unchanged between building and attaching.
''' UpdateDistrict chooses between insert and update by checking whether DISTRICT has any row, so
''' one parameter list serves both the first save and later edits.
''' </summary>
Public Class OleOptions

    Public Sub New()
        MyBase.New()
    End Sub

#Region " (District) District Information "
    Public Shared Function GetDistrictDetails() As IDataReader
        Dim sql As String = "SELECT ID, DISTNAME, TRANSTITLE, DISTADDR1, DISTADDR2, DISTCITY, DISTSTATE, DISTZIP, DISTPHONE, DISTFAX, DISTEMAIL, DISTLOGO2 " & _
            "FROM DISTRICT"
        Return OleGeneric.GetDataReader(sql, OleGeneric.DatabaseType.Emp_Main)
    End Function

    Public Shared Sub UpdateDistrict(ByVal parameterCollection As ArrayList)
        Dim sql As String
        Dim cmd As OleDb.OleDbCommand

        ' An empty table takes the insert path; any existing row takes the update path, both built
        ' from the same parameter list.
        If OleGeneric.IsTableEmpty("DISTRICT", OleGeneric.DatabaseType.Emp_Main) Then
            sql = OleGeneric.BuildInsertCommandFromParams("DISTRICT", parameterCollection)
            cmd = New OleDb.OleDbCommand(sql)


            ' The parameter values come from the list that produced the SQL text, so names in the
            ' text and attached parameters line up.
            OleGeneric.AttachParameters(parameterCollection, cmd)
            OleGeneric.ExecuteNonQueryWithCommand(cmd, OleGeneric.DatabaseType.Emp_Main)
        Else
            sql = OleGeneric.BuildUpdateCommandFromParams("DISTRICT", parameterCollection)
            cmd = New OleDb.OleDbCommand(sql)

            OleGeneric.AttachParameters(parameterCollection, cmd)
            OleGeneric.ExecuteNonQueryWithCommand(cmd, OleGeneric.DatabaseType.Emp_Main)
        End If


    End Sub
#End Region

#Region " Employee Information "
    Public Shared Function GetEmployeeDetails() As IDataReader
        Dim sql As String = "SELECT * FROM DISTRICT_EMPMGMT"
        Return OleGeneric.GetDataReader(sql, OleGeneric.DatabaseType.Emp_Main)
    End Function

    ''' <summary>
    ''' Unlike UpdateDistrict there is no empty-table check; this always takes the update path.
    ''' </summary>
    Public Shared Sub UpdateEmployeeManagement(ByVal parameterCollection As ArrayList)
        Dim sql As String = OleGeneric.BuildUpdateCommandFromParams("DISTRICT_EMPMGMT", parameterCollection)
        Dim cmd As New OleDb.OleDbCommand(sql)

        OleGeneric.AttachParameters(parameterCollection, cmd)
        OleGeneric.ExecuteNonQueryWithCommand(cmd, OleGeneric.DatabaseType.Emp_Main)
    End Sub
#End Region

#Region " District Personnel Management "
    ''' <summary>
    ''' Reads only the user caption columns of DISTRICT, separate from the address and contact
    ''' columns read by GetDistrictDetails.
    ''' </summary>
    Public Shared Function GetEmployeeDistrictDetails() As IDataReader
        Dim sql As String = _
            "SELECT ID, USERCAPT1, USERCAPT2, USERCAPT3, USERCAPT4, USERCAPT5, USERDATECAPT1, USERDATECAPT2 " & _
            "FROM DISTRICT"
        Return OleGeneric.GetDataReader(sql, OleGeneric.DatabaseType.Emp_Main)
    End Function

    ''' <summary>
    ''' Writes those caption columns back to DISTRICT using the update path only.
    ''' </summary>
    Public Shared Sub UpdateEmployeeDistrict(ByVal parameterCollection As ArrayList)
        Dim sql As String = OleGeneric.BuildUpdateCommandFromParams("DISTRICT", parameterCollection)
        Dim cmd As New OleDb.OleDbCommand(sql)

        OleGeneric.AttachParameters(parameterCollection, cmd)
        OleGeneric.ExecuteNonQueryWithCommand(cmd, OleGeneric.DatabaseType.Emp_Main)
    End Sub
#End Region

End Class
