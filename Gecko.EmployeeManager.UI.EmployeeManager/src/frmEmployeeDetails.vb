' Holds the private per-instance state for a Windows Forms form: a business-layer employee object,
' a data-layer manager, record identifiers, earlier values of several fields, and a notes DataSet.
Partial Friend Class frmEmployeeDetails
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private imageChanged As Boolean

    Private employeeObject As Gecko.BLL.EmployeeDetails

    Private recordID As Integer
    Private employeeDistrictID As String

    Private previouslyActiveState As Boolean
    Private previousLicenseExpiration As Date

    Private trackingNotesData As DataSet
    Private previousPin As String

    Private m_empCon As Gecko.DAL.EmpManager

    Private employeeNum As Integer

End Class
