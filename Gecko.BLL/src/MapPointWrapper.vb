' Plots address rows from a saved database query as MapPoint pushpins. LocateAddressFromQuery
' starts a new MapPoint instance through InitializeControl, links the query as a data set, zooms
' to any matches and shows the window. LocateSingleAddress first rewrites a saved query to return
' one given address and then hands it to LocateAddressFromQuery.
Imports System

Public Class MapPointWrapper

    Private WithEvents application As MapPoint.ApplicationClass

    Public Sub New()
        application = Nothing
    End Sub

    ''' <summary>
    ''' The active map is marked saved before quitting, so the quit is not held up by unsaved
    ''' changes.
    ''' </summary>
    Private Sub application_Quit()
        If Not application Is Nothing Then
            CType(application.ActiveMap, MapPoint._Map).Saved = True
            application.Quit()
        End If
    End Sub

    Public Sub InitializeControl()
        application = New MapPoint.ApplicationClass
        application.UserControl = True
    End Sub

    Public Sub LocateAddressFromQuery(ByVal queryName As String, ByVal recordKey As String, ByVal pinType As Short, ByVal Name As String)
        Try
            InitializeControl()

            Dim dsList As MapPoint.DataSet

            ' The data source is the database path from the EmpManager registry value, then "!"
            ' and the query name, and recordKey names the key column. If the registry key is
            ' missing, OpenSubKey returns Nothing, the call fails and control goes to the Catch.
            dsList = CType(application.ActiveMap, MapPoint._Map).DataSets.LinkData( _
                 Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Gecko.DAL.RegKeys.EMP, False).GetValue("EmpManager").ToString & "!" & queryName, recordKey, System.Reflection.Missing.Value, MapPoint.GeoCountry.geoCountryUnitedStates, MapPoint.GeoDelimiter.geoDelimiterDefault, 0)

            dsList.Symbol = pinType
            dsList.Name = Name

            If dsList.MatchedRecordCount > 0 Then
                dsList.ZoomTo()
            End If

            ' For example, 3 matched rows out of 5 give the caption "3 of 5 Records Found."
            application.Caption = dsList.MatchedRecordCount & " of " & dsList.RecordCount & " Records Found."

            application.Visible = True

            CType(application.ActiveMap, MapPoint._Map).Saved = True
        Catch ex As Exception
            ' The field is still Nothing only when no MapPoint instance could be created on a
            ' wrapper that never had one, so that case is reported as a missing installation.
            If application Is Nothing Then
                MessageBox.Show("MapPoint Installation Not Detected.")
            Else
                MessageBox.Show("Unable to locate addresses: " & ex.Message)
            End If

            Try
                If Not application Is Nothing Then
                    application.Quit()
                End If
            Catch exex As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Shows one address on the map. The address is written into the saved query
    ''' qrySingleAddress (one row, over the one-row DISTRICT table), which is then plotted as
    ''' LocateAddressFromQuery does, under the name given.
    ''' </summary>
    Public Sub LocateSingleAddress(ByVal name As String, ByVal addr1 As String, ByVal city As String, ByVal zip As String, ByVal pinType As Short)
        ' A saved query takes no parameters, so the values go in as quoted text.
        Dim query As String = "CREATE PROC qrySingleAddress AS SELECT '" & Replace(name, "'", "''") & "' AS NAME, '" & _
            Replace(addr1, "'", "''") & "' AS ADDR1, '" & Replace(city, "'", "''") & "' AS CITY, '" & _
            Replace(zip, "'", "''") & "' AS ZIP FROM DISTRICT"

        ' CREATE PROC fails if the query already exists, so it is dropped first. A failed drop,
        ' such as on the first run, is ignored, but a failed create goes up to the caller.
        Try
            Gecko.DAL.OleGeneric.ExecuteNonQuery("DROP PROC qrySingleAddress", Gecko.DAL.OleGeneric.DatabaseType.Emp_Main)
        Catch ex As Exception

        End Try
        Gecko.DAL.OleGeneric.ExecuteNonQuery(query, Gecko.DAL.OleGeneric.DatabaseType.Emp_Main)

        LocateAddressFromQuery("qrySingleAddress", "NAME", pinType, name)
    End Sub

End Class
