''' <summary>
''' Renders the form into a bitmap and builds a 1×1 reference by painting MyColor1's colour, with
''' TransparentValue as alpha, over the form's back colour. The centre pixel must equal that blend,
''' and pixel (1,1), outside the rounded corner, must keep the back colour.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub PaintsTheRoundedRectangleInTheBlendedColour()
        Dim vForm As Form1 = My.Forms.Form1
        Using vShot As New Bitmap(vForm.ClientSize.Width, vForm.ClientSize.Height), vBlend As New Bitmap(1, 1)
            vForm.DrawToBitmap(vShot, New Rectangle(Point.Empty, vShot.Size))
            Using g As Graphics = Graphics.FromImage(vBlend), vBrush As New SolidBrush(Color.FromArgb(vForm.MyColor1.TransparentValue, vForm.MyColor1.Color))
                g.Clear(vForm.BackColor)
                g.FillRectangle(vBrush, 0, 0, 1, 1)
            End Using
            Assert.Equal(vBlend.GetPixel(0, 0), vShot.GetPixel(vShot.Width \ 2, vShot.Height \ 2))
            Assert.Equal(vForm.BackColor.ToArgb, vShot.GetPixel(1, 1).ToArgb)
        End Using
    End Sub

End Class
