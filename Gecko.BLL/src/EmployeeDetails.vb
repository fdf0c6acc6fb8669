''' <summary>
''' Value type grouping an employee's names, integer ID and string display ID.
''' </summary>
Public Structure EmployeeDetails
    Public FirstName As String
    Public LastName As String
    Public ID As Integer
    Public DisplayID As String
End Structure
