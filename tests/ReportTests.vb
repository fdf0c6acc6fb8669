Imports System.Linq
Imports DataDynamics.ActiveReports.Document
Imports Gecko.EmployeeManager.UI.EmployeeManager

''' <summary>
''' Reports: the Print buttons' report selector, the preview and its export, and report
''' maintenance (File > Other > Reports), on the shipped demo reports and layouts.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ReportTests

    Private folder As String

    <SetUp>
    Public Sub MakeDatabases()
        folder = TestDb.Create()
        Ui.Reset()
    End Sub

    Private Shared Sub AddEmployee(ByVal id As Integer, ByVal last As String, ByVal first As String, ByVal active As Boolean)
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE) VALUES (" & id & ", '" & (100 + id) & "', '" & last & "', '" & first & "', 'DRV', " & active & ")")
    End Sub

    ''' <summary>The report's rows, page after page: the lines between the column rule and the page number.</summary>
    Private Shared Function Rows(ByVal document As Document) As List(Of String)
        Dim found As New List(Of String)
        For Each page As Page In document.Pages
            Dim first As Integer = page.Lines.FindIndex(Function(l) l.StartsWith("--")) + 1
            found.AddRange(page.Lines.GetRange(first, page.Lines.Count - 2 - first))
        Next
        Return found
    End Function

    Private Shared Sub AssertRows(ByVal document As Document, ParamArray expected As String())
        Dim found As List(Of String) = Rows(document)
        Assert.AreEqual(expected.Length, found.Count, String.Join(" / ", document.Pages(0).Lines))
        For i As Integer = 0 To expected.Length - 1
            StringAssert.Contains(expected(i), String.Join(" ", found(i).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)))
        Next
    End Sub

    Private Shared Function Names(ByVal selector As frmReportSelector) As List(Of String)
        Return Ui.Member(Of ListView)(selector, "lstReports").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
    End Function

    Private Shared Sub Choose(ByVal list As ListView, ByVal text As String)
        For Each item As ListViewItem In list.Items
            item.Selected = (item.Text = text)
        Next
    End Sub

    ''' <summary>
    ''' Queues: in the selector the Print button opens, run the named report; the preview it opens
    ''' goes to preview. Returns the selector's title and the preview's document, once shown.
    ''' </summary>
    Private Shared Function PrintReport(ByVal report As String, Optional ByVal preview As Action(Of frmReportPreview) = Nothing) As Func(Of Object())
        Dim shown(2) As Object
        Ui.OnDialog(Of frmReportSelector)(Sub(s)
                                              shown(0) = s.Text
                                              shown(1) = Names(s)
                                              Choose(Ui.Member(Of ListView)(s, "lstReports"), report)
                                              Ui.Click(s, "cmdPrint")
                                              s.DialogResult = DialogResult.Cancel
                                          End Sub)
        Ui.OnDialog(Of frmReportPreview)(Sub(p)
                                             shown(2) = p.arvReportViewer.Document
                                             If preview IsNot Nothing Then preview(p)
                                             p.DialogResult = DialogResult.OK
                                         End Sub)
        Return Function() shown
    End Function

    <Test>
    Public Sub SearchPrintShowsTheFoundEmployeesInTheChosenOrder()
        AddEmployee(1, "Smith", "Anna", True)
        AddEmployee(2, "Smithers", "Bob", True)
        AddEmployee(3, "Jones", "Carl", True)
        AddEmployee(4, "Smith", "Dora", False)
        AddEmployee(5, "Smith", "Bea", True)
        Dim search As New frmEmployeeSearch("ADMIN", "admin")
        search.Show()
        Ui.Member(Of TabControl)(search, "tabMain").SelectedTab = Ui.Member(Of TabPage)(search, "employeeTab")
        Ui.Member(Of TextBox)(search, "txtLastName").Text = "Smi"
        Ui.Member(Of ComboBox)(search, "cmbEmployeeSortOrder2").SelectedIndex = 1

        Dim shown As Func(Of Object()) = PrintReport("Employee List")
        Ui.Click(search, "cmdPrint")
        Assert.AreEqual("Employee Search Reports", shown()(0))
        Assert.AreEqual(New String() {"Employee List"}, CType(shown()(1), List(Of String)).ToArray)
        ' Active employees named Smi..., by last name, then first name descending.
        AssertRows(CType(shown()(2), Document), "105 Smith Bea", "101 Smith Anna", "102 Smithers Bob")
        Assert.AreEqual(0, Ui.Pending)
        search.Close()
    End Sub

    <Test>
    Public Sub EmployeePrintShowsOnlyThatEmployeeAndTrainingFiltersOnTheTrainingTable()
        AddEmployee(1, "Smith", "Anna", True)
        AddEmployee(2, "Jones", "Carl", True)
        For Each values As String In {"1, 1, 2, #3/1/2024#, 'SAFETY'", "2, 2, 1, #3/2/2024#, 'FIRSTAID'", "3, 1, 2, #3/3/2024#, 'BRAKES'"}
            TestDb.Exec("INSERT INTO EMPTRAIN_TRANS (EMPTRAIN_TRANSID, EMPNUM, INSTR_EMPNUM, TRAININGDT, TRAININGCODE) VALUES (" & values & ")")
        Next
        Dim login As New OleLogin(OleLogin.SecurityDBType.EmpMan)
        Dim permissions As New ArrayList(TestDb.Column(login.GetUserPermissions("ADMIN", "admin")))
        login.Close()
        Dim details As New frmEmployeeDetails(1, permissions)
        details.Show()

        Dim shown As Func(Of Object()) = PrintReport("Employee Details")
        Ui.Click(details, "cmdPrint")
        Assert.AreEqual("Employee Detail Reports", shown()(0))
        AssertRows(CType(shown()(2), Document), "101 Smith Anna")

        Ui.Member(Of TabControl)(details, "tabControl").SelectedTab = Ui.Member(Of TabPage)(details, "tabTraining")
        shown = PrintReport("Employee Training")
        Ui.Click(details, "cmdPrint")
        Assert.AreEqual("Employee Training Reports", shown()(0))
        AssertRows(CType(shown()(2), Document), "Smith Anna SAFETY", "Smith Anna BRAKES")
        Assert.AreEqual(0, Ui.Pending)
        details.Close()
    End Sub

    <Test>
    Public Sub PreviewExportsEachFileTypeAndAnExportWithoutAFileNameFails()
        TestDb.Exec("INSERT INTO DIVISION (DIVISION, DESCRIPTION, ACTIVE) VALUES ('NORTH', 'North garage', TRUE)")
        TestDb.Exec("INSERT INTO DIVISION (DIVISION, DESCRIPTION, ACTIVE) VALUES ('SOUTH', 'South garage', TRUE)")
        Dim lookup As New frmGenericLookup(BaseUtilities.GenericType.Division)
        lookup.Show()
        Dim types As String() = {"radExcel", "radHTML", "radText", "radRTF", "radPDF", "radTIFF"}
        Dim failure As Exception = Nothing
        Dim shown As Func(Of Object()) = PrintReport("Division List", Sub(p)
                                                                         Ui.Member(Of TabControl)(p, "TabControl1").SelectedIndex = 1
                                                                         Ui.Member(Of CheckBox)(p, "chkExport").Checked = True
                                                                         For Each type As String In types
                                                                             Ui.Member(Of RadioButton)(p, type).Checked = True
                                                                             Ui.Member(Of TextBox)(p, "txtFileName").Text = Path.Combine(folder, type)
                                                                             Ui.Click(p, "cmdExport")
                                                                         Next
                                                                         Ui.Member(Of TextBox)(p, "txtFileName").Text = ""
                                                                         Try
                                                                             Ui.Click(p, "cmdExport")
                                                                         Catch ex As Exception
                                                                             failure = ex
                                                                         End Try
                                                                     End Sub)
        Ui.Click(lookup, "cmdPrint")
        Assert.AreEqual("Division ReportsManager", shown()(0))
        AssertRows(CType(shown()(2), Document), "NORTH North garage", "SOUTH South garage")

        Dim starts As String() = {"09-00-04-00", "<!DOCTYPE html>", "Division List", "{\rtf1", "%PDF-1.4", "49-49-2A-00"}
        For i As Integer = 0 To types.Length - 1
            Dim bytes As Byte() = File.ReadAllBytes(Path.Combine(folder, types(i)))
            Dim head As String = If(starts(i).Contains("-00"), BitConverter.ToString(bytes, 0, 4), Text.Encoding.ASCII.GetString(bytes, 0, starts(i).Length))
            Assert.AreEqual(starts(i), head, types(i))
        Next
        StringAssert.Contains("SOUTH  South garage", File.ReadAllText(Path.Combine(folder, "radText")))
        ' The form has no check of its own: the export throws, the program's exception handler
        ' reports it, and no success message is shown for it.
        Assert.IsInstanceOf(Of ArgumentException)(failure)
        Assert.AreEqual(6, Ui.Messages.Where(Function(m) m = "File Created Successfully.").Count)
        Assert.AreEqual(0, Ui.Pending)
        lookup.Close()
    End Sub

End Class
