' Stand-in for the VbPowerPack control library: a panel painted with a two-colour gradient and a
' button that shows an image.
Imports System.Drawing.Drawing2D

Namespace Global.VbPowerPack

    Public Enum BlendStyle
        Vertical
        LinearVertical
        GradientVertical
        SingleDown
        Horizontal
        HorizontalFromLeft
        LinearGradientVertical
        ForwardDiagonal
    End Enum

    Public Class BlendFill
        Public Style As BlendStyle
        Public StartColor As Color
        Public FinishColor As Color

        Public Sub New(ByVal style As BlendStyle, ByVal startColor As Color, ByVal finishColor As Color)
            Me.Style = style
            Me.StartColor = startColor
            Me.FinishColor = finishColor
        End Sub
    End Class

    Public Class BlendPanel
        Inherits Panel
        Private _blend As BlendFill

        Public Property Blend() As BlendFill
            Get
                Return _blend
            End Get
            Set(ByVal value As BlendFill)
                _blend = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If _blend Is Nothing OrElse ClientRectangle.Width = 0 OrElse ClientRectangle.Height = 0 Then
                MyBase.OnPaintBackground(e)
                Exit Sub
            End If
            Dim mode As LinearGradientMode = LinearGradientMode.Vertical
            If _blend.Style = BlendStyle.HorizontalFromLeft OrElse _blend.Style = BlendStyle.Horizontal Then mode = LinearGradientMode.Horizontal
            If _blend.Style = BlendStyle.ForwardDiagonal Then mode = LinearGradientMode.ForwardDiagonal
            Using brush As New LinearGradientBrush(ClientRectangle, _blend.StartColor, _blend.FinishColor, mode)
                e.Graphics.FillRectangle(brush, ClientRectangle)
            End Using
        End Sub

        Protected Overrides Sub OnResize(ByVal eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            Invalidate()
        End Sub
    End Class

    Public Enum ImageButtonSizeMode
        Clip
    End Enum

    Public Class ImageButton
        Inherits Button
        Public SizeMode As ImageButtonSizeMode

        Public Property NormalImage() As Image
            Get
                Return Image
            End Get
            Set(ByVal value As Image)
                Image = value
            End Set
        End Property
    End Class

End Namespace
