' Stand-in for DevExpress.Data (ColumnSortOrder), because DevExpress cannot be had here.

Namespace DevExpress.Data

    ' 0 means unsorted.
    Public Enum ColumnSortOrder
        Ascending = 1
    End Enum

End Namespace
