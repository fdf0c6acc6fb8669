' Edits the district's details. On load it reads one district record through SqlOptions or
' OleOptions, fills the text boxes and shows the stored logo. OK builds a parameter list from the
' controls and sends it to the same backend's UpdateDistrict. Double-clicking the logo lets the
' user pick a new image, which is sent only when one was chosen. UsingSQL has to be set before the
' form loads, because Load reads the flag.
Imports Gecko.DAL
Imports System.ComponentModel
Imports System.IO
Imports Gecko.BLL
Imports Gecko.BLL.BaseUtilities

Public Class frmDistrictOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the loaded record's ID so that OK can send it back as the ID parameter.
    ''' </summary>
    Dim districtID As String
    ''' <summary>
    ''' Picks the data backend; it stays False, meaning OleOptions, unless UsingSQL is set first.
    ''' </summary>
    Dim UseSQL As Boolean

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Set this before showing the form; it is read only on Load and OK.
    ''' </summary>
    WriteOnly Property UsingSQL() As Boolean
        Set(ByVal value As Boolean)
            UseSQL = value
        End Set
    End Property

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' Close the form
        Me.Close()

    End Sub

    Private Sub frmDistrictOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadDistrictData()

    End Sub

    ''' <summary>
    ''' Every column value passes through BaseUtilities.FixNullString before it reaches a control.
    ''' </summary>
    Private Sub LoadDistrictData()

        Dim dataReader As IDataReader

        If UseSQL Then

            dataReader = SqlOptions.GetDistrictDetails

        Else

            dataReader = OleOptions.GetDistrictDetails

        End If

        ' Moves to the first row; only that row's values are used.
        dataReader.Read()

        Me.districtID = BaseUtilities.FixNullString(dataReader.Item("ID"))
        txtDISTNAME.Text = BaseUtilities.FixNullString(dataReader.Item("DISTNAME"))
        txtTRANSTITLE.Text = BaseUtilities.FixNullString(dataReader.Item("TRANSTITLE"))
        txtDISTADDR1.Text = BaseUtilities.FixNullString(dataReader.Item("DISTADDR1"))
        txtDISTADDR2.Text = BaseUtilities.FixNullString(dataReader.Item("DISTADDR2"))
        txtDISTCITY.Text = BaseUtilities.FixNullString(dataReader.Item("DISTCITY"))
        txtDISTSTATE.Text = BaseUtilities.FixNullString(dataReader.Item("DISTSTATE"))
        txtDISTZIP.Text = BaseUtilities.FixNullString(dataReader.Item("DISTZIP"))
        txeDISTPHONE.EditValue = BaseUtilities.FixNullString(dataReader.Item("DISTPHONE"))
        txeDISTFAX.EditValue = BaseUtilities.FixNullString(dataReader.Item("DISTFAX"))
        txtEMail.Text = BaseUtilities.FixNullString(dataReader.Item("DISTEMAIL"))

        ' The logo bytes go into the form-level memStream and Position is reset to 0 so
        ' Image.FromStream reads from the start. The stream is kept open for the life of the
        ' image. Any conversion or decode failure is swallowed and the picture is left unchanged.
        If Not dataReader.Item("DISTLOGO2") Is Nothing Then

            Try

                Dim bytes() As Byte = CType(dataReader.Item("DISTLOGO2"), Byte())

                memStream.Write(bytes, 0, bytes.Length)
                memStream.Position = 0

                imgDISTLOGO.Image = Image.FromStream(memStream)

            Catch ex As System.Exception
            End Try
        End If

        dataReader.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim SQLParameters As New ArrayList
        Dim memStream As New MemoryStream

        ' A logo is added only after the user picks a new file; otherwise the list has no
        ' DistLogo2 entry.
        If Not imgDISTLOGO.Image Is Nothing And imageChanged Then

            memStream = New MemoryStream
            ' Saves in the image's RawFormat so the bytes keep the picked file's encoding.
            imgDISTLOGO.Image.Save(memStream, imgDISTLOGO.Image.RawFormat)

            Dim bytes() As Byte = memStream.ToArray()

            SQLParameters.Add(OleGeneric.GetParameter("DistLogo2", bytes))
        End If

        SQLParameters.Add(OleGeneric.GetParameter("DISTNAME", txtDISTNAME.Text))
        SQLParameters.Add(OleGeneric.GetParameter("TRANSTITLE", txtTRANSTITLE.Text))
        SQLParameters.Add(OleGeneric.GetParameter("DISTADDR1", txtDISTADDR1.Text))
        SQLParameters.Add(OleGeneric.GetParameter("DISTADDR2", txtDISTADDR2.Text))
        SQLParameters.Add(OleGeneric.GetParameter("DISTCITY", txtDISTCITY.Text))
        SQLParameters.Add(OleGeneric.GetParameter("DISTSTATE", txtDISTSTATE.Text))
        SQLParameters.Add(OleGeneric.GetParameter("DISTZIP", txtDISTZIP.Text))
        SQLParameters.Add(OleGeneric.GetParameter("DISTPHONE", Me.txeDISTPHONE.EditValue))
        SQLParameters.Add(OleGeneric.GetParameter("DISTFAX", Me.txeDISTFAX.EditValue))
        SQLParameters.Add(OleGeneric.GetParameter("DISTEMAIL", txtEMail.Text))
        SQLParameters.Add(OleGeneric.GetParameter("ID", districtID))

        ' Uses the same flag as loading, so the update goes to the backend the record came from.
        If UseSQL Then

            SqlOptions.UpdateDistrict(SQLParameters)

        Else

            OleOptions.UpdateDistrict(SQLParameters)

        End If

        memStream.Close()

    End Sub

    Private Sub cmdEmployeeManagement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmployeeManagement.Click

        Dim EmployeeManagement As New frmEmployeeManagementOptions
        EmployeeManagement.ShowDialog()

    End Sub

    ''' <summary>
    ''' Set only by a successful logo pick and never reset while the form is open.
    ''' </summary>
    Dim imageChanged As Boolean
    Private Sub imgDISTLOGO_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgDISTLOGO.DoubleClick

        Dim PictureBrowse As New OpenFileDialog
        Dim blnRetVal As DialogResult

        blnRetVal = PictureBrowse.ShowDialog

        If blnRetVal = DialogResult.OK Then
            Dim newImage As Image = LoadImageFile(PictureBrowse.FileName)
            ' If the file couldn't be loaded, the current image and the imageChanged flag stay as
            ' they were.
            If newImage Is Nothing Then Return
            imageChanged = True
            ' The old image is disposed only after the swap, so the control never holds a disposed
            ' image.
            Dim oldImage As Image = imgDISTLOGO.Image
            imgDISTLOGO.Image = newImage
            If Not oldImage Is Nothing Then oldImage.Dispose()
        End If

    End Sub

    Dim memStream As New System.IO.MemoryStream
    Public Sub frmDistrictOptions_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closes the stream that backs the logo loaded on open.
        memStream.Close()
    End Sub

End Class
