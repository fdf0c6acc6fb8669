Imports Gecko.EmployeeManager.UI.EmployeeManager
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ScratchTests
    <Test>
    Public Sub Dump()
        TestDb.Create()
        Ui.Reset()
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE) VALUES (1, '100', 'Smith', 'Anna', 'DRV', TRUE)")
        Dim main As New frmEmployeeSearch("ADMIN", "admin")
        main.Show()
        Dim c As New SearchCriteria
        Dim o As New ArrayList
        Ui.Run(main, "PrepareSearch", c, o, "Reminders")
        Dim w As New System.Text.StringBuilder(" WHERE ")
        EmpManager.BuildReminderSearchWhereClause(c, w)
        EmpManager.BuildEmployeeSearchWhereClause(c, w)
        Console.WriteLine("SQL: " & w.ToString & " ORDER " & String.Join(",", o.ToArray()))
    End Sub
End Class
