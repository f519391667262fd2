' Stand-in for the DevExpress WinForms suite (namespace DevExpress.Data): only the members Calsano uses, written from its callers.

Namespace DevExpress.Data

Public Enum ColumnSortOrder
    Ascending
End Enum

Public Enum SummaryItemType
    Sum
End Enum

Public Enum UnboundColumnType
    [Boolean]
    Bound
    [Decimal]
    [String]
End Enum

End Namespace
