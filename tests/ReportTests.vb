Imports System.Linq
Imports DataDynamics.ActiveReports.Document
Imports Gecko.EmployeeManager.UI.EmployeeManager

''' <summary>
''' Reports: the Print buttons' report selector, the preview and its export, and report
''' maintenance (File > Other > Reports), on the shipped demo reports and layouts.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ReportTests

    ''' <summary>
    ''' Folder returned by TestDb.Create for the current test; export files are written into it, and
    ''' its EmpReports subfolder holds the layout files.
    ''' </summary>
    Private folder As String

    <SetUp>
    Public Sub MakeDatabases()
        folder = TestDb.Create()
        Ui.Reset()
    End Sub

    Private Shared Sub AddEmployee(ByVal id As Integer, ByVal last As String, ByVal first As String, ByVal active As Boolean)
        ' The district number is 100 plus the ID, so employee 1 shows as 101 in the reports;
        ' active is concatenated as VB's True or False text.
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
        ' The row count is checked first, with page 0's lines joined as the failure message so a
        ' wrong layout can be read.
        Assert.AreEqual(expected.Length, found.Count, String.Join(" / ", document.Pages(0).Lines))
        For i As Integer = 0 To expected.Length - 1
            ' Runs of spaces in each row are squeezed to one before the containment check, so
            ' column padding does not matter and each expected string need only be part of its
            ' row.
            StringAssert.Contains(expected(i), String.Join(" ", found(i).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)))
        Next
    End Sub

    Private Shared Function Names(ByVal selector As frmReportSelector) As List(Of String)
        ' Item texts in the selector's current list order.
        Return Ui.Member(Of ListView)(selector, "lstReports").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
    End Function

    ''' <summary>
    ''' Selects the item whose text matches and deselects every other; with no match nothing is
    ''' selected.
    ''' </summary>
    Private Shared Sub Choose(ByVal list As ListView, ByVal text As String)
        For Each item As ListViewItem In list.Items
            item.Selected = (item.Text = text)
        Next
    End Sub

    ''' <summary>
    ''' Queues: in the selector the Print button opens, run the named report; the preview it opens
    ''' goes to preview. Returns the selector's title and the preview's document, once shown.
    ''' </summary>
    Private Shared Function PrintReport(ByVal report As String, Optional ByVal preview As Action(Of frmReportPreview) = Nothing, Optional ByVal title As String = "") As Func(Of Object())
        ' shown(2) declares three slots: the selector's title, its report names and the preview's
        ' document.
        Dim shown(2) As Object
        ' After Print, the handler sets the selector's DialogResult to Cancel so the selector
        ' closes once the preview is done.
        Ui.OnDialog(Of frmReportSelector)(Sub(s)
                                              shown(0) = s.Text
                                              shown(1) = Names(s)
                                              Choose(Ui.Member(Of ListView)(s, "lstReports"), report)
                                              Ui.Member(Of TextBox)(s, "txtRptTitle").Text = title
                                              Ui.Click(s, "cmdPrint")
                                              s.DialogResult = DialogResult.Cancel
                                          End Sub)
        ' Queued second because Print in the selector opens the preview; the optional action runs
        ' while it is open, before OK closes it.
        Ui.OnDialog(Of frmReportPreview)(Sub(p)
                                             shown(2) = p.arvReportViewer.Document
                                             If preview IsNot Nothing Then preview(p)
                                             p.DialogResult = DialogResult.OK
                                         End Sub)
        ' Returned as a function because the slots are filled only when the caller's click runs
        ' the dialogs; called earlier it gives Nothing in every slot.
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
        ' "Smi" matches Smith and Smithers; Jones is left out by name and Dora by being inactive.
        Ui.Member(Of TextBox)(search, "txtLastName").Text = "Smi"
        ' The second sort choice puts first names in descending order within equal last names, so
        ' Bea comes before Anna.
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
        ' Permissions for ADMIN are read through OleLogin and copied into the ArrayList the
        ' details form takes.
        Dim login As New OleLogin(OleLogin.SecurityDBType.EmpMan)
        Dim permissions As New ArrayList(TestDb.Column(login.GetUserPermissions("ADMIN", "admin")))
        login.Close()
        Dim details As New frmEmployeeDetails(1, permissions)
        details.Show()

        Dim shown As Func(Of Object()) = PrintReport("Employee Details")
        ' From the details form the detail report shows only employee 1 (district 101).
        Ui.Click(details, "cmdPrint")
        Assert.AreEqual("Employee Detail Reports", shown()(0))
        AssertRows(CType(shown()(2), Document), "101 Smith Anna")

        ' On the Training tab, Print offers the training reports; rows 1 and 3 belong to Anna and
        ' row 2 to Carl, so only SAFETY and BRAKES are expected.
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
        ' Radio button names double as file names, so each export lands in its own file in the
        ' test folder.
        Dim types As String() = {"radExcel", "radHTML", "radText", "radRTF", "radPDF", "radTIFF"}
        Dim failure As Exception = Nothing
        Dim shown As Func(Of Object()) = PrintReport("Division List", Sub(p)
                                                                         ' The preview's second tab holds the export
                                                                         ' controls.
                                                                         Ui.Member(Of TabControl)(p, "TabControl1").SelectedIndex = 1
                                                                         Ui.Member(Of CheckBox)(p, "chkExport").Checked = True
                                                                         For Each type As String In types
                                                                             Ui.Member(Of RadioButton)(p, type).Checked = True
                                                                             Ui.Member(Of TextBox)(p, "txtFileName").Text = Path.Combine(folder, type)
                                                                             Ui.Click(p, "cmdExport")
                                                                         Next
                                                                         ' An empty file name is exported last; any exception
                                                                         ' escaping that click is kept in failure.
                                                                         Ui.Member(Of TextBox)(p, "txtFileName").Text = ""
                                                                         Try
                                                                             Ui.Click(p, "cmdExport")
                                                                         Catch ex As Exception
                                                                             failure = ex
                                                                         End Try
                                                                     End Sub, "Garages")
        ' Division List printed from the generic lookup, with the title Garages typed in the
        ' selector.
        Ui.Click(lookup, "cmdPrint")
        Assert.AreEqual("Division ReportsManager", shown()(0))
        AssertRows(CType(shown()(2), Document), "NORTH North garage", "SOUTH South garage")
        ' The layout's heading lines show the district and the title typed in the selector.
        Assert.AreEqual(New String() {"Division List", "Demo School District", "Garages"}, CType(shown()(2), Document).Pages(0).Lines.Take(3).ToArray)

        ' Expected start of each file, in the order of types: entries containing -00 are compared
        ' against the first four bytes in BitConverter's hyphenated hex, the rest against ASCII
        ' text of the same length.
        Dim starts As String() = {"09-00-04-00", "<!DOCTYPE html>", "Division List", "{\rtf1", "%PDF-1.4", "49-49-2A-00"}
        For i As Integer = 0 To types.Length - 1
            Dim bytes As Byte() = File.ReadAllBytes(Path.Combine(folder, types(i)))
            Dim head As String = If(starts(i).Contains("-00"), BitConverter.ToString(bytes, 0, 4), Text.Encoding.ASCII.GetString(bytes, 0, starts(i).Length))
            Assert.AreEqual(starts(i), head, types(i))
        Next
        ' The text export keeps the two spaces between the code and the description.
        StringAssert.Contains("SOUTH  South garage", File.ReadAllText(Path.Combine(folder, "radText")))
        ' The export without a file name shows its error in a message; no success message is shown for it.
        Assert.IsNull(failure)
        ' Six success messages plus one for the failed export make seven.
        Assert.AreEqual(6, Ui.Messages.Where(Function(m) m = "File Created Successfully.").Count)
        Assert.AreEqual(7, Ui.Messages.Count)

        ' A report whose layout file is missing is refused with its message, and no preview opens.
        File.Delete(Path.Combine(folder, "EmpReports", "DIVISIONS.rpx"))
        ' Only a selector handler is queued for this print.
        Ui.OnDialog(Of frmReportSelector)(Sub(s)
                                              Choose(Ui.Member(Of ListView)(s, "lstReports"), "Division List")
                                              Ui.Click(s, "cmdPrint")
                                              s.DialogResult = DialogResult.Cancel
                                          End Sub)
        Ui.Click(lookup, "cmdPrint")
        Assert.AreEqual("Cannot Find the Report Layout File DIVISIONS.rpx.", Ui.Messages.Last)
        Assert.AreEqual(0, Ui.Pending)
        lookup.Close()
    End Sub

    <Test>
    Public Sub MaintenanceFindsReportsByGroupFamilyNameCustomAndHidden()
        ' MINE is a custom (Standard FALSE), hidden (Show FALSE) report in the Accidents family,
        ' enrolled in group EMPACCID; these rows go to the report database.
        TestDb.Exec("INSERT INTO RptProfile (ID, RptName, RptClass, Show, Standard) VALUES ('MINE', 'My Accidents', 'Accidents', FALSE, FALSE)", OleGeneric.DatabaseType.Emp_Report)
        TestDb.Exec("INSERT INTO RptEnroll (ID, [Group], Product) VALUES ('MINE', 'EMPACCID', 'EMP')", OleGeneric.DatabaseType.Emp_Report)
        ' True opens the selector for maintenance, listing 28 reports at first; the hidden MINE is
        ' not among them.
        Dim selector As New frmReportSelector(True)
        selector.Show()
        Assert.AreEqual("Report Maintenance", selector.Text)
        Assert.AreEqual(28, Names(selector).Count)
        ' Each call sets every filter, runs Find Now and returns the names sorted, so only which
        ' reports appear is checked, not their order.
        Dim find As Func(Of String, String, String, Boolean, Boolean, Boolean, String()) =
            Function(group, family, name, anywhere, customOnly, hidden)
                Ui.Member(Of DevExpress.XtraEditors.LookUpEdit)(selector, "lueReportGroup").EditValue = group
                Ui.Member(Of DevExpress.XtraEditors.LookUpEdit)(selector, "lueReportFamily").EditValue = family
                Ui.Member(Of TextBox)(selector, "txtReportName").Text = name
                Ui.Member(Of CheckBox)(selector, "chkSearchEntire").Checked = anywhere
                Ui.Member(Of CheckBox)(selector, "chkShowCustom").Checked = customOnly
                Ui.Member(Of CheckBox)(selector, "chkShowHidden").Checked = hidden
                Ui.Click(selector, "cmdFindNow")
                Return Names(selector).OrderBy(Function(n) n).ToArray
            End Function
        Assert.AreEqual(New String() {"Employee Notes"}, find("EMPNOTES", "ALL", "", False, False, False))
        Assert.AreEqual(New String() {"Accident List", "Accident Type List", "Contributing Factor List", "Damage Code List", "Employee Accidents", "In Use For List", "Injury Code List"}, find("", "Accidents", "", False, False, False))
        ' By default a name matches at its start; Employee Accidents joins only when search-entire
        ' is on.
        Assert.AreEqual(New String() {"Accident List", "Accident Type List"}, find("", "ALL", "Accident", False, False, False))
        Assert.AreEqual(New String() {"Accident List", "Accident Type List", "Employee Accidents"}, find("", "ALL", "Accident", True, False, False))
        ' Custom-only without hidden finds nothing, as the only custom report is hidden; with
        ' hidden on as well it finds My Accidents, whose column 4 shows Yes.
        Assert.AreEqual(New String() {}, find("", "ALL", "", False, True, False))
        Assert.AreEqual(New String() {"My Accidents"}, find("", "ALL", "", False, True, True))
        Assert.AreEqual("Yes", Ui.Member(Of ListView)(selector, "lstReports").Items(0).SubItems(4).Text)
        ' Group EMPACCID with hidden reports shows the standard Employee Accidents and the custom
        ' one.
        Assert.AreEqual(New String() {"Employee Accidents", "My Accidents"}, find("EMPACCID", "ALL", "", False, False, True))
        selector.Close()
    End Sub

    <Test>
    Public Sub CopyGetsItsOwnRowsAndLayoutAndOnlyACustomReportsNameIsEdited()
        Dim reports As String = Path.Combine(folder, "EmpReports")
        ' Gives EMPSEARCH a second layout in RptSub2 with the comment Totals, so the copy has a
        ' sub-layout to carry over.
        TestDb.Exec("UPDATE RptProfile SET RptSub2 = 'EMPSEARCH.rpx', RptSub2_Comment = 'Totals' WHERE ID = 'EMPSEARCH'", OleGeneric.DatabaseType.Emp_Report)
        Dim selector As New frmReportSelector(True)
        selector.Show()
        Dim list As ListView = Ui.Member(Of ListView)(selector, "lstReports")
        Dim source As String = Nothing, newID As String = Nothing, layouts As New List(Of String)
        Choose(list, "Employee List")
        ' The create dialog shows the source report's name, takes the new name and exposes the ID
        ' it created in newID.
        Ui.OnDialog(Of frmCreateReport)(Sub(d)
                                            source = d.txtSourceReport.Text
                                            d.txtName.Text = "My Employees"
                                            Ui.Click(d, "cmdCreate")
                                            newID = d.newID
                                        End Sub)
        Ui.Click(selector, "cmdNew")
        Assert.AreEqual("Employee List", source)
        ' Replaces @ID with the quoted new ID and reads one value from the report database.
        Dim value As Func(Of String, Object) = Function(sql) TestDb.Scalar(sql.Replace("@ID", "'" & newID & "'"), OleGeneric.DatabaseType.Emp_Report)
        Assert.AreEqual("My Employees", value("SELECT RptName FROM RptProfile WHERE ID = @ID"))
        Assert.AreEqual("EMPSEARCH", value("SELECT SourceRpt FROM RptProfile WHERE ID = @ID"))
        ' The copy gets its own layout files named after its ID, the main one as ID.rpx and the
        ' RptSub2 one as IDsub4.rpx, each byte-identical to the source layout.
        Assert.AreEqual(newID & ".rpx|" & newID & "sub4.rpx", value("SELECT RptFormat & '|' & RptSub2 FROM RptProfile WHERE ID = @ID"))
        FileAssert.AreEqual(Path.Combine(reports, "EMPSEARCH.rpx"), Path.Combine(reports, newID & "sub4.rpx"))
        ' The copy is enrolled in the same group as its source.
        Assert.AreEqual("EMPSEARCH", value("SELECT [Group] FROM RptEnroll WHERE ID = @ID AND Product = 'EMP'"))
        FileAssert.AreEqual(Path.Combine(reports, "EMPSEARCH.rpx"), Path.Combine(reports, newID & ".rpx"))
        ' The copy is a custom report, hidden until it is shown.
        Assert.IsFalse(Names(selector).Contains("My Employees"))
        ' Show hidden and Find Now must run before the copy can be chosen.
        Ui.Member(Of CheckBox)(selector, "chkShowHidden").Checked = True
        Ui.Click(selector, "cmdFindNow")

        Choose(list, "My Employees")
        Ui.OnDialog(Of frmReportDetails)(Sub(d)
                                             ' Each layout is recorded as comment|file name.
                                             layouts.AddRange(d.lstLayout.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text))
                                             d.txtName.Text = "Our Employees"
                                             d.txtDescription.Text = "Ours"
                                             d.chkShow.Checked = True
                                             Ui.Click(d, "cmdOK")
                                         End Sub)
        Ui.Click(selector, "cmdEdit")
        Assert.AreEqual(New String() {"Main layout|" & newID & ".rpx", "Totals|" & newID & "sub4.rpx"}, layouts.ToArray)
        ' For the custom copy, name, description and Show are all saved.
        Assert.AreEqual("Our Employees|Ours", value("SELECT RptName & '|' & RptDesc FROM RptProfile WHERE ID = @ID"))
        Assert.AreEqual(True, value("SELECT Show FROM RptProfile WHERE ID = @ID"))
        Assert.Contains("Our Employees", Names(selector))

        ' A standard report keeps its name and description; only Show is saved.
        Choose(list, "Employee List")
        ' On a standard report the new name is dropped and only the cleared Show is stored.
        Ui.OnDialog(Of frmReportDetails)(Sub(d)
                                             d.txtName.Text = "Renamed"
                                             d.chkShow.Checked = False
                                             Ui.Click(d, "cmdOK")
                                         End Sub)
        Ui.Click(selector, "cmdEdit")
        Assert.AreEqual("Employee List", TestDb.Scalar("SELECT RptName FROM RptProfile WHERE ID = 'EMPSEARCH'", OleGeneric.DatabaseType.Emp_Report))
        Assert.AreEqual(False, TestDb.Scalar("SELECT Show FROM RptProfile WHERE ID = 'EMPSEARCH'", OleGeneric.DatabaseType.Emp_Report))
        Assert.AreEqual(0, Ui.Pending)
        selector.Close()
    End Sub

    <Test>
    Public Sub LayoutOpensInTheDesignerAndOnlyCustomReportsAreSavedOrDeleted()
        Dim reports As String = Path.Combine(folder, "EmpReports")
        ' MINE is a custom report on a copy of the EMPSEARCH layout, enrolled in group EMPSEARCH
        ' so it is listed next to Employee List.
        TestDb.Exec("INSERT INTO RptProfile (ID, RptName, RptFormat, RptFormat_Comment, Show, Standard) VALUES ('MINE', 'My List', 'MINE.rpx', 'Main layout', TRUE, FALSE)", OleGeneric.DatabaseType.Emp_Report)
        TestDb.Exec("INSERT INTO RptEnroll (ID, [Group], Product) VALUES ('MINE', 'EMPSEARCH', 'EMP')", OleGeneric.DatabaseType.Emp_Report)
        File.Copy(Path.Combine(reports, "EMPSEARCH.rpx"), Path.Combine(reports, "MINE.rpx"))
        ' The standard layout's text is kept to show later that the designer did not overwrite it.
        Dim standard As String = File.ReadAllText(Path.Combine(reports, "EMPSEARCH.rpx"))
        Dim selector As New frmReportSelector(True)
        selector.Show()
        Dim list As ListView = Ui.Member(Of ListView)(selector, "lstReports")
        Dim sql As String = Nothing
        ' Opens the first layout of the chosen report in the designer and cancels the details
        ' dialog after Modify Layout; with save true a designer handler reads the report's SQL,
        ' clicks Save and closes, with false no designer handler is queued.
        Dim design As Action(Of String, Boolean) =
            Sub(report, save)
                Choose(list, report)
                Ui.OnDialog(Of frmReportDetails)(Sub(d)
                                                     d.lstLayout.Items(0).Selected = True
                                                     Ui.Click(d, "cmdModifyLayout")
                                                     d.DialogResult = DialogResult.Cancel
                                                 End Sub)
                If save Then Ui.OnDialog(Of frmFormDesigner)(Sub(f)
                                                                 sql = CType(Ui.Member(Of DataDynamics.ActiveReports.Design.Designer)(f, "Designer1").Report.DataSource, DataDynamics.ActiveReports.DataSources.OleDBDataSource).SQL
                                                                 Ui.Click(f, "cmdSave")
                                                                 f.DialogResult = DialogResult.Cancel
                                                             End Sub)
                Ui.Click(selector, "cmdEdit")
            End Sub

        ' A custom layout is saved back, with the configured employee database as its source.
        design("My List", True)
        ' The saved custom file is expected to name Trip.mdb in the test folder as its data
        ' source.
        StringAssert.StartsWith("SELECT EMPLOYEE.EMPNUM_DISTRICT", sql)
        Assert.Contains("Report Layout Saved.", Ui.Messages)
        StringAssert.Contains(Path.Combine(folder, "Trip.mdb"), File.ReadAllText(Path.Combine(reports, "MINE.rpx")))
        ' A standard layout is not saved.
        design("Employee List", True)
        Assert.Contains("Standard Reports Cannot Be Modified. Copy the Report to Customize It.", Ui.Messages)
        Assert.AreEqual(standard, File.ReadAllText(Path.Combine(reports, "EMPSEARCH.rpx")))
        ' A missing layout file is refused.
        File.Delete(Path.Combine(reports, "MINE.rpx"))
        ' save is false because the missing file is refused before any designer is expected to
        ' open.
        design("My List", False)
        Assert.Contains("Cannot Load RPX File.", Ui.Messages)

        ' Only a custom report is deleted, with its enrolment.
        Choose(list, "Employee List")
        ' Deleting a standard report is refused with a message, without a confirmation.
        Ui.Click(selector, "cmdDelete")
        Assert.Contains("Only Custom Reports Can Be Deleted. A Standard Report Can Be Hidden (Edit, Show).", Ui.Messages)
        Choose(list, "My List")
        ' After Yes the custom report leaves the list, which returns to 28, and both its
        ' RptProfile and RptEnroll rows are removed.
        Ui.Answer(DialogResult.Yes)
        Ui.Click(selector, "cmdDelete")
        Assert.AreEqual(28, Names(selector).Count)
        Assert.IsFalse(Names(selector).Contains("My List"))
        Assert.AreEqual(0, TestDb.Scalar("SELECT COUNT(*) FROM RptEnroll WHERE ID = 'MINE'", OleGeneric.DatabaseType.Emp_Report))
        Assert.AreEqual(0, TestDb.Scalar("SELECT COUNT(*) FROM RptProfile WHERE ID = 'MINE'", OleGeneric.DatabaseType.Emp_Report))
        Assert.AreEqual(0, Ui.Pending)
        selector.Close()
    End Sub

End Class
