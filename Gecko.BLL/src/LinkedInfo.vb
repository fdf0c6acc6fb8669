''' <summary>
''' Holds three strings naming a table, a column and a name, set together by the constructor and
''' readable or replaceable through the matching properties. Nothing is checked, so any of them may
''' be Nothing or empty.
''' </summary>
Public Class LinkedInfo
#Region " Class Level Variables  " 
    Private m_table As String
    Private m_column As String
    Private m_name As String
#End Region

#Region " Public Properties " 
    Public Property Table() As String
        Get
            Return m_table
        End Get
        Set(ByVal Value As String)
            m_table = Value
        End Set
    End Property

    Public Property Column() As String
        Get
            Return m_column
        End Get
        Set(ByVal Value As String)
            m_column = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal Value As String)
            m_name = Value
        End Set
    End Property
#End Region

#Region " Constructor "

    Public Sub New(ByVal table As String, ByVal column As String, ByVal name As String)
        m_table = table
        m_column = column
        m_name = name
    End Sub

#End Region

End Class
