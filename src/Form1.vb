''' <summary>
''' Fills the client area with a rounded-rectangle path, corner value 20, using MyColor1's brush,
''' which is disposed after each paint; resizing or a colour change invalidates the form so the
''' shape is redrawn.
''' </summary>
Public Class Form1

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint '绘制圆角矩形
        Using vBrush As Brush = MyColor1.GetBrush
            e.Graphics.FillPath(vBrush, GetRoundedRectangle(ClientSize, 20))
        End Using
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize '大小改变时重绘
        Invalidate()
    End Sub

    Private Sub MyColor1_ColorChanged(ByVal o As Object) Handles MyColor1.ColorChanged '颜色改变时重绘
        Invalidate()
    End Sub

End Class
