''' <summary>
''' Holds the registry paths and value names the data layer reads its settings from. The three root
''' constants are subkey paths, one per product, and the other constants are value names read under
''' them. OleLogin, for example, opens EMP or PAY and reads the matching Security value to find its
''' database file. Several value names repeat across products, so each must be paired with its own
''' root.
''' </summary>
Public Class RegKeys

    ' Root Keys
    Public Const EMP As String = "SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Employee Management\\"
    Public Const STU As String = "SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Student Conduct\\"
    Public Const PAY As String = "SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Payroll Management\\"

    ' EMP Strings
    Public Const EMP_MAIN As String = "EmpManager"
    Public Const EMP_REPORTS As String = "Reports"
    Public Const EMP_REPORTSFOLDER As String = "ReportsFolder"
    Public Const EMP_SECURITY As String = "Security"
    Public Const EMP_ROUTE As String = "Route"

    ' STU Strings
    Public Const STU_MAIN As String = "StuConduct"
    Public Const STU_REPORTS As String = "Reports"
    Public Const STU_REPORTSFOLDER As String = "ReportsFolder"
    Public Const STU_SECURITY As String = "Security"
    Public Const STU_ROUTE As String = "Route"

    ' Pay Strings
    Public Const PAY_SECURITY As String = "Security"
    Public Const PAY_MAIN As String = "Main"
    Public Const PAY_REPORTS As String = "Reports"
    Public Const PAY_LOG As String = "Log"
    Public Const PAY_TRIP As String = "Trip"
    Public Const PAY_HISTORY As String = "History"
    Public Const PAY_SYSTEM As String = "System"

End Class
