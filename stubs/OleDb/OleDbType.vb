' Stand-in for System.Data.OleDb.OleDbType with the Jet 4.0 provider: the OLE DB types of Jet's
' columns (values as in OLE DB). A parameter's type is used to convert its value when the SQL does
' not tie the parameter to a column (see JetValues).
Option Strict On

Namespace OleDb

    Public Enum OleDbType
        Empty = 0
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        UnsignedTinyInt = 17
        Binary = 128
        [Char] = 129
        WChar = 130
        Numeric = 131
        VarChar = 200
        LongVarChar = 201
        VarWChar = 202
        LongVarWChar = 203
        VarBinary = 204
        LongVarBinary = 205
    End Enum

End Namespace
