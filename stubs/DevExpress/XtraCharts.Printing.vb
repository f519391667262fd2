' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraCharts.Printing): only the members Calsano uses, written from its callers.
Namespace DevExpress.XtraCharts.Printing

Public Enum PrintSizeMode
    Stretch
End Enum

End Namespace
