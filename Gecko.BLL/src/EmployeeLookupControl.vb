' Lets a user pick an employee either by typing in the lookup edit or by searching in a modal
' frmEmployeeLookup dialog opened from the button, and shows the chosen name in a label. Whichever
' path sets the lookup's EditValue, its change handler finds the matching data-source row and
' shows that row's Description in the label. Pressing Delete clears both. The public properties
' hand out the child controls and pass appearance settings through to them, so a host form can
' arrange the control.
Option Strict On
Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports Gecko.DAL

Partial Public Class EmployeeLookupControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Public ReadOnly Property ButtonControl() As System.Windows.Forms.Button
        Get
            Return cmdButton
        End Get
    End Property

    Public ReadOnly Property LookupControl() As DevExpress.XtraEditors.LookUpEdit
        Get
            Return lueEmployee
        End Get
    End Property

    Public ReadOnly Property NameControl() As System.Windows.Forms.Label
        Get
            Return lblName
        End Get
    End Property

    Public Property ButtonText() As String
        Get
            Return cmdButton.Text
        End Get
        Set(ByVal Value As String)
            cmdButton.Text = Value
        End Set
    End Property

    Public Property ButtonColor() As Color
        Get
            Return cmdButton.ForeColor
        End Get
        Set(ByVal Value As Color)
            cmdButton.ForeColor = Value
        End Set
    End Property

    Public Property ButtonFont() As Font
        Get
            Return cmdButton.Font
        End Get
        Set(ByVal Value As Font)
            cmdButton.Font = Value
        End Set
    End Property

    Public Property LabelLocation() As Point
        Get
            Return lblName.Location
        End Get
        Set(ByVal Point As Point)
            lblName.Location = Point
        End Set
    End Property

    Public Property LabelVisibility() As Boolean
        Get
            Return lblName.Visible
        End Get
        Set(ByVal Value As Boolean)
            lblName.Visible = Value
        End Set
    End Property

    Public Property LookupSize() As Size
        Get
            Return lueEmployee.Size
        End Get
        Set(ByVal Value As Size)
            lueEmployee.Size = Value
        End Set
    End Property

    Public Property NameLabelSize() As Size
        Get
            Return lblName.Size
        End Get
        Set(ByVal Value As Size)
            lblName.Size = Value
        End Set
    End Property

    Private Sub LookUpEditor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueEmployee.KeyDown

        ' The popup is closed first so it does not stay open over the now-empty value. Clearing
        ' EditValue also raises EditValueChanged, which blanks the label again.
        If e.KeyCode = Keys.Delete Then
            lueEmployee.CancelPopup()
            lueEmployee.EditValue = Nothing
            lblName.Text = Nothing
        End If

    End Sub

    Private Sub cmdEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdButton.Click
        Dim frmLookup As New frmEmployeeLookup
        Dim dialogResults As DialogResult

        ' ShowDialog blocks until the dialog closes, so the dialog's values can be read below
        ' before Dispose.
        dialogResults = frmLookup.ShowDialog()
        If dialogResults = DialogResult.OK Then
            ' This label text is provisional: assigning EditValue on the next line raises
            ' EditValueChanged, which replaces it with the row's Description when the number is
            ' found in the lookup's data source, and leaves "Last, First" otherwise.
            lblName.Text = frmLookup.LastName & ", " & frmLookup.FirstName
            lueEmployee.EditValue = frmLookup.EmployeeNumber
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its values have been read.
        frmLookup.Dispose()

    End Sub

    Private Sub lueEmployee_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueEmployee.EditValueChanged

        ' Convert.ToString turns Nothing into an empty string, so a cleared value takes the Else
        ' branch and empties the label.
        If Convert.ToString(lueEmployee.EditValue).Length > 0 Then
            Dim cItem As Object
            Dim myEmployee As CodedItem

            cItem = lueEmployee.Properties.GetDataSourceRowByKeyValue(lueEmployee.EditValue)
            If Not cItem Is Nothing Then
                ' Rows in the lookup's data source must be CodedItem, because DirectCast throws on
                ' any other type.
                myEmployee = DirectCast(cItem, CodedItem)
                lblName.Text = myEmployee.Description
            End If

        Else
            lblName.Text = ""
        End If

    End Sub

End Class
