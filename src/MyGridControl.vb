''' <summary>
''' The program's own grid classes, which the designers of frmCategorie and frmSettimanali use for
''' their grids. They add nothing to the DevExpress grid, control and views they inherit.
''' </summary>
Public Class MyGridControl
    Inherits DevExpress.XtraGrid.GridControl
End Class

Public Class MyGridView
    Inherits DevExpress.XtraGrid.Views.Grid.GridView
End Class

Public Class MyBandedGridView
    Inherits DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
End Class
