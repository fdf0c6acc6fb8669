''' <summary>
''' A sorted filter list whose Add drops entries with no real value: Nothing, empty text and default
''' dates are skipped. As a result, SearchReportsList sees only filters that were actually set. A
''' repeated key still throws from the base Add.
''' </summary>
Public Class SearchCriteria
    Inherits SortedList

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overloads Sub Add(ByVal key As String, ByVal value As Object)
        If value IsNot Nothing Then
            If value.ToString.Length > 0 Then
                ' Default dates are caught in several text forms, including the current culture's
                ' short form of Date.MinValue.
                If Not (value.ToString = "1/1/0001" Or value.ToString = "1/1/01" Or value.ToString = Date.MinValue.ToShortDateString) Then
                    MyBase.Add(key, value)
                End If
            End If
        End If
    End Sub

    Public Function GetKeyString(ByVal index As Integer) As String
        Return MyBase.GetKey(index).ToString
    End Function

    Public Function GetValueString(ByVal index As Integer) As String
        Return MyBase.GetByIndex(index).ToString
    End Function
End Class
