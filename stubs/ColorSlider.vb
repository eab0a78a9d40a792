' Stand-in for MB.Controls.ColorSlider, an outside slider control that no package registry
' serves: a small working slider. A click or drag sets Value and raises Scroll; it paints its
' bar, the elapsed part and the thumb in its colour properties.
Namespace MB.Controls

    Public Class ColorSlider
        Inherits Control

        Public Enum ColorSchemas
            PerlBlueGreen
            PerlRedCoral
            PerlGold
            PerlRoyalColors
            BlueColors
            GreenColors
            RedColors
        End Enum

        Public Event Scroll As ScrollEventHandler

        Private sliderValue As Integer
        Private sliderMaximum As Integer = 100

        Public Property Minimum As Integer
        Public Property BarInnerColor As Color = Color.DimGray
        Public Property BarOuterColor As Color = Color.DimGray
        Public Property BarPenColor As Color = Color.Black
        Public Property ElapsedInnerColor As Color = Color.Gold
        Public Property ElapsedOuterColor As Color = Color.Gold
        Public Property ThumbInnerColor As Color = Color.DimGray
        Public Property ThumbOuterColor As Color = Color.Gray
        Public Property ThumbPenColor As Color = Color.Black
        Public Property BorderRoundRectSize As Size
        Public Property ThumbRoundRectSize As Size
        Public Property ThumbSize As Integer = 10
        ''' <summary>
        ''' LargeChange and SmallChange are stored but have no effect, because this stub handles no
        ''' keys or mouse wheel. The library steps Value by these amounts.
        ''' </summary>
        Public Property LargeChange As UInteger = 5
        Public Property SmallChange As UInteger = 1
        ''' <summary>
        ''' ColorSchema is only stored and changes no colour. In the library, setting it replaces
        ''' the bar, elapsed and thumb colours with the chosen scheme's colours.
        ''' </summary>
        Public Property ColorSchema As ColorSchemas = ColorSchemas.PerlBlueGreen

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Value As Integer
            Get
                Return sliderValue
            End Get
            Set(ByVal v As Integer)
                If v < Minimum OrElse v > sliderMaximum Then Throw New ArgumentOutOfRangeException("Value")
                sliderValue = v
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return sliderMaximum
            End Get
            Set(ByVal v As Integer)
                sliderMaximum = Math.Max(v, Minimum)
                If sliderValue > sliderMaximum Then sliderValue = sliderMaximum
                Invalidate()
            End Set
        End Property

        Private Function Track() As Rectangle
            Return New Rectangle(ThumbSize \ 2, Height \ 2 - 2, Math.Max(1, Width - ThumbSize), 4)
        End Function

        Private Sub SetFromMouse(ByVal x As Integer, ByVal type As ScrollEventType)
            Dim t As Rectangle = Track()
            Dim v As Integer = Minimum + CInt(Math.Round((x - t.Left) / t.Width * (sliderMaximum - Minimum)))
            Value = Math.Max(Minimum, Math.Min(sliderMaximum, v))
            RaiseEvent Scroll(Me, New ScrollEventArgs(type, sliderValue))
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then SetFromMouse(e.X, ScrollEventType.ThumbTrack)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button = MouseButtons.Left Then SetFromMouse(e.X, ScrollEventType.ThumbTrack)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left Then SetFromMouse(e.X, ScrollEventType.EndScroll)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim t As Rectangle = Track()
            Dim range As Integer = Math.Max(1, sliderMaximum - Minimum)
            Dim x As Integer = t.Left + CInt((sliderValue - Minimum) / range * t.Width)
            Using b As New SolidBrush(BarInnerColor), p As New Pen(BarPenColor)
                e.Graphics.FillRectangle(b, t)
                e.Graphics.DrawRectangle(p, t)
            End Using
            Using b As New SolidBrush(ElapsedInnerColor)
                e.Graphics.FillRectangle(b, t.Left, t.Top, x - t.Left, t.Height)
            End Using
            Dim thumb As New Rectangle(x - ThumbSize \ 2, 0, ThumbSize, Height - 1)
            Using b As New SolidBrush(ThumbInnerColor), p As New Pen(ThumbPenColor)
                e.Graphics.FillRectangle(b, thumb)
                e.Graphics.DrawRectangle(p, thumb)
            End Using
        End Sub

    End Class

End Namespace
