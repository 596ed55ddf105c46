' Builds a rounded-rectangle drawing path and a colour component; the module keeps one shared path
' that each call disposes and rebuilds, and the component raises ColorChanged whenever its colour,
' transparency flag or alpha is set, combining them on request in GetColor.
Imports System.Drawing.Drawing2D

Public Module MyPath '建立路径函数集合
    Dim vPath As GraphicsPath = New GraphicsPath
    Public Function GetRoundedRectangle(Size As SizeF, Rounded As Single) As GraphicsPath '生成圆角矩形路径
        ' The previously returned path is disposed here, so a caller must finish with one result
        ' before calling again.
        vPath.Dispose()
        vPath = New GraphicsPath
        ' Single values convert to Integer here. For Size 100x50 and Rounded 10, the corner boxes
        ' sit at (0,0), (80,0), (80,30) and (0,30), each 20x20.
        Dim vRectTopLeft As New Rectangle(0, 0, Rounded * 2, Rounded * 2), '左上角的矩形
            vRectTopRight As New Rectangle(Size.Width - vRectTopLeft.Width, 0, vRectTopLeft.Width, vRectTopLeft.Height), '右上
            vRectBottomRight As New Rectangle(vRectTopRight.X, Size.Height - vRectTopLeft.Height, vRectTopLeft.Width, vRectTopLeft.Height), '右下
            vRectBottomLeft As New Rectangle(vRectTopLeft.X, vRectBottomRight.Y, vRectTopLeft.Width, vRectTopLeft.Height) '左下
        Dim vLineTop() As PointF = {New PointF(Rounded, 0), New PointF(Size.Width - Rounded, 0)}, vLineRight() As PointF = {New PointF(Size.Width, Rounded), New PointF(Size.Width, Size.Height - Rounded)}, vLineBottom() As PointF = {New PointF(Size.Width - Rounded, Size.Height), New PointF(Rounded, Size.Height)}, vLineLeft() As PointF = {New PointF(0, Size.Height - Rounded), New PointF(0, Rounded)}
        ' Arc and edge pairs are added clockwise, starting from the left side going into the top,
        ' so each line joins the previous arc's end.
        vPath.AddArc(vRectTopLeft, -180, 90)
        vPath.AddLines(vLineTop)
        vPath.AddArc(vRectTopRight, -90, 90)
        vPath.AddLines(vLineRight)
        vPath.AddArc(vRectBottomRight, 0, 90)
        vPath.AddLines(vLineBottom)
        vPath.AddArc(vRectBottomLeft, 90, 90)
        vPath.AddLines(vLineLeft)
        Return vPath
    End Function
End Module

Public Class MyColor '颜色生成模块
    Inherits System.ComponentModel.Component

    Private vColor As Color = Color.White '定义颜色数据
    Private vTransBool As Boolean = False '定义透明性的属性
    Private vTransInt As Integer = 255 '定义透明度(这里用整数)

    Public Event ColorChanged(ByVal o As Object)

    Public Property Color() As Color '颜色属性
        Get
            Return vColor
        End Get
        Set(ByVal value As Color)
            vColor = value
            RaiseEvent ColorChanged(Me)
        End Set
    End Property

    Public Property CanTransparent() As Boolean '是否使用透明效果
        Get
            Return vTransBool
        End Get
        Set(ByVal value As Boolean)
            vTransBool = value '功能实现
            RaiseEvent ColorChanged(Me)
        End Set
    End Property

    Public Property TransparentValue() As Integer '透明度属性
        Get
            Return vTransInt
        End Get
        Set(ByVal value As Integer)
            vTransInt = value
            RaiseEvent ColorChanged(Me)
        End Set
    End Property

    Public Function GetColor() As Color '获得指定颜色
        With Me
            ' Color.FromArgb throws if the alpha is outside 0–255; the alpha is applied only when
            ' transparency is on.
            If .vTransBool Then Return Color.FromArgb(.vTransInt, .vColor)
            Return .vColor
        End With
    End Function

    Public Function GetBrush() As Brush '获得颜色画刷
        ' A new brush is returned on each call, so the caller must dispose it.
        Return New SolidBrush(GetColor)
    End Function

    Public Sub New() '初始化模块
    End Sub

    Public Sub New(ByVal Color As Color, Optional ByVal CanTransparent As Boolean = False, Optional ByVal TransparentValue As Integer = 255) '注指定颜色初始化
        With Me
            ' Assigning through the properties raises ColorChanged three times during
            ' construction.
            .Color = Color
            .CanTransparent = CanTransparent
            .TransparentValue = TransparentValue
        End With
    End Sub

End Class
