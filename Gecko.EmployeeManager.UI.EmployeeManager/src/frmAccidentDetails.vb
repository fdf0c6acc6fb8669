' Partial Windows form class holding state fields: an accident ID and number, an
' employee-or-vehicle flag, a loading flag, an employee details object and separate changed flags
' for three images.
Partial Public Class frmAccidentDetails
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

#Region "Declarations"

    Private accidentID As Integer
    Private accidentNumber As String
    Private employeeBased As Boolean                'Whether this is employee or vehicle based.

    Private isLoading As Boolean
    Private employeeObject As Gecko.BLL.EmployeeDetails
    Private image1Changed As Boolean
    Private image2Changed As Boolean
    Private image3Changed As Boolean

#End Region

End Class
