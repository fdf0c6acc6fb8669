''' <summary>
''' A list entry: Description is shown, Code is the value. Lists bind to the two properties by
''' name (DisplayMember "Description", ValueMember "Code").
''' </summary>
Public Class CodedItem

    Private m_description As String
    Private m_code As String

    Public Sub New(ByVal description As String, ByVal code As String)
        m_description = description
        m_code = code
    End Sub

    Public Property Description() As String
        Get
            Return m_description
        End Get
        Set(ByVal Value As String)
            m_description = Value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return m_code
        End Get
        Set(ByVal Value As String)
            m_code = Value
        End Set
    End Property

    ''' <summary>
    ''' The code, so a selected item's text is the value it stands for (the sort lists put
    ''' SelectedItem.ToString straight into ORDER BY).
    ''' </summary>
    Public Overrides Function ToString() As String
        Return m_code
    End Function

End Class
