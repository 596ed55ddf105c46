''' <summary>
''' Checks MyColor. GetColor keeps the base colour's own alpha until CanTransparent is turned on,
''' and then uses TransparentValue as alpha: Red with 100 gives alpha 100. Setting Color,
''' CanTransparent and TransparentValue in turn raises ColorChanged three times, each time with the
''' instance itself as sender. GetBrush yields a SolidBrush whose colour equals GetColor.
''' </summary>
Public Class MyColorTests

    <Fact>
    Public Sub GetColorTakesTheAlphaOnlyWhenTransparent()
        Dim vColor As New MyColor(Color.Red, False, 100)
        Assert.Equal(Color.Red, vColor.GetColor)
        vColor.CanTransparent = True
        Assert.Equal(Color.FromArgb(100, Color.Red), vColor.GetColor)
    End Sub

    <Fact>
    Public Sub EachSetterRaisesColorChangedWithTheComponent()
        Dim vColor As New MyColor, vSenders As New List(Of Object)
        AddHandler vColor.ColorChanged, Sub(o) vSenders.Add(o)
        vColor.Color = Color.Red
        vColor.CanTransparent = True
        vColor.TransparentValue = 100
        Assert.Equal({vColor, vColor, vColor}, vSenders.ToArray)
    End Sub

    <Fact>
    Public Sub GetBrushPaintsTheColorOfGetColor()
        Dim vColor As New MyColor(Color.Red, True, 100)
        Using vBrush As SolidBrush = vColor.GetBrush
            Assert.Equal(vColor.GetColor, vBrush.Color)
        End Using
    End Sub

End Class
