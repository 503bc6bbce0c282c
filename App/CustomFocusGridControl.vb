' Replaces the grid's focus drawing with a red rectangle outline, taken from the element's display
' area and starting at its top-left corner.
Imports System.Runtime.CompilerServices
Imports Xceed.Drawing.PaintUtils

Public NotInheritable Class CustomFocusGridControl
    Inherits Xceed.Grid.GridControl

    Protected Overrides Sub PaintFocusRectangle(ByVal gridElement As Xceed.Grid.VisualGridElement, ByVal graphics As System.Drawing.Graphics, ByVal displayRectangle As System.Drawing.Rectangle, ByVal backColor As System.Drawing.Color, ByVal foreColor As System.Drawing.Color, ByVal printing As Boolean)
        Dim dr As Rectangle
        dr.X = displayRectangle.X
        dr.Y = displayRectangle.Y
        ' Width and height shrink by 4 pixels, so a 100 by 20 area gives a 96 by 16 outline.
        dr.Width = displayRectangle.Width - 4
        dr.Height = displayRectangle.Height - 4
        PaintRectangle(graphics, Color.Red, dr)
    End Sub
End Class
