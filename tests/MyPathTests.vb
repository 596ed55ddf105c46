''' <summary>
''' Checks GetRoundedRectangle for a 100 by 50 size with corner value 10. Its bounds must be exactly
''' (0,0,100,50), the centre (50,25) must lie inside, and each point one unit in from a corner must
''' fall outside the rounded edge.
''' </summary>
Public Class MyPathTests

    <Fact>
    Public Sub RoundedRectangleSpansTheGivenSize()
        Assert.Equal(New RectangleF(0, 0, 100, 50), GetRoundedRectangle(New SizeF(100, 50), 10).GetBounds)
    End Sub

    <Fact>
    Public Sub RoundedRectangleHoldsTheCentreAndLeavesOutEachCorner()
        Dim vPath As Drawing2D.GraphicsPath = GetRoundedRectangle(New SizeF(100, 50), 10)
        Assert.True(vPath.IsVisible(50, 25))
        For Each vCorner As Point In {New Point(1, 1), New Point(99, 1), New Point(99, 49), New Point(1, 49)}
            Assert.False(vPath.IsVisible(vCorner), vCorner.ToString)
        Next
    End Sub

End Class
