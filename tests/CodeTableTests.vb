''' <summary>
''' Code tables (File > Accident / Reminders > Category / Other): frmGenericLookup and
''' frmGenericDetails for one GenericType, driven as a user would.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class CodeTableTests

    ''' <summary>
    ''' Each test starts from freshly created databases and a reset Ui helper, so no rows or
    ''' prepared dialog answers from one test carry into the next.
    ''' </summary>
    <SetUp>
    Public Sub MakeDatabases()
        TestDb.Create()
        Ui.Reset()
    End Sub

    ''' <summary>
    ''' Reads the lookup's list view as "code|description" strings, using each item's text and its
    ''' second column. A row saved without a description therefore reads as "SOUTH|", as the asserts
    ''' below expect. Every item must have at least two sub-items.
    ''' </summary>
    Private Shared Function Codes(ByVal lookup As frmGenericLookup) As List(Of String)
        Dim values As New List(Of String)
        For Each item As ListViewItem In Ui.Member(Of ListView)(lookup, "lstGeneric").Items
            values.Add(item.Text & "|" & item.SubItems(1).Text)
        Next
        Return values
    End Function

    ''' <summary>
    ''' Selects each item whose text equals the code and deselects all others. The Edit and Delete
    ''' buttons clicked next act on that selection.
    ''' </summary>
    Private Shared Sub Select1(ByVal lookup As frmGenericLookup, ByVal code As String)
        For Each item As ListViewItem In Ui.Member(Of ListView)(lookup, "lstGeneric").Items
            item.Selected = (item.Text = code)
        Next
    End Sub

    <Test>
    Public Sub DivisionsAreAddedEditedAndDeletedOnlyWhenUnused()
        ' In the fresh databases the Division lookup starts empty, which the first assert relies
        ' on.
        Dim lookup As New frmGenericLookup(BaseUtilities.GenericType.Division)
        lookup.Show()
        Assert.AreEqual(0, Codes(lookup).Count)

        ' The dialog's actions are set up before cmdNew is clicked, because the click is what
        ' shows the dialog.
        Ui.OnDialog(Of frmGenericDetails)(Sub(d)
                                              Ui.Member(Of TextBox)(d, "txtCode").Text = "NORTH"
                                              Ui.Member(Of TextBox)(d, "txtDescription").Text = "North garage"
                                              Ui.Member(Of CheckBox)(d, "chkActive").Checked = True
                                              Ui.Click(d, "cmdOK")
                                          End Sub)
        Ui.Click(lookup, "cmdNew")
        Assert.AreEqual(New String() {"NORTH|North garage"}, Codes(lookup).ToArray)

        ' The same code again is refused with the form's message; the dialog stays open and the
        ' corrected code is saved.
        Ui.OnDialog(Of frmGenericDetails)(Sub(d)
                                              Ui.Member(Of TextBox)(d, "txtCode").Text = "NORTH"
                                              Ui.Click(d, "cmdOK")
                                          End Sub)
        ' OK dismisses the duplicate-code message. The handler after it types SOUTH and leaves the
        ' description blank, so that row lists as "SOUTH|".
        Ui.Answer(DialogResult.OK)
        Ui.OnDialog(Of frmGenericDetails)(Sub(d)
                                              Ui.Member(Of TextBox)(d, "txtCode").Text = "SOUTH"
                                              Ui.Click(d, "cmdOK")
                                          End Sub)
        Ui.Click(lookup, "cmdNew")
        Assert.That(Ui.Messages, Has.Some.Contains("Division/Garage Already Exists."))
        Assert.AreEqual(New String() {"NORTH|North garage", "SOUTH|"}, Codes(lookup).ToArray)

        ' Editing keeps the code; deactivating stamps the inactive date.
        Select1(lookup, "NORTH")
        Ui.OnDialog(Of frmGenericDetails)(Sub(d)
                                              ' The code box is disabled when editing, so the key
                                              ' of an existing row cannot be changed from this
                                              ' dialog.
                                              Assert.IsFalse(Ui.Member(Of TextBox)(d, "txtCode").Enabled)
                                              Ui.Member(Of TextBox)(d, "txtDescription").Text = "Main garage"
                                              Ui.Member(Of CheckBox)(d, "chkActive").Checked = False
                                              Ui.Click(d, "cmdOK")
                                          End Sub)
        Ui.Click(lookup, "cmdEdit")
        Assert.AreEqual(New String() {"NORTH|Main garage", "SOUTH|"}, Codes(lookup).ToArray)
        ' Clearing chkActive is expected to set INACTDATE to today's date with no time part, since
        ' it is compared with Date.Today.
        Assert.AreEqual(Date.Today, TestDb.Scalar("SELECT INACTDATE FROM DIVISION WHERE DIVISION = 'NORTH'"))

        ' A division an employee still uses is not deleted; the message names the table.
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, LASTNAME, EMPTYPE, DIVISION) VALUES (1, 'Smith', 'DRV', 'NORTH')")
        ' Employee 1 now refers to NORTH. Yes confirms the delete, and OK dismisses the refusal
        ' message that names Employees.
        Select1(lookup, "NORTH")
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.OK)
        Ui.Click(lookup, "cmdDelete")
        Assert.That(Ui.Messages, Has.Some.Contains("Related Row Exists in Employees"))
        Assert.AreEqual(2, Codes(lookup).Count)

        ' With the referencing employee removed, the same delete needs only the Yes confirmation
        ' and goes through.
        TestDb.Exec("DELETE FROM EMPLOYEE")
        Select1(lookup, "NORTH")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(lookup, "cmdDelete")
        Assert.AreEqual(New String() {"SOUTH|"}, Codes(lookup).ToArray)
        ' The table is checked as well as the list, so NORTH must be gone from DIVISION and not
        ' just from the view.
        Assert.AreEqual(1, Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM DIVISION")))
        Assert.AreEqual(0, Ui.Pending)
        lookup.Close()
    End Sub

End Class
