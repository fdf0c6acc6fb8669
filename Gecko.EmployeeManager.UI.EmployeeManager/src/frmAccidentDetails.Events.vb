' Validates and saves an accident record with its three optional photo attachments and its list of
' contributing factors. cmdOK_Click calls ValidateInput, builds a parameter list from the
' controls, and then creates or updates the record. A second manager then applies the factor
' changes that were queued in factorsToAdd and factorsToRemove while the user moved items between
' the potential and applicable lists. The browse and clear handlers set the image1Changed,
' image2Changed and image3Changed flags, which decide which ATTACH parameters are sent. imagetext
' records which photo box GetNextImage shows next.
Imports Gecko.BLL
Imports System.Text.RegularExpressions
Imports Gecko.DAL

Partial Public Class frmAccidentDetails
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' Saves only when ValidateInput passes. That function also sets DialogResult: None keeps the
    ''' dialog open after a failed check, and OK lets it close once this handler returns.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If ValidateInput() Then
            Dim empMgr As New Gecko.DAL.EmpManager
            ' ValidateInput has already rejected a Nothing EditValue, so ToString is not called on
            ' Nothing here.
            Dim empNumber As String = empMgr.GetInternalEmployeeID(lueEmployees.EditValue.ToString)

            Dim parameters As New ArrayList

            ' Attachment parameters are added only for slots whose changed flag is set, so
            ' untouched attachments are left out of the parameter list. A slot that was cleared
            ' sends a Nothing byte array.
            If image1Changed Or image2Changed Or image3Changed Then
                Dim b As New System.IO.MemoryStream
                Dim arrImage1() As Byte
                Dim arrImage2() As Byte
                Dim arrImage3() As Byte

                If image1Changed Then
                    If imgPHOTO1.Image Is Nothing Then
                        arrImage1 = Nothing
                    Else
                        b = New System.IO.MemoryStream

                        ' Saves the picture in the format recorded on the Image itself, so the
                        ' stored bytes keep that format rather than a fixed one.
                        imgPHOTO1.Image.Save(b, imgPHOTO1.Image.RawFormat)
                        arrImage1 = b.ToArray()
                        b.Close()
                    End If

                    parameters.Add(OleGeneric.GetParameter("ATTACH1", arrImage1))
                End If

                If image2Changed Then
                    If imgPHOTO2.Image Is Nothing Then
                        arrImage2 = Nothing
                    Else
                        b = New System.IO.MemoryStream

                        imgPHOTO2.Image.Save(b, imgPHOTO2.Image.RawFormat)
                        arrImage2 = b.ToArray()
                        b.Close()
                    End If

                    parameters.Add(OleGeneric.GetParameter("ATTACH2", arrImage2))
                End If

                If image3Changed Then
                    If imgPHOTO3.Image Is Nothing Then
                        arrImage3 = Nothing
                    Else
                        b = New System.IO.MemoryStream

                        imgPHOTO3.Image.Save(b, imgPHOTO3.Image.RawFormat)
                        arrImage3 = b.ToArray()
                        b.Close()
                    End If

                    parameters.Add(OleGeneric.GetParameter("ATTACH3", arrImage3))
                End If
            End If

            parameters.Add(OleGeneric.GetParameter("ACCIDENTNUM", txtAccidentNum.Text))
            parameters.Add(OleGeneric.GetParameter("ACCIDENTDT", dteAccidentDate.EditValue))
            parameters.Add(OleGeneric.GetParameter("EMPNUM", empNumber))
            parameters.Add(OleGeneric.GetParameter("VEHICLE", lueVehicle.EditValue))
            parameters.Add(OleGeneric.GetParameter("ACCIDENT_TIME", txtTime.Text))
            parameters.Add(OleGeneric.GetParameter("ADDR1", txtADDR1.Text))
            parameters.Add(OleGeneric.GetParameter("ADDR2", txtADDR2.Text))
            parameters.Add(OleGeneric.GetParameter("CITY", txtCity.Text))
            parameters.Add(OleGeneric.GetParameter("STATE", txtState.Text))
            parameters.Add(OleGeneric.GetParameter("ZIP", txtZip.Text))
            parameters.Add(OleGeneric.GetParameter("PREVENTABLE", chkPreventable.Checked))
            parameters.Add(OleGeneric.GetParameter("COMMENTS", txtComments.Text))
            parameters.Add(OleGeneric.GetParameter("RECOMMENDATIONS", txtRecommendations.Text))
            parameters.Add(OleGeneric.GetParameter("USER1", txtUSER1.Text))
            parameters.Add(OleGeneric.GetParameter("USER2", txtUSER2.Text))
            parameters.Add(OleGeneric.GetParameter("USER3", txtUSER3.Text))
            parameters.Add(OleGeneric.GetParameter("USER4", txtUSER4.Text))
            parameters.Add(OleGeneric.GetParameter("USER5", txtUSER5.Text))
            parameters.Add(OleGeneric.GetParameter("USER6", txtUSER6.Text))
            parameters.Add(OleGeneric.GetParameter("USER7", txtUSER7.Text))
            parameters.Add(OleGeneric.GetParameter("USERDT1", dtpUSERDT1.EditValue))
            parameters.Add(OleGeneric.GetParameter("USERDT2", dtpUSERDT2.EditValue))
            parameters.Add(OleGeneric.GetParameter("INUSEFOR", lueInUseFor.EditValue))
            parameters.Add(OleGeneric.GetParameter("RUN", txtRUN.Text))
            parameters.Add(OleGeneric.GetParameter("NUMPASSENGERS", nudPassengers.Value))
            parameters.Add(OleGeneric.GetParameter("ACCIDENT_TYPE", lueAccidentType.EditValue))
            parameters.Add(OleGeneric.GetParameter("ACCIDENT_INJURY", lueInjury.EditValue))
            parameters.Add(OleGeneric.GetParameter("ACCIDENT_DAMAGE", lueDamage.EditValue))
            parameters.Add(OleGeneric.GetParameter("FIREEXT", chkFireExt.Checked))
            parameters.Add(OleGeneric.GetParameter("FIRSTAID", chkFirstAid.Checked))

            ' CITATION is sent only when one of the two radio buttons is checked. If neither is
            ' checked, no CITATION parameter is added at all.
            If rdCITYES.Checked Then
                parameters.Add(OleGeneric.GetParameter("CITATION", True))
            ElseIf rdCITNO.Checked Then
                parameters.Add(OleGeneric.GetParameter("CITATION", False))
            End If

            parameters.Add(OleGeneric.GetParameter("CITCOMMENT", txtCitComment.Text))

            ' createNew chooses between insert and update. An update identifies the row by
            ' accidentID, passed as INT_ACCIDENTNUM, which is separate from the user-editable
            ' ACCIDENTNUM.
            If createNew Then
                empMgr.CreateAccident(parameters)
            Else
                parameters.Add(OleGeneric.GetParameter("INT_ACCIDENTNUM", accidentID))
                empMgr.UpdateAccident(parameters)
            End If

            empMgr.Close()

            ' For a new record, the internal ID is looked up by the accident number just saved.
            ' This depends on the uniqueness of ACCIDENTNUM, which ValidateInput checks.
            Dim mgr As New Gecko.DAL.EmpManager
            If createNew Then
                accidentID = mgr.GetAccidentID(txtAccidentNum.Text)
            End If

            Dim factorParms As New ArrayList

            ' Each factor is sent as its own two-parameter list. The list is cleared after every
            ' call so that parameters from earlier factors do not pile up.
            For Each item As ListViewItem In factorsToAdd
                factorParms.Add(OleGeneric.GetParameter("INT_ACCIDENTNUM", accidentID))
                factorParms.Add(OleGeneric.GetParameter("CONTRIBUTOR", item.Text))
                mgr.AddApplicableFactor(factorParms)
                factorParms.Clear()
            Next

            ' Removals need only the accident ID and the factor's text.
            For Each item As ListViewItem In factorsToRemove
                mgr.RemoveApplicableFactor(accidentID, item.Text)
            Next

            mgr.Close()
        End If
    End Sub

    ''' <summary>
    ''' Collects every failed check into one message. Focus goes only to the first failing control,
    ''' because each later check moves focus only while the builder is still empty.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim stBuilder As New Text.StringBuilder

        If txtAccidentNum.Text.Length <= 0 Then
            stBuilder.Append("Accident ID Cannot Be Blank." & vbCrLf)
            txtAccidentNum.Focus()
            txtAccidentNum.SelectAll()
        Else
            ' Uniqueness is queried only when the number differs from accidentNumber, so a record
            ' that keeps its own number is not reported as a duplicate. For example, editing
            ' accident "A-12" without changing "A-12" skips the query.
            If txtAccidentNum.Text <> accidentNumber Then
                If Not OleGeneric.VerifyUniqueKey("ACCIDENTS", "ACCIDENTNUM", txtAccidentNum.Text, OleGeneric.DatabaseType.Emp_Main) Then
                    If stBuilder.Length <= 0 Then
                        txtAccidentNum.Focus()
                        txtAccidentNum.SelectAll()
                    End If

                    stBuilder.Append("Accident # Already Exists." & vbCrLf)
                End If
            End If
        End If

        If lueEmployees.EditValue Is Nothing Then
            If stBuilder.Length <= 0 Then
                lueEmployees.Focus()
            End If

            stBuilder.Append("Employee Must Be Selected." & vbCrLf)
        End If

        ' Time is optional. When it is filled in, it is lowercased before being matched against
        ' BaseUtilities.TimeRegEx.
        If txtTime.Text.Length > 0 Then
            If Not Regex.IsMatch(txtTime.Text.ToLower, BaseUtilities.TimeRegEx) Then
                If stBuilder.Length <= 0 Then
                    txtTime.Focus()
                    txtTime.SelectAll()
                End If

                stBuilder.Append("Time In Incorrect Format." & vbCrLf)
            End If
        End If

        If stBuilder.Length > 0 Then
            MessageBox.Show(stBuilder.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Setting DialogResult to None cancels the close that the OK button would otherwise
            ' trigger.
            DialogResult = Windows.Forms.DialogResult.None
            Return False
        Else
            DialogResult = Windows.Forms.DialogResult.OK
            Return True
        End If
    End Function

    ''' <summary>
    ''' Only the first selected item is moved. If that item was queued for removal, it was
    ''' applicable when the form loaded, so moving it back cancels the removal instead of queuing an
    ''' add. A round trip therefore sends nothing to the database.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If lstPotentialFactors.SelectedIndices.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("Potential Factor", "Add")
        Else
            Dim selectedItem As ListViewItem = lstPotentialFactors.SelectedItems(0)

            If Not factorsToRemove.Contains(selectedItem) Then
                factorsToAdd.Add(selectedItem)
            Else
                factorsToRemove.Remove(selectedItem)
            End If

            lstPotentialFactors.Items.Remove(selectedItem)
            lstApplicableFactors.Items.Add(selectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors cmdAdd_Click: removing an item that was only queued for adding cancels the add
    ''' instead of queuing a removal.
    ''' </summary>
    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        If lstApplicableFactors.SelectedIndices.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("Applicable Factor", "Remove")
        Else
            Dim selectedItem As ListViewItem = lstApplicableFactors.SelectedItems(0)

            If Not factorsToAdd.Contains(selectedItem) Then
                factorsToRemove.Add(selectedItem)
            Else
                factorsToAdd.Remove(selectedItem)
            End If

            lstApplicableFactors.Items.Remove(selectedItem)
            lstPotentialFactors.Items.Add(selectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Picks the slot from the name of the button that raised the event. imagetext is set to the
    ''' number just before that slot, so the GetNextImage call that follows shows the newly loaded
    ''' photo. For example, cmdBrowse2 sets "1", and GetNextImage then shows imgPHOTO2 and stores
    ''' "2".
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse1.Click, cmdBrowse2.Click, cmdBrowse3.Click
        Dim fileDialog As New OpenFileDialog
        Dim dResult As DialogResult
        Dim link As LinkLabel
        Dim oldImage As Image = Nothing

        dResult = fileDialog.ShowDialog()

        If dResult = Windows.Forms.DialogResult.OK Then
            Dim newImage As Image = LoadImageFile(fileDialog.FileName)
            ' If the file cannot be loaded as an image, the form is left unchanged.
            If newImage Is Nothing Then
                Exit Sub
            End If
            Select Case DirectCast(sender, Button).Name
                Case "cmdBrowse1"
                    link = llbAttachment1
                    oldImage = imgPHOTO1.Image
                    imgPHOTO1.Image = newImage
                    image1Changed = True
                    imagetext.Text = ""

                Case "cmdBrowse2"
                    link = llbAttachment2
                    oldImage = imgPHOTO2.Image
                    imgPHOTO2.Image = newImage
                    image2Changed = True
                    imagetext.Text = "1"

                Case "cmdBrowse3"
                    link = llbAttachment3
                    oldImage = imgPHOTO3.Image
                    imgPHOTO3.Image = newImage
                    image3Changed = True
                    imagetext.Text = "2"
            End Select

            ' The previous image is disposed only after the picture box has been given the new
            ' one.
            If oldImage IsNot Nothing Then
                oldImage.Dispose()
            End If

            GetNextImage()

            ' The path is stored both as the link text and as its LinkData.
            ' llbAttachment_LinkClicked reads the LinkData to open the file.
            link.Text = fileDialog.FileName
            link.Links(0).LinkData = fileDialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' Clearing still sets the changed flag, so the next save sends Nothing for that attachment.
    ''' imagetext is set exactly as in cmdBrowse_Click, so the cleared slot becomes the visible one.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear1.Click, cmdClear2.Click, cmdClear3.Click
        Dim link As LinkLabel = Nothing

        Select Case DirectCast(sender, Button).Name
            Case "cmdClear1"
                link = llbAttachment1
                imgPHOTO1.Image = Nothing
                image1Changed = True
                imagetext.Text = ""

            Case "cmdClear2"
                link = llbAttachment2
                imgPHOTO2.Image = Nothing
                image2Changed = True
                imagetext.Text = "1"

            Case "cmdClear3"
                link = llbAttachment3
                imgPHOTO3.Image = Nothing
                image3Changed = True
                imagetext.Text = "2"
        End Select

        GetNextImage()

        link.Text = Nothing
        link.Links(0).LinkData = Nothing
    End Sub

    Private Sub llbAttachment_LinkClicked(ByVal sender As System.Object, _
                                          ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbAttachment1.LinkClicked, llbAttachment2.LinkClicked, llbAttachment3.LinkClicked
        ' Opens the file with the handler the system associates with its type. A link cleared by
        ' cmdClear_Click has Nothing as its data, which fails the existence check and shows the
        ' message.
        If IO.File.Exists(CStr(e.Link.LinkData)) Then
            System.Diagnostics.Process.Start(CStr(e.Link.LinkData))
        Else
            MessageBox.Show("File Does Not Exist.")
        End If
    End Sub

    Private Sub cmdShowAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowAcc.Click
        Dim m As New MapPointWrapper
        ' Passes the accident number as the label, together with the street, city and ZIP; the
        ' state field is not passed.
        m.LocateSingleAddress("Accident " & txtAccidentNum.Text, txtADDR1.Text, txtCity.Text, txtZip.Text, 201)
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' An empty caption from the database hides both the label and its control. Otherwise the
    ''' caption is shown with a trailing colon.
    ''' </summary>
    Private Sub SetupUserDefines(ByVal dbValue As String, _
                                 ByVal lblControl As Label, _
                                 ByVal controlName As Control)
        If dbValue.Length = 0 Then
            controlName.Visible = False
            lblControl.Visible = False
        Else
            lblControl.Text = dbValue & ":"
        End If
    End Sub

    ''' <summary>
    ''' imagetext holds the number of the photo shown last, with "" meaning none yet. The cycle runs
    ''' "" to 1, 1 to 2, 2 to 3, and 3 back to 1. Any other value leaves the visibility unchanged.
    ''' </summary>
    Private Sub GetNextImage()
        Select Case imagetext.Text
            Case ""
                imgPHOTO1.Visible = True
                imgPHOTO2.Visible = False
                imgPHOTO3.Visible = False
                imagetext.Text = "1"
            Case "1"
                imgPHOTO1.Visible = False
                imgPHOTO2.Visible = True
                imgPHOTO3.Visible = False
                imagetext.Text = "2"
            Case "2"
                imgPHOTO1.Visible = False
                imgPHOTO2.Visible = False
                imgPHOTO3.Visible = True
                imagetext.Text = "3"
            Case "3"
                imgPHOTO1.Visible = True
                imgPHOTO2.Visible = False
                imgPHOTO3.Visible = False
                imagetext.Text = "1"
        End Select
    End Sub

    ''' <summary>
    ''' Steps through the three photo boxes in turn, in the order GetNextImage follows.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles cmdNext.Click
        GetNextImage()
    End Sub
#End Region
End Class
