Imports System.Linq
Imports DevExpress.XtraGrid

''' <summary>
''' Security > Users (frmUserLookup, frmUserDetails, frmUserProdPermDetails) and Security > Groups
''' (frmGroupLookup, frmGroupProdPermDetails) on GKTMSC1.MDB, driven as a user would.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SecurityTests

    ''' <summary>
    ''' Runs before every test, TestDb.Create first and then Ui.Reset, so each test's Arrange
    ''' inserts and assertions start from the same data; the users list then holds only
    ''' ADMIN|Administrator.
    ''' </summary>
    <SetUp>
    Public Sub MakeDatabases()
        TestDb.Create()
        Ui.Reset()
    End Sub

    ''' <summary>
    ''' Returns the first value of the query on the Emp_Security database as Object, so callers pass
    ''' counts through Convert.ToInt32 and compare strings, Booleans or DBNull directly.
    ''' </summary>
    Private Shared Function Sec(ByVal sql As String) As Object
        Return TestDb.Scalar(sql, OleGeneric.DatabaseType.Emp_Security)
    End Function

    ''' <summary>
    ''' Writes rows straight into the security database without going through any form, so a test
    ''' can set up groups, users and permissions that the forms would otherwise have to create
    ''' first.
    ''' </summary>
    Private Shared Sub Arrange(ByVal sql As String)
        TestDb.Exec(sql, OleGeneric.DatabaseType.Emp_Security)
    End Sub

    ''' <summary>
    ''' Works for both lookups, since each keeps its list in a ListView named lstGroups; each entry
    ''' becomes the first column and the second joined by a bar, e.g. "CLERK|Front desk". Each item
    ''' needs at least one subitem, or SubItems(1) throws.
    ''' </summary>
    Private Shared Function Rows(ByVal lookup As Form) As List(Of String)
        Dim values As New List(Of String)
        For Each item As ListViewItem In Ui.Member(Of ListView)(lookup, "lstGroups").Items
            values.Add(item.Text & "|" & item.SubItems(1).Text)
        Next
        Return values
    End Function

    ''' <summary>
    ''' Sets Selected on every item, so afterwards only the item whose text equals id is selected;
    ''' an id not in the list leaves nothing selected.
    ''' </summary>
    Private Shared Sub Select1(ByVal lookup As Form, ByVal id As String)
        For Each item As ListViewItem In Ui.Member(Of ListView)(lookup, "lstGroups").Items
            item.Selected = (item.Text = id)
        Next
    End Sub

    ''' <summary>Picks a product in the available list and clicks Add.</summary>
    Private Shared Sub AddProduct(ByVal form As Form, ByVal product As String)
        ' Takes the product by its description, not its position, so the order of the available
        ' list does not matter.
        Dim available As ListBox = Ui.Member(Of ListBox)(form, "lstAvailableProducts")
        ' The items must be CodedItem; First throws InvalidOperationException when no item has
        ' that description, for instance when the product has already been moved to the selected
        ' list.
        available.SelectedItem = available.Items.Cast(Of CodedItem)().First(Function(p) p.Description = product)
        Ui.Click(form, "cmdAdd")
    End Sub

    ''' <summary>Clicks a permission's AUTHORITY check box in the grid.</summary>
    Private Shared Sub Toggle(ByVal form As Form, ByVal perm As String)
        ' The permissions grid is reached as the first DataGridView among the GridControl's child
        ' controls; First throws if there is none.
        Dim grid As DataGridView = Ui.Member(Of GridControl)(form, "dagPermissions").Controls.OfType(Of DataGridView)().First()
        ' Rows are found by the PERM value of the bound DataRowView rather than by display
        ' position, so a sorted or filtered grid still yields the right row; PERM must not be null
        ' for CStr.
        Dim row As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("PERM")) = perm)
        ' The AUTHORITY column is found by its DataPropertyName, so column order in the grid does
        ' not matter.
        Dim cell As DataGridViewCell = row.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.OwningColumn.DataPropertyName = "AUTHORITY")
        ' Making the cell current and then beginning edit puts the check box into edit mode; only
        ' then does the editing value written below reach the grid as a user's click would.
        grid.CurrentCell = cell
        grid.BeginEdit(False)
        ' The editing value is the stored one inverted: a False AUTHORITY becomes True and a True
        ' one becomes False.
        CType(cell, IDataGridViewEditingCell).EditingCellFormattedValue = Not CBool(cell.Value)
        ' The click: the box flips in edit and the grid reports its content clicked.
        grid.GetType().GetMethod("OnCellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {New DataGridViewCellEventArgs(cell.ColumnIndex, cell.RowIndex)})
        ' Lets the messages raised by the edit and the content-click event be processed before the
        ' caller toggles another row or clicks cmdOK.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Signs in through OleLogin on the EmpMan security database and returns the granted
    ''' permissions sorted, so the result can be compared with ordered literals such as {"EMP100",
    ''' "EMP410"} whatever order the query gives.
    ''' </summary>
    Private Shared Function Granted(ByVal user As String, ByVal password As String) As String()
        Dim login As New OleLogin(OleLogin.SecurityDBType.EmpMan)
        Dim perms As List(Of String) = TestDb.Column(login.GetUserPermissions(user, password))
        login.Close()
        perms.Sort()
        Return perms.ToArray
    End Function

    <Test>
    Public Sub UsersAreListedCreatedEditedAndDeletedAndABlankPasswordSignsIn()
        ' DRIVERS must exist before the user details form is used, so that it can be chosen in
        ' lueGroup.
        Arrange("INSERT INTO TMSCG (TMGSC1, TMGSC3, ACTIVE) VALUES ('DRIVERS', 'Drivers', TRUE)")
        Dim lookup As New frmUserLookup
        lookup.Show()
        Assert.AreEqual(New String() {"ADMIN|Administrator"}, Rows(lookup).ToArray)

        Ui.OnDialog(Of frmUserDetails)(Sub(d)
                                           Ui.Member(Of TextBox)(d, "txtUserID").Text = "CLERK"
                                           Ui.Member(Of TextBox)(d, "txtDescription").Text = "Front desk"
                                           ' No password is typed for this user; the checks below
                                           ' rely on it being left blank.
                                           Ui.Member(Of DevExpress.XtraEditors.LookUpEdit)(d, "lueGroup").EditValue = "DRIVERS"
                                           Ui.Click(d, "cmdOK")
                                       End Sub)
        Ui.Click(lookup, "cmdNew")
        Assert.AreEqual(New String() {"ADMIN|Administrator", "CLERK|Front desk"}, Rows(lookup).ToArray)
        ' The group chosen in lueGroup is stored as the TMSC4 value of the user's TMSCU row.
        Assert.AreEqual("DRIVERS", Sec("SELECT TMSC4 FROM TMSCU WHERE TMSC1 = 'CLERK'"))
        ' A blank password is stored as NULL, and signs in with an empty password only.
        Assert.IsTrue(IsDBNull(Sec("SELECT TMSC2 FROM TMSCU WHERE TMSC1 = 'CLERK'")))
        Dim login As New OleLogin(OleLogin.SecurityDBType.EmpMan)
        ' A NULL password accepts the empty string and rejects any other value, here "x".
        Assert.IsTrue(login.AuthenticateUser("CLERK", ""))
        Assert.IsFalse(login.AuthenticateUser("CLERK", "x"))
        login.Close()

        ' The same id again is refused and nothing is added.
        Ui.OnDialog(Of frmUserDetails)(Sub(d)
                                           Ui.Member(Of TextBox)(d, "txtUserID").Text = "CLERK"
                                           Ui.Click(d, "cmdOK")
                                       End Sub)
        Ui.Answer(DialogResult.OK)
        Ui.Click(lookup, "cmdNew")
        Assert.That(Ui.Messages, Has.Some.Contains("User ID Already Exists."))
        ' Still two rows, ADMIN and CLERK, after the refused duplicate.
        Assert.AreEqual(2, Rows(lookup).Count)

        Select1(lookup, "CLERK")
        Ui.OnDialog(Of frmUserDetails)(Sub(d)
                                           ' Editing loads the saved user: the id box is disabled
                                           ' so the key cannot change, and lueGroup shows the
                                           ' stored group.
                                           Assert.IsFalse(Ui.Member(Of TextBox)(d, "txtUserID").Enabled)
                                           Assert.AreEqual("DRIVERS", Ui.Member(Of DevExpress.XtraEditors.LookUpEdit)(d, "lueGroup").EditValue)
                                           Ui.Member(Of TextBox)(d, "txtDescription").Text = "Back office"
                                           Ui.Member(Of TextBox)(d, "txtPassword").Text = "pw"
                                           Ui.Click(d, "cmdOK")
                                       End Sub)
        Ui.Click(lookup, "cmdEdit")
        Assert.AreEqual(New String() {"ADMIN|Administrator", "CLERK|Back office"}, Rows(lookup).ToArray)
        ' The typed password is read back from TMSC2 exactly as entered.
        Assert.AreEqual("pw", Sec("SELECT TMSC2 FROM TMSCU WHERE TMSC1 = 'CLERK'"))

        ' Deleting takes the user's permission rows too.
        Arrange("INSERT INTO TMSCU_PP (TMSC1, PERM, PRODUCT, AUTHORITY) VALUES ('CLERK', 'EMP100', 'EMP', TRUE)")
        Select1(lookup, "CLERK")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(lookup, "cmdDelete")
        Assert.AreEqual(New String() {"ADMIN|Administrator"}, Rows(lookup).ToArray)
        ' Delete removes the user's TMSCU_PP rows as well as its TMSCU row; a TMSCU count of 1
        ' means only ADMIN is left.
        Assert.AreEqual(0, Convert.ToInt32(Sec("SELECT COUNT(*) FROM TMSCU_PP WHERE TMSC1 = 'CLERK'")))
        Assert.AreEqual(1, Convert.ToInt32(Sec("SELECT COUNT(*) FROM TMSCU")))
        Assert.AreEqual(0, Ui.Pending)
        lookup.Close()
    End Sub

    <Test>
    Public Sub AUserIsGivenItsGroupsProductPermissionsSetInTheGridAndSignsInWithThem()
        Arrange("INSERT INTO TMSCG (TMGSC1, TMGSC3, ACTIVE) VALUES ('DRIVERS', 'Drivers', TRUE)")
        ' Gives DRIVERS one row per TMSCPP permission; the PERM IN expression makes AUTHORITY true
        ' only for EMP100 and EMP150, so the group starts with exactly those two granted.
        Arrange("INSERT INTO TMSCG_PP (TMGSC1, PERM, PRODUCT, AUTHORITY) SELECT 'DRIVERS', PERM, PRODUCT, PERM IN ('EMP100', 'EMP150') FROM TMSCPP")
        Dim lookup As New frmUserLookup
        lookup.Show()

        ' Product Permissions saves the new user first; the group's permissions are copied.
        Ui.OnDialog(Of frmUserDetails)(Sub(d)
                                           Ui.Member(Of TextBox)(d, "txtUserID").Text = "CLERK"
                                           Ui.Member(Of TextBox)(d, "txtDescription").Text = "Front desk"
                                           Ui.Member(Of TextBox)(d, "txtPassword").Text = "pw"
                                           Ui.Member(Of DevExpress.XtraEditors.LookUpEdit)(d, "lueGroup").EditValue = "DRIVERS"
                                           ' cmdPermissions is clicked before cmdOK; as the
                                           ' comment above says, this saves the new user before
                                           ' the permissions form works on it.
                                           Ui.Click(d, "cmdPermissions")
                                           Ui.Click(d, "cmdOK")
                                       End Sub)
        Ui.OnDialog(Of frmUserProdPermDetails)(Sub(p)
                                                   AddProduct(p, "EMP")
                                                   Ui.Member(Of ListBox)(p, "lstSelectedProducts").SelectedIndex = 0
                                                   ' After EMP is added and selected, the grid holds 48
                                                   ' rows, one per EMP permission copied from the
                                                   ' group.
                                                   Assert.AreEqual(48, CType(Ui.Member(Of GridControl)(p, "dagPermissions").DataSource, DataTable).Rows.Count)
                                                   ' Flips the copied values: EMP100 goes from true to
                                                   ' false and EMP410 from false to true, while EMP150
                                                   ' stays true, which is why the sign-in below yields
                                                   ' EMP150 and EMP410.
                                                   Toggle(p, "EMP100")
                                                   Toggle(p, "EMP410")
                                                   Ui.Click(p, "cmdOK")
                                               End Sub)
        Ui.Click(lookup, "cmdNew")
        Assert.AreEqual(2, Rows(lookup).Count)
        Assert.AreEqual(New String() {"EMP150", "EMP410"}, Granted("CLERK", "pw"))
        Assert.AreEqual(0, Ui.Pending)

        ' Reopened, the product is among the user's and its grid shows what was saved.
        Select1(lookup, "CLERK")
        Ui.OnDialog(Of frmUserDetails)(Sub(d)
                                           Ui.Click(d, "cmdPermissions")
                                           Ui.Click(d, "cmdCancel")
                                       End Sub)
        Ui.OnDialog(Of frmUserProdPermDetails)(Sub(p)
                                                   ' EMP now belongs to the user, so no product is left
                                                   ' to add.
                                                   Assert.AreEqual(0, Ui.Member(Of ListBox)(p, "lstAvailableProducts").Items.Count)
                                                   Dim shown As DataTable = CType(Ui.Member(Of GridControl)(p, "dagPermissions").DataSource, DataTable)
                                                   ' The two true rows are EMP150 and EMP410, the
                                                   ' values saved earlier.
                                                   Assert.AreEqual(2, shown.Select("AUTHORITY = TRUE").Length)
                                                   Ui.Click(p, "cmdOK")
                                               End Sub)
        Ui.Click(lookup, "cmdEdit")
        Assert.AreEqual(0, Ui.Pending)
        lookup.Close()
    End Sub

    <Test>
    Public Sub AProductTheUsersGroupLacksIsAddedOnlyWhenTheUserSaysYes()
        Arrange("INSERT INTO TMSCG (TMGSC1, TMGSC3, ACTIVE) VALUES ('DRIVERS', 'Drivers', TRUE)")
        ' CLERK belongs to DRIVERS, but DRIVERS has no TMSCG_PP rows, so adding a product raises
        ' the question about the group's missing permissions.
        Arrange("INSERT INTO TMSCU (TMSC1, TMSC2, TMSC3, TMSC4) VALUES ('CLERK', 'pw', 'Front desk', 'DRIVERS')")
        Dim lookup As New frmUserLookup
        lookup.Show()
        Select1(lookup, "CLERK")

        ' No leaves the permissions form with nothing added.
        Dim result As DialogResult
        Ui.OnDialog(Of frmUserDetails)(Sub(d)
                                           Ui.Click(d, "cmdPermissions")
                                           Ui.Click(d, "cmdCancel")
                                       End Sub)
        Ui.OnDialog(Of frmUserProdPermDetails)(Sub(p)
                                                   AddProduct(p, "EMP")
                                                   ' Read inside the steps, right after AddProduct, to
                                                   ' capture how the permissions form ended once the
                                                   ' question was answered.
                                                   result = p.DialogResult
                                               End Sub)
        Ui.Answer(DialogResult.No)
        Ui.Click(lookup, "cmdEdit")
        ' The expected text uses a typographic apostrophe (’), so Contains matches only that
        ' character, not a plain quote.
        Assert.That(Ui.Messages, Has.Some.Contains("No Product Permissions are defined for this user’s group, DRIVERS."))
        ' With No, the permissions form ends with DialogResult.Ignore and no TMSCU_PP row is
        ' written.
        Assert.AreEqual(DialogResult.Ignore, result)
        Assert.AreEqual(0, Convert.ToInt32(Sec("SELECT COUNT(*) FROM TMSCU_PP WHERE TMSC1 = 'CLERK'")))

        ' Yes gives the user every permission of the product, none granted.
        Ui.OnDialog(Of frmUserDetails)(Sub(d)
                                           Ui.Click(d, "cmdPermissions")
                                           Ui.Click(d, "cmdCancel")
                                       End Sub)
        Ui.OnDialog(Of frmUserProdPermDetails)(Sub(p)
                                                   AddProduct(p, "EMP")
                                                   Ui.Click(p, "cmdOK")
                                               End Sub)
        Ui.Answer(DialogResult.Yes)
        ' CLERK is selected again before the second edit.
        Select1(lookup, "CLERK")
        Ui.Click(lookup, "cmdEdit")
        ' Yes copies all 48 EMP permissions to the user, each with AUTHORITY false, so signing in
        ' grants nothing.
        Assert.AreEqual(48, Convert.ToInt32(Sec("SELECT COUNT(*) FROM TMSCU_PP WHERE TMSC1 = 'CLERK' AND AUTHORITY = FALSE")))
        Assert.AreEqual(0, Granted("CLERK", "pw").Length)
        Assert.AreEqual(0, Ui.Pending)
        lookup.Close()
    End Sub

    <Test>
    Public Sub GroupsAreListedCreatedWithAProductEditedAndDeletedWhileInUse()
        Dim lookup As New frmGroupLookup
        lookup.Show()
        ' No group exists at the start, so clicking cmdEdit with nothing selected must produce the
        ' "Please Select Group (Edit)." message as the latest one.
        Assert.AreEqual(0, Rows(lookup).Count)
        Ui.Answer(DialogResult.OK)
        Ui.Click(lookup, "cmdEdit")
        Assert.AreEqual("Please Select Group (Edit).", Ui.Messages.Last)

        ' Adding a product to a new group saves the group at once, and the dialog stays open for
        ' the next product.
        Arrange("INSERT INTO TMSCP (PRODUCT, DESCRIPTION) VALUES ('TRP', 'Field Trip')")
        ' TRP has a single permission, so a group holding both products has 48 EMP rows plus 1 TRP
        ' row, 49 in all.
        Arrange("INSERT INTO TMSCPP (PERM, PRODUCT, PERM_DESC) VALUES ('TRP100', 'TRP', 'Trips')")
        Ui.OnDialog(Of frmGroupProdPermDetails)(Sub(g)
                                                    Ui.Member(Of TextBox)(g, "txtGroupID").Text = "DRIVERS"
                                                    Ui.Member(Of TextBox)(g, "txtDesc").Text = "Drivers"
                                                    AddProduct(g, "EMP")
                                                    ' Once the first product is added, the group id box
                                                    ' is disabled.
                                                    Assert.IsFalse(Ui.Member(Of TextBox)(g, "txtGroupID").Enabled)
                                                End Sub)
        Ui.OnDialog(Of frmGroupProdPermDetails)(Sub(g)
                                                    AddProduct(g, "TRP")
                                                    Ui.Click(g, "cmdOK")
                                                End Sub)
        Ui.Click(lookup, "cmdNew")
        Assert.AreEqual(New String() {"DRIVERS|Drivers"}, Rows(lookup).ToArray)
        ' All 49 rows, 48 for EMP and 1 for TRP, are saved with AUTHORITY false.
        Assert.AreEqual(49, Convert.ToInt32(Sec("SELECT COUNT(*) FROM TMSCG_PP WHERE TMGSC1 = 'DRIVERS' AND AUTHORITY = FALSE")))
        ' A new group is stored as active even though chkActive is never touched.
        Assert.AreEqual(True, Sec("SELECT ACTIVE FROM TMSCG WHERE TMGSC1 = 'DRIVERS'"))

        ' The same id again is refused.
        Ui.OnDialog(Of frmGroupProdPermDetails)(Sub(g)
                                                    Ui.Member(Of TextBox)(g, "txtGroupID").Text = "DRIVERS"
                                                    Ui.Click(g, "cmdOK")
                                                End Sub)
        Ui.Answer(DialogResult.OK)
        Ui.Click(lookup, "cmdNew")
        Assert.That(Ui.Messages, Has.Some.Contains("Group ID Already Exists."))
        Assert.AreEqual(1, Rows(lookup).Count)

        ' A new id moves the group's permissions with it.
        Select1(lookup, "DRIVERS")
        Ui.OnDialog(Of frmGroupProdPermDetails)(Sub(g)
                                                    ' Both products, EMP and TRP, come back as the
                                                    ' group's selected products.
                                                    Assert.AreEqual(2, Ui.Member(Of ListBox)(g, "lstSelectedProducts").Items.Count)
                                                    Ui.Member(Of TextBox)(g, "txtGroupID").Text = "BUS"
                                                    Ui.Member(Of TextBox)(g, "txtDesc").Text = "Bus drivers"
                                                    Ui.Member(Of CheckBox)(g, "chkActive").Checked = False
                                                    Ui.Click(g, "cmdOK")
                                                End Sub)
        Ui.Click(lookup, "cmdEdit")
        Assert.AreEqual(New String() {"BUS|Bus drivers"}, Rows(lookup).ToArray)
        ' After the rename to BUS all 49 permission rows carry the new id, and the cleared
        ' chkActive is stored as false.
        Assert.AreEqual(49, Convert.ToInt32(Sec("SELECT COUNT(*) FROM TMSCG_PP WHERE TMGSC1 = 'BUS'")))
        Assert.AreEqual(False, Sec("SELECT ACTIVE FROM TMSCG WHERE TMGSC1 = 'BUS'"))

        ' A group in use is deleted with its permissions; its users keep theirs.
        Arrange("INSERT INTO TMSCU (TMSC1, TMSC3, TMSC4) VALUES ('CLERK', 'Front desk', 'BUS')")
        Arrange("INSERT INTO TMSCU_PP (TMSC1, PERM, PRODUCT, AUTHORITY) VALUES ('CLERK', 'EMP100', 'EMP', TRUE)")
        Select1(lookup, "BUS")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(lookup, "cmdDelete")
        Assert.AreEqual(0, Rows(lookup).Count)
        ' No TMSCG_PP rows remain at all, since BUS was the only group.
        Assert.AreEqual(0, Convert.ToInt32(Sec("SELECT COUNT(*) FROM TMSCG_PP")))
        ' The user's TMSC4 still names the deleted group, and CLERK still signs in with an empty
        ' password and keeps EMP100.
        Assert.AreEqual("BUS", Sec("SELECT TMSC4 FROM TMSCU WHERE TMSC1 = 'CLERK'"))
        Assert.AreEqual(New String() {"EMP100"}, Granted("CLERK", ""))
        Assert.AreEqual(0, Ui.Pending)
        lookup.Close()
    End Sub

    <Test>
    Public Sub AGroupsChangedPermissionsArePushedToItsUsersWhenAsked()
        Arrange("INSERT INTO TMSCG (TMGSC1, TMGSC3, ACTIVE) VALUES ('DRIVERS', 'Drivers', TRUE)")
        ' Every group permission starts as false.
        Arrange("INSERT INTO TMSCG_PP (TMGSC1, PERM, PRODUCT, AUTHORITY) SELECT 'DRIVERS', PERM, PRODUCT, FALSE FROM TMSCPP")
        Arrange("INSERT INTO TMSCU (TMSC1, TMSC3, TMSC4) VALUES ('CLERK', 'Front desk', 'DRIVERS')")
        Arrange("INSERT INTO TMSCU (TMSC1, TMSC3, TMSC4) VALUES ('MECH', 'Mechanic', 'DRIVERS')")
        ' PERM = 'EMP110' gives CLERK only EMP110 as granted; MECH starts with no TMSCU_PP rows.
        Arrange("INSERT INTO TMSCU_PP (TMSC1, PERM, PRODUCT, AUTHORITY) SELECT 'CLERK', PERM, PRODUCT, PERM = 'EMP110' FROM TMSCPP")
        Dim lookup As New frmGroupLookup
        lookup.Show()
        Select1(lookup, "DRIVERS")

        ' No keeps the users' own permissions; the group's are saved either way.
        Ui.OnDialog(Of frmGroupProdPermDetails)(Sub(g)
                                                    ' Grants EMP100 to the group.
                                                    Toggle(g, "EMP100")
                                                    Ui.Click(g, "cmdOK")
                                                End Sub)
        Ui.Answer(DialogResult.No)
        Ui.Click(lookup, "cmdEdit")
        ' The question names both the group and the product whose permissions changed.
        Assert.That(Ui.Messages, Has.Some.Contains("DRIVERS permissions for EMP have changed"))
        ' The group's change is saved although No was answered, and CLERK keeps only EMP110.
        Assert.AreEqual(True, Sec("SELECT AUTHORITY FROM TMSCG_PP WHERE TMGSC1 = 'DRIVERS' AND PERM = 'EMP100'"))
        Assert.AreEqual(New String() {"EMP110"}, Granted("CLERK", ""))

        ' Yes gives every user of the group exactly the group's permissions for the product.
        Ui.OnDialog(Of frmGroupProdPermDetails)(Sub(g)
                                                    ' Grants EMP410 as well, so the group now holds
                                                    ' EMP100 and EMP410.
                                                    Toggle(g, "EMP410")
                                                    Ui.Click(g, "cmdOK")
                                                End Sub)
        Ui.Answer(DialogResult.Yes)
        Select1(lookup, "DRIVERS")
        Ui.Click(lookup, "cmdEdit")
        ' After Yes, CLERK loses EMP110 and both users get the group's two permissions.
        Assert.AreEqual(New String() {"EMP100", "EMP410"}, Granted("CLERK", ""))
        Assert.AreEqual(New String() {"EMP100", "EMP410"}, Granted("MECH", ""))
        ' MECH, which had no rows, now has all 48 EMP rows.
        Assert.AreEqual(48, Convert.ToInt32(Sec("SELECT COUNT(*) FROM TMSCU_PP WHERE TMSC1 = 'MECH'")))
        ' ADMIN still has 48 granted rows after the push, while the DRIVERS users hold only two.
        Assert.AreEqual(48, Convert.ToInt32(Sec("SELECT COUNT(*) FROM TMSCU_PP WHERE TMSC1 = 'ADMIN' AND AUTHORITY = TRUE")))
        Assert.AreEqual(0, Ui.Pending)
        lookup.Close()
    End Sub

End Class
