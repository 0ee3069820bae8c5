' Stand-in for Infragistics.Win.UltraWinTabControl (the Infragistics WinForms tab control) and the
' enums of Infragistics.Win.UltraWinTabs it uses. Written from how the program's files use it: a
' panel switcher that paints a row of tabs and shows the page of the selected tab below them.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabCloseButtonVisibility
        Never = 2
    End Enum

    Public Enum TabOrientation
        TopLeft = 1
    End Enum

    Public Enum TabLayoutStyle
        SingleRowFixed = 2
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        WindowsVista = 3
    End Enum

    Public Enum ViewStyle
        Office2007 = 3
    End Enum

    ''' <summary>The page (container of controls) that a tab shows.</summary>
    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    ''' <summary>Controls shown on every tab; the program puts none on it.</summary>
    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Public Property Text As String = ""
        Public Property TabPage As UltraTabPageControl
        Public Property FixedWidth As Integer
        Public Property Appearance As New Appearance
        Public Property SelectedAppearance As New Appearance
        ''' <summary>
        ''' ActiveAppearance, ClientAreaAppearance, AllowClosing, AllowMoving and
        ''' CloseButtonVisibility are never read, so tabs here can't be dragged or closed and keep
        ''' one look, unlike Infragistics.
        ''' </summary>
        Public Property ActiveAppearance As New Appearance
        Public Property ClientAreaAppearance As New Appearance
        Public Property AllowClosing As DefaultableBoolean
        Public Property AllowMoving As DefaultableBoolean
        Public Property CloseButtonVisibility As UltraWinTabs.TabCloseButtonVisibility
    End Class

    Public Class UltraTabsCollection
        Inherits Collection(Of UltraTab)

        Private oOwner As UltraTabControl

        Friend Sub New(ByVal oTabControl As UltraTabControl)
            oOwner = oTabControl
        End Sub
        Public Sub AddRange(ByVal aTabs() As UltraTab)
            For Each oTab As UltraTab In aTabs
                Add(oTab)
            Next
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraTab)
            MyBase.InsertItem(index, item)
            If oOwner.SelectedTab Is Nothing Then oOwner.SelectedTab = item Else oOwner.PerformLayout()
        End Sub
    End Class

    ''' <summary>Row of tabs on top; the selected tab's page fills the area below, the other pages are hidden.</summary>
    Public Class UltraTabControl
        Inherits InitializableControl

        Private Const lStripHeight As Integer = 29
        Private oTabs As UltraTabsCollection
        Private oSelected As UltraTab

        Public Sub New()
            oTabs = New UltraTabsCollection(Me)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return oTabs
            End Get
        End Property
        ''' <summary>
        ''' SelectedTab is Friend here and setting it raises no SelectedTabChanged event, whereas
        ''' Infragistics UltraTabControl exposes it publicly and raises that event.
        ''' </summary>
        Friend Property SelectedTab As UltraTab
            Get
                Return oSelected
            End Get
            Set(ByVal value As UltraTab)
                If value Is oSelected Then Exit Property
                oSelected = value
                PerformLayout()
                Invalidate()
            End Set
        End Property
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property Appearance As New Appearance
        Public Property ClientAreaAppearance As New Appearance
        Public Property SelectedTabAppearance As New Appearance
        ''' <summary>
        ''' The settings from here to UseOsThemes are only stored: this stub always paints one top
        ''' row of tabs with no close buttons, hot tracking or OS themes, whatever Infragistics
        ''' would draw for them.
        ''' </summary>
        Public Property AllowTabClosing As Boolean
        Public Property MinTabWidth As Integer
        Public Property TabPadding As Size
        Public Property Style As UltraTabControlStyle
        Public Property ViewStyle As ViewStyle
        Public Property TabLayoutStyle As UltraWinTabs.TabLayoutStyle
        Public Property TabOrientation As UltraWinTabs.TabOrientation
        Public Property UseAppStyling As Boolean = True
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean

        Private Function TabBounds(ByVal lIndex As Integer) As Rectangle
            Dim x As Integer = 2
            For i As Integer = 0 To oTabs.Count - 1
                Dim w As Integer = oTabs(i).FixedWidth
                If w <= 0 Then w = Math.Max(MinTabWidth, TextRenderer.MeasureText(oTabs(i).Text, Font).Width + 16)
                If i = lIndex Then Return New Rectangle(x, 3, w, lStripHeight - 3)
                x += w + 1
            Next
            Return Rectangle.Empty
        End Function

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            ' The shared controls page is always hidden here, so nothing placed on it ever shows,
            ' unlike Infragistics, which shows those controls on every tab.
            If SharedControlsPage IsNot Nothing Then SharedControlsPage.Visible = False
            For Each oTab As UltraTab In oTabs
                If oTab.TabPage Is Nothing Then Continue For
                oTab.TabPage.Bounds = New Rectangle(1, lStripHeight, Math.Max(0, Width - 2), Math.Max(0, Height - lStripHeight - 1))
                oTab.TabPage.Visible = (oTab Is oSelected)
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Using oPen As New Pen(SystemColors.ControlDark)
                g.DrawRectangle(oPen, 0, lStripHeight - 1, Width - 1, Height - lStripHeight)
                For i As Integer = 0 To oTabs.Count - 1
                    Dim oTab As UltraTab = oTabs(i)
                    Dim r As Rectangle = TabBounds(i)
                    Dim oLook As New Appearance
                    Appearance.MergeInto(oLook)
                    oTab.Appearance.MergeInto(oLook)
                    If oTab Is oSelected Then
                        SelectedTabAppearance.MergeInto(oLook)
                        oTab.SelectedAppearance.MergeInto(oLook)
                        r = New Rectangle(r.X, r.Y - 2, r.Width, r.Height + 3)
                    End If
                    oLook.PaintBack(g, r, If(oTab Is oSelected, SystemColors.Window, SystemColors.Control))
                    g.DrawRectangle(oPen, r.X, r.Y, r.Width, r.Height - If(oTab Is oSelected, 1, 0))
                    oLook.DrawText(g, oTab.Text, Font, r, ColorOr(oLook.ForeColor, ForeColor), oLook.GetTextFlags(HAlign.Center))
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For i As Integer = 0 To oTabs.Count - 1
                If TabBounds(i).Contains(e.Location) Then SelectedTab = oTabs(i)
            Next
        End Sub

        Public Overrides Sub EndInit()
            PerformLayout()
        End Sub
    End Class

End Namespace
