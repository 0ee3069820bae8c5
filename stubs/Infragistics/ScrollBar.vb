' Stand-in for Infragistics.Win.UltraWinScrollBar (the Infragistics WinForms scroll bar). Written
' from how the program's files use it: the forms use it as a pair of arrow buttons whose Scroll
' event (SmallDecrement / SmallIncrement) steps a value and whose MouseUp recalculates.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinScrollBar

    ''' <summary>Range and behaviour settings of the scroll bar.</summary>
    Public Class ScrollBarInfo
        Public Property Enabled As Boolean = True
        Public Property Maximum As Integer = 100
        Public Property LargeChange As Integer = 10
        Public Property Orientation As Orientation = Orientation.Horizontal
        Public Property ScrollTipsEnabled As Boolean
        Public Property SetFocusOnClick As Boolean
    End Class

    ''' <summary>
    ''' Scroll bar drawn as its two arrow buttons (the thumb track is left out). A press on the top /
    ''' left arrow raises Scroll with SmallDecrement, on the bottom / right arrow with SmallIncrement,
    ''' and repeats while the button is held.
    ''' </summary>
    Public Class UltraScrollBar
        Inherits InitializableControl

        Private oInfo As New ScrollBarInfo
        Private WithEvents tmrRepeat As New Timer
        Private eHeld As ScrollEventType = ScrollEventType.EndScroll
        Private lValue As Integer

        Public Event Scroll As ScrollEventHandler

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property ScrollBarInfo As ScrollBarInfo
            Get
                Return oInfo
            End Get
        End Property
        Public Property NonAutoSize As Size

        Private Function FirstButton() As Rectangle
            If oInfo.Orientation = Orientation.Vertical Then Return New Rectangle(0, 0, Width, Height \ 2)
            Return New Rectangle(0, 0, Width \ 2, Height)
        End Function
        Private Function SecondButton() As Rectangle
            If oInfo.Orientation = Orientation.Vertical Then Return New Rectangle(0, Height \ 2, Width, Height - Height \ 2)
            Return New Rectangle(Width \ 2, 0, Width - Width \ 2, Height)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim bVertical As Boolean = (oInfo.Orientation = Orientation.Vertical)
            Dim eState1 As ButtonState = If(eHeld = ScrollEventType.SmallDecrement, ButtonState.Pushed, ButtonState.Normal)
            Dim eState2 As ButtonState = If(eHeld = ScrollEventType.SmallIncrement, ButtonState.Pushed, ButtonState.Normal)
            If Not (Enabled AndAlso oInfo.Enabled) Then eState1 = ButtonState.Inactive : eState2 = ButtonState.Inactive
            ControlPaint.DrawScrollButton(e.Graphics, FirstButton, If(bVertical, ScrollButton.Up, ScrollButton.Left), eState1)
            ControlPaint.DrawScrollButton(e.Graphics, SecondButton, If(bVertical, ScrollButton.Down, ScrollButton.Right), eState2)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left OrElse Not oInfo.Enabled Then Exit Sub
            If oInfo.SetFocusOnClick Then Focus()
            eHeld = If(FirstButton.Contains(e.Location), ScrollEventType.SmallDecrement, ScrollEventType.SmallIncrement)
            Invalidate()
            StepValue()
            tmrRepeat.Interval = 400
            tmrRepeat.Start()
        End Sub
        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            tmrRepeat.Stop()
            eHeld = ScrollEventType.EndScroll
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub
        Private Sub tmrRepeat_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrRepeat.Tick
            tmrRepeat.Interval = 80
            StepValue()
        End Sub

        ''' <summary>One arrow step: the value moves by 1 within 0 to Maximum - LargeChange + 1, then Scroll is raised.</summary>
        Private Sub StepValue()
            Dim lOld As Integer = lValue
            Dim lTop As Integer = Math.Max(0, oInfo.Maximum - oInfo.LargeChange + 1)
            Dim lNew As Integer = lOld + If(eHeld = ScrollEventType.SmallDecrement, -1, 1)
            lNew = Math.Min(Math.Max(lNew, 0), lTop)
            Dim oArgs As New ScrollEventArgs(eHeld, lOld, lNew, If(oInfo.Orientation = Orientation.Vertical, ScrollOrientation.VerticalScroll, ScrollOrientation.HorizontalScroll))
            RaiseEvent Scroll(Me, oArgs)
            lValue = oArgs.NewValue
        End Sub
    End Class

End Namespace
