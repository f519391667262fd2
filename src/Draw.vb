' Paints grid column headers itself: a vertical gradient in the appearance's two back colours, or
' a fixed light-to-gray gradient while the header is pressed, then the caption and inner elements,
' and marks the event handled.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Drawing2D

Module Draw

    Public Sub DisegnaHeaders2D(ByVal e As ColumnHeaderCustomDrawEventArgs)

        ' Header areas with no column keep the grid's default painting, since Handled stays False.
        If e.Column Is Nothing Then Return

        Dim brNormal As Brush = New LinearGradientBrush(e.Bounds, e.Appearance.BackColor, e.Appearance.BackColor2, 90)
        Dim br2 As Brush = New LinearGradientBrush(e.Bounds, Color.WhiteSmoke, Color.Gray, 90)

        Dim rBack As Rectangle = e.Bounds
        Dim rBorder As Rectangle = e.Bounds

        rBorder.X -= 1
        If e.Info.State <> DevExpress.Utils.Drawing.ObjectState.Pressed Then _
            ControlPaint.DrawBorder(e.Graphics, rBorder, e.Appearance.BorderColor, ButtonBorderStyle.Solid)

        ' Shrinks the fill one pixel at top and bottom so it stays inside the border.
        rBack.Inflate(0, -1)

        If e.Info.State = DevExpress.Utils.Drawing.ObjectState.Pressed Then
            e.Graphics.FillRectangle(br2, rBack)
        Else
            e.Graphics.FillRectangle(brNormal, rBack)
        End If
        brNormal.Dispose()
        br2.Dispose()

        e.Appearance.DrawString(e.Cache, e.Column.Caption, e.Info.CaptionRect)
        e.Info.InnerElements.DrawObjects(e.Info, e.Info.Cache, Point.Empty)

        ' Without this the grid would draw its default header over this painting.
        e.Handled = True
    End Sub

End Module
