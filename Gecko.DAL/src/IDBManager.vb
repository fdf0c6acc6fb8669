''' <summary>
''' Contract for data-access objects that hold a connection the caller must release with Close.
''' </summary>
Public Interface IDBManager
    Sub Close()
End Interface
