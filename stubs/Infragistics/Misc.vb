' Stand-in for Infragistics.Win.Misc (Infragistics WinForms label, button, group box, panel and
' validator). Written from how the program's files use them, on top of the standard WinForms
' Label, Button, GroupBox and Panel; the Appearance settings are painted.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxBorderStyle
        [Default] = 0
    End Enum

    ''' <summary>Label painted with its Appearance (colours, gradient, alignment, font, image) and outer border.</summary>
    Public Class UltraLabel
        Inherits Label

        Private WithEvents oAppearance As New Appearance
        Private eBorder As UIElementBorderStyle
        Private bWrap As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Appearance As Appearance
            Get
                Return oAppearance
            End Get
            Set(ByVal value As Appearance)
                oAppearance = If(value, New Appearance)
                Invalidate()
            End Set
        End Property
        Public Property BorderStyleOuter As UIElementBorderStyle
            Get
                Return eBorder
            End Get
            Set(ByVal value As UIElementBorderStyle)
                eBorder = value
                Invalidate()
            End Set
        End Property
        Public Property WrapText As Boolean
            Get
                Return bWrap
            End Get
            Set(ByVal value As Boolean)
                bWrap = value
                Invalidate()
            End Set
        End Property

        Private Sub oAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles oAppearance.Changed
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim rText As Rectangle = Rectangle.Inflate(ClientRectangle, -2, -1)
            oAppearance.PaintBack(g, ClientRectangle, BackColor)
            Dim oImage As Image = TryCast(oAppearance.Image, Image)
            If oImage IsNot Nothing Then
                Dim x As Integer = rText.Left
                If oAppearance.ImageHAlign = HAlign.Center Then x = (Width - oImage.Width) \ 2
                If oAppearance.ImageHAlign = HAlign.Right Then x = rText.Right - oImage.Width
                g.DrawImage(oImage, x, (Height - oImage.Height) \ 2, oImage.Width, oImage.Height)
                If oAppearance.ImageHAlign <> HAlign.Center AndAlso oAppearance.ImageHAlign <> HAlign.Right Then
                    rText = Rectangle.FromLTRB(rText.Left + oImage.Width + 2, rText.Top, rText.Right, rText.Bottom)
                End If
            End If
            Dim eFlags As TextFormatFlags = oAppearance.GetTextFlags(HAlign.Left)
            If bWrap Then eFlags = (eFlags And Not TextFormatFlags.SingleLine) Or TextFormatFlags.WordBreak
            oAppearance.DrawText(g, Text, Font, rText, ColorOr(oAppearance.ForeColor, ForeColor), eFlags)
            ' BorderStyleOuter: InsetSoft is drawn inset, any other style that is set as a solid line.
            Dim cBorder As Color = ColorOr(oAppearance.BorderColor, SystemColors.ControlDark)
            If eBorder = UIElementBorderStyle.InsetSoft Then
                ControlPaint.DrawBorder(g, ClientRectangle, cBorder, ButtonBorderStyle.Inset)
            ElseIf eBorder <> UIElementBorderStyle.Default Then
                ' Raised, Etched, Dashed and every other non-default style end as this one solid
                ' line here, whereas Infragistics paints each style with its own look.
                ControlPaint.DrawBorder(g, ClientRectangle, cBorder, ButtonBorderStyle.Solid)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This stub adds nothing to the WinForms Button, unlike Infragistics UltraButton, which has
    ''' its own Appearance, button styles and theming.
    ''' </summary>
    Public Class UltraButton
        Inherits Button
    End Class

    ''' <summary>Group box whose content area is filled from Appearance / ContentAreaAppearance and whose caption uses HeaderAppearance.</summary>
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private WithEvents oAppearance As New Appearance
        Private WithEvents oHeader As New Appearance
        Private WithEvents oContent As New Appearance

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Appearance As Appearance
            Get
                Return oAppearance
            End Get
            Set(ByVal value As Appearance)
                oAppearance = If(value, New Appearance)
                Look_Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property HeaderAppearance As Appearance
            Get
                Return oHeader
            End Get
            Set(ByVal value As Appearance)
                oHeader = If(value, New Appearance)
                Look_Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ContentAreaAppearance As Appearance
            Get
                Return oContent
            End Get
            Set(ByVal value As Appearance)
                oContent = If(value, New Appearance)
                Look_Changed(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>
        ''' BorderStyle and UseAppStyling are only stored; painting here always draws one plain
        ''' rectangle in the content border colour, unlike Infragistics, which draws the chosen
        ''' border style and applies app styling.
        ''' </summary>
        Public Property BorderStyle As GroupBoxBorderStyle
        Public Property UseAppStyling As Boolean = True

        Private Sub Look_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles oAppearance.Changed, oHeader.Changed, oContent.Changed
            Invalidate(True)
        End Sub
        Private Function ContentLook() As Appearance
            Dim oLook As New Appearance
            oAppearance.MergeInto(oLook)
            oContent.MergeInto(oLook)
            Return oLook
        End Function
        Private Function HeaderFont() As Font
            Dim oLook As New Appearance
            oAppearance.MergeInto(oLook)
            oHeader.MergeInto(oLook)
            Return oLook.FontData.GetFont(Font)
        End Function

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Dim lTop As Integer = Font.Height \ 2
            ContentLook.PaintBack(e.Graphics, New Rectangle(0, lTop, Width, Height - lTop), BackColor)
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim oFont As Font = HeaderFont()
            Dim lTop As Integer = oFont.Height \ 2
            Using oPen As New Pen(ColorOr(ContentLook.BorderColor, SystemColors.ControlDark))
                g.DrawRectangle(oPen, 0, lTop, Width - 1, Height - lTop - 1)
            End Using
            If Text <> "" Then
                Dim oSize As Size = TextRenderer.MeasureText(g, Text, oFont)
                Dim rText As New Rectangle(6, 0, Math.Min(oSize.Width, Width - 12), oSize.Height)
                Using oBrush As New SolidBrush(If(Parent Is Nothing, BackColor, Parent.BackColor))
                    g.FillRectangle(oBrush, rText)
                End Using
                TextRenderer.DrawText(g, Text, oFont, rText, ColorOr(oHeader.ForeColor, ForeColor),
                                      TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            End If
            If oFont IsNot Font Then oFont.Dispose()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Panel whose children sit in ClientArea; Appearance gives its colour and background picture.</summary>
    Public Class UltraPanel
        Inherits Panel

        Private WithEvents oAppearance As New Appearance
        Private oClientArea As New Panel

        Public Sub New()
            oClientArea.Dock = DockStyle.Fill
            oClientArea.BackgroundImageLayout = ImageLayout.Stretch
            Controls.Add(oClientArea)
        End Sub

        Public ReadOnly Property ClientArea As Panel
            Get
                Return oClientArea
            End Get
        End Property
        Public Property Appearance As Appearance
            Get
                Return oAppearance
            End Get
            Set(ByVal value As Appearance)
                oAppearance = If(value, New Appearance)
                ApplyAppearance()
            End Set
        End Property

        Private Sub oAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles oAppearance.Changed
            ApplyAppearance()
        End Sub
        ''' <summary>
        ''' Only the back colour and background image reach the client area, so gradients, borders
        ''' and the other Appearance settings that Infragistics UltraPanel paints have no effect in
        ''' this stub.
        ''' </summary>
        Private Sub ApplyAppearance()
            oClientArea.BackColor = oAppearance.BackColor
            oClientArea.BackgroundImage = oAppearance.ImageBackground
        End Sub
    End Class

    ''' <summary>The input validator component; the program sets no rules on it, so it checks nothing.</summary>
    Public Class UltraValidator
        Inherits InitializableComponent

        Public Sub New(ByVal oContainer As IContainer)
            MyBase.New(oContainer)
        End Sub
    End Class

End Namespace
