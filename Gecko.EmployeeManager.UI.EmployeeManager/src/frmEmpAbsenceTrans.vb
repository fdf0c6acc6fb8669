' A dialog that creates or edits one absence transaction for an employee. The constructor fills
' the absence-code lookup and, when given an existing id, loads the stored row into the controls,
' remembering its original code and hours. On OK, ValidateInput checks the code and date and sets
' DialogResult. cmdOK_Click then works out the change in hours, makes sure the employee has that
' absence type, and inserts or updates the transaction. AbsenceCD and ChangeinHours give the
' caller the chosen code and the hour change.
Imports Gecko.BLL
Imports Gecko.DAL
Imports System.Text

Public Class frmEmpAbsenceTrans
    ''' <summary>
    ''' -1 marks a new transaction. Any other value is the id of the existing transaction being
    ''' edited, and it chooses between insert and update in cmdOK_Click.
    ''' </summary>
    Dim absenceID As Int32 = -1
    ''' <summary>
    ''' Assigned only when editing, so ChangeinHours reports 0 after creating a new transaction.
    ''' </summary>
    Dim m_changeInHours As Decimal
    ''' <summary>
    ''' Set together with originalCD in LoadAbsenceDetails. cmdOK_Click needs both to compute a
    ''' delta, or to take the old hours back out of the old code's consumed pool.
    ''' </summary>
    Dim originalHours As Single = 0.0

    Dim originalCD As String
    Dim m_employeeID As Int32


    Dim m_empCon As EmpManager

    ReadOnly Property AbsenceCD() As String
        Get
            Return CStr(lueABSENCECD.EditValue)
        End Get
    End Property

    ReadOnly Property ChangeinHours() As Single
        Get
            Return Convert.ToSingle(m_changeInHours)
        End Get
    End Property

    Public Sub New(ByVal absenceID As Int32, ByVal employeeInfo As String, ByVal employeeID As Int32)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.lblName.Text = employeeInfo

        ' This manager serves only the lookup load and the detail read and is closed at the end of
        ' the constructor. cmdOK_Click opens its own manager.
        m_empCon = New EmpManager
        Utilities.LoadLookupEditor(lueABSENCECD, BaseUtilities.ListType.AbsenceCodes, m_empCon)
        m_employeeID = employeeID
        If absenceID <> -1 Then
            Me.absenceID = absenceID
            Me.LoadAbsenceDetails()
        End If
        m_empCon.Close()

    End Sub

    Private Sub LoadAbsenceDetails()
        Dim dr As IDataReader

        dr = m_empCon.GetAbsenceTransactionDetails(absenceID)
        Dim origCd As Object
        ' If several rows come back the last one wins. If none come back, the controls and
        ' originals keep their defaults.
        While dr.Read
            origCd = dr("ABSENCECD")
            Me.originalCD = BaseUtilities.FixNullString(origCd)
            BaseUtilities.SelectItemInLookupEditor(Me.lueABSENCECD, BaseUtilities.FixNullString(dr("ABSENCECD")))
            Me.dtpABSENCEDT.EditValue = BaseUtilities.FixNullDate(dr("ABSENCEDATE"))
            Me.nudHours.Value = BaseUtilities.FixNullDecimal(dr("HRS"))
            ' Read back from the control after assignment, so the baseline matches the value the
            ' control holds.
            Me.originalHours = Convert.ToSingle(Me.nudHours.Value)
            Me.lblPAY_TRANSID.Text = BaseUtilities.FixNullString(dr("PAY_TRANSID"))
            Me.txtComment.Text = BaseUtilities.FixNullString(dr("COMMENT"))
            Me.chkAllDay.Checked = BaseUtilities.FixNullBoolean(dr("ALLDAY"))
        End While
        dr.Close()
    End Sub

    Private Sub dtpABSENCEDT_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpABSENCEDT.EditValueChanged
        ' An empty date shows "?" instead of a weekday.
        If CStr(dtpABSENCEDT.EditValue) = "" Then
            Me.lblDayOfWeek.Text = "?"
        Else
            Me.lblDayOfWeek.Text = dtpABSENCEDT.DateTime.DayOfWeek.ToString
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Me.ValidateInput Then
            Dim empCon As New EmpManager
            Dim totalHours As Decimal

            Try
                ' The total is parsed from the control's text, and unparsable text counts as 0
                ' hours.
                totalHours = CDec(nudHours.Text)
            Catch
                totalHours = 0
            End Try

            If absenceID <> -1 Then
                ' When the code changed, the full new hours go to the new code and the old hours
                ' are subtracted from the old code. For example, 8 hours under A changed to 6
                ' hours under B gives A -8 and a change of 6.
                If Me.lueABSENCECD.EditValue.ToString <> originalCD Then
                    ' the absence reason has changed
                    ' we have to subtract the original hours from previously consumed pool
                    ' and start from scratch
                    m_changeInHours = totalHours
                    empCon.AddConsumedHours(m_employeeID, Me.originalCD, -originalHours)
                Else
                    ' With the same code only the difference is applied, e.g. 8 edited to 6.5
                    ' gives -1.5. The result is rounded to 2 places because the Single arithmetic
                    ' can leave small fractional noise.
                    m_changeInHours = New Decimal(Convert.ToSingle(totalHours) - originalHours)
                    m_changeInHours = Decimal.Round(m_changeInHours, 2)
                End If
            End If
            Dim params As New ArrayList
            params.Add(OleGeneric.GetParameter("ABSENCECD", lueABSENCECD.EditValue))
            params.Add(OleGeneric.GetParameter("ABSENCEDATE", Me.dtpABSENCEDT.EditValue))
            params.Add(OleGeneric.GetParameter("HRS", Me.nudHours.Value))
            params.Add(OleGeneric.GetParameter("COMMENT", Me.txtComment.Text))
            params.Add(OleGeneric.GetParameter("PAY_TRANSID", Me.lblPAY_TRANSID.Text))
            params.Add(OleGeneric.GetParameter("ALLDAY", Me.chkAllDay.Checked))
            Dim absenceCD As String = CStr(lueABSENCECD.EditValue)
            ' before we create the absence, make sure we dont have one already
            If Not empCon.HasAbsenceType(m_employeeID, absenceCD) Then
                empCon.CreateAbsence(m_employeeID, absenceCD)
            End If
            If Me.absenceID = -1 Then
                ' create a new record
                params.Add(OleGeneric.GetParameter("EMPNUM", m_employeeID))
                ' A new transaction passes its whole total, while an update passes only the
                ' computed change.
                empCon.CreateAbsenceTransaction(params, m_employeeID, absenceCD, Convert.ToSingle(totalHours))
            Else
                params.Add(OleGeneric.GetParameter("EMPABSENCE_TRANSID", Me.absenceID))
                empCon.UpdateAbsenceTransaction(params, m_employeeID, absenceCD, Convert.ToSingle(m_changeInHours))
            End If
            empCon.Close()
        End If
    End Sub


    Private Function ValidateInput() As Boolean
        Dim msg As New StringBuilder
        If CStr(lueABSENCECD.EditValue) = "" Or lueABSENCECD.EditValue Is Nothing Then
            ' Focus goes only to the first field that fails.
            If msg.Length = 0 Then Me.lueABSENCECD.Focus()
            msg.Append("Type Cannot Be Blank." + ControlChars.CrLf)
        End If
        If CStr(Me.dtpABSENCEDT.EditValue) Is "" Or Me.dtpABSENCEDT.EditValue Is Nothing Then
            If msg.Length = 0 Then Me.dtpABSENCEDT.Focus()
            msg.Append("Date Cannot Be Blank." + ControlChars.CrLf)
        End If
        If msg.Length > 0 Then
            MessageBox.Show(msg.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ' cmdOK carries no DialogResult (under Mono it would close the dialog before this check); None
            ' keeps the dialog open on an invalid entry.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return False
        Else
            ' OK lets the dialog close after the click.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Return True
        End If
    End Function

    Private Sub frmEmpAbsenceTrans_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
