' Stand-in for Infragistics.Win (Infragistics WinForms base library: Appearance, value lists, enums).
' Written from how the program's files use these types, on top of System.Drawing / WinForms; also
' holds what the other stand-in files share (designer-initialisation bases, appearance helpers).
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None = 1
        Dotted = 2
        Solid = 4
        Raised = 6
        InsetSoft = 7
        Rounded1 = 11
        Rounded1Etched = 12
        Rounded4 = 15
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        Vertical = 2
        Horizontal = 3
    End Enum

    Public Enum GradientAlignment
        Element = 1
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum VAlign
        [Default] = 0
        Middle = 2
        Bottom = 3
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter = 4
    End Enum

    Public Enum HeaderStyle
        Standard = 1
        WindowsXPCommand = 2
        WindowsVista = 3
    End Enum

    Public Enum DropDownStyle
        DropDown = 1
        DropDownList = 2
    End Enum

    Public Enum ButtonDisplayStyle
        Always = 0
        OnMouseEnter = 1
        Never = 3
    End Enum

    Public Enum AutoCompleteMode
        Append = 2
    End Enum

    Public Enum ValueListSortStyle
        None = 0
        Ascending = 1
    End Enum

    Public Enum TextFlowDirection
        Horizontal = 0
    End Enum

    ''' <summary>Header text orientation (designer setting only).</summary>
    Public Class TextOrientationInfo
        ''' <summary>
        ''' Both arguments are dropped, so no orientation is stored or applied. Infragistics keeps
        ''' the degrees and flow direction given here.
        ''' </summary>
        Public Sub New(ByVal lDegrees As Integer, ByVal eFlow As TextFlowDirection)
        End Sub
    End Class

    ''' <summary>Font settings of an Appearance; unset values keep the control's font.</summary>
    Public Class FontData
        Private eBold As DefaultableBoolean, eItalic As DefaultableBoolean
        Private sName As String = "", rSize As Single
        Friend Event Changed As EventHandler

        Public Property Bold As DefaultableBoolean
            Get
                Return eBold
            End Get
            Set(ByVal value As DefaultableBoolean)
                eBold = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Name As String
            Get
                Return sName
            End Get
            Set(ByVal value As String)
                sName = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property SizeInPoints As Single
            Get
                Return rSize
            End Get
            Set(ByVal value As Single)
                rSize = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BoldAsString As String
            Get
                Return eBold.ToString
            End Get
            Set(ByVal value As String)
                Bold = CType([Enum].Parse(GetType(DefaultableBoolean), value, True), DefaultableBoolean)
            End Set
        End Property
        Public Property ItalicAsString As String
            Get
                Return eItalic.ToString
            End Get
            Set(ByVal value As String)
                eItalic = CType([Enum].Parse(GetType(DefaultableBoolean), value, True), DefaultableBoolean) : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Friend ReadOnly Property IsSet As Boolean
            Get
                Return eBold <> DefaultableBoolean.Default OrElse eItalic <> DefaultableBoolean.Default _
                    OrElse sName <> "" OrElse rSize > 0
            End Get
        End Property
        Friend Sub MergeInto(ByVal oTarget As FontData)
            If eBold <> DefaultableBoolean.Default Then oTarget.eBold = eBold
            If eItalic <> DefaultableBoolean.Default Then oTarget.eItalic = eItalic
            If sName <> "" Then oTarget.sName = sName
            If rSize > 0 Then oTarget.rSize = rSize
        End Sub

        ''' <summary>The base font with the settings made here applied.</summary>
        Friend Function GetFont(ByVal oBase As Font) As Font
            If Not IsSet Then Return oBase
            Dim oStyle As FontStyle = oBase.Style
            If eBold = DefaultableBoolean.True Then oStyle = oStyle Or FontStyle.Bold
            If eBold = DefaultableBoolean.False Then oStyle = oStyle And Not FontStyle.Bold
            If eItalic = DefaultableBoolean.True Then oStyle = oStyle Or FontStyle.Italic
            If eItalic = DefaultableBoolean.False Then oStyle = oStyle And Not FontStyle.Italic
            Return New Font(If(sName <> "", sName, oBase.FontFamily.Name), If(rSize > 0, rSize, oBase.SizeInPoints), oStyle)
        End Function
    End Class

    ''' <summary>Colours, font, alignment and images of an element; Color.Empty / Default mean "not set".</summary>
    Public Class Appearance
        Private cBack As Color = Color.Empty, cBack2 As Color = Color.Empty
        Private cFore As Color = Color.Empty, cBorder As Color = Color.Empty
        Private eHAlign As HAlign, eVAlign As VAlign
        Private WithEvents oFont As New FontData

        ''' <summary>Raised when a setting that changes the look is made, so the owner repaints.</summary>
        Friend Event Changed As EventHandler

        Public Property BackColor As Color
            Get
                Return cBack
            End Get
            Set(ByVal value As Color)
                cBack = value : OnChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return cBack2
            End Get
            Set(ByVal value As Color)
                cBack2 = value : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return cFore
            End Get
            Set(ByVal value As Color)
                cFore = value : OnChanged()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return cBorder
            End Get
            Set(ByVal value As Color)
                cBorder = value : OnChanged()
            End Set
        End Property
        Public Property TextHAlign As HAlign
            Get
                Return eHAlign
            End Get
            Set(ByVal value As HAlign)
                eHAlign = value : OnChanged()
            End Set
        End Property
        Public Property TextHAlignAsString As String
            Get
                Return eHAlign.ToString
            End Get
            Set(ByVal value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign)
            End Set
        End Property
        Public Property TextVAlignAsString As String
            Get
                Return eVAlign.ToString
            End Get
            Set(ByVal value As String)
                eVAlign = CType([Enum].Parse(GetType(VAlign), value, True), VAlign) : OnChanged()
            End Set
        End Property
        Public ReadOnly Property FontData As FontData
            Get
                Return oFont
            End Get
        End Property
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming
        Public Property Image As Object
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property ImageBackground As Image
        Public Property AlphaLevel As Short

        Private Sub oFont_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles oFont.Changed
            OnChanged()
        End Sub
        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Copies the settings made here onto oTarget (later layers win over earlier ones).</summary>
        Friend Sub MergeInto(ByVal oTarget As Appearance)
            If Not cBack.IsEmpty Then oTarget.cBack = cBack
            If Not cBack2.IsEmpty Then oTarget.cBack2 = cBack2
            If Not cFore.IsEmpty Then oTarget.cFore = cFore
            If Not cBorder.IsEmpty Then oTarget.cBorder = cBorder
            If eHAlign <> HAlign.Default Then oTarget.eHAlign = eHAlign
            If eVAlign <> VAlign.Default Then oTarget.eVAlign = eVAlign
            If BackGradientStyle <> GradientStyle.Default Then oTarget.BackGradientStyle = BackGradientStyle
            If Image IsNot Nothing Then oTarget.Image = Image
            oFont.MergeInto(oTarget.oFont)
        End Sub

        ''' <summary>Fills rBounds with BackColor (and the BackColor2 gradient when set).</summary>
        Friend Sub PaintBack(ByVal g As Graphics, ByVal rBounds As Rectangle, ByVal cDefault As Color)
            If rBounds.Width <= 0 OrElse rBounds.Height <= 0 Then Exit Sub
            Dim c1 As Color = If(cBack.IsEmpty, cDefault, cBack)
            If Not cBack2.IsEmpty AndAlso (BackGradientStyle = GradientStyle.Vertical OrElse BackGradientStyle = GradientStyle.Horizontal) Then
                Using oBrush As New Drawing2D.LinearGradientBrush(rBounds, c1, cBack2,
                        If(BackGradientStyle = GradientStyle.Vertical, Drawing2D.LinearGradientMode.Vertical, Drawing2D.LinearGradientMode.Horizontal))
                    g.FillRectangle(oBrush, rBounds)
                End Using
            Else
                Using oBrush As New SolidBrush(c1)
                    g.FillRectangle(oBrush, rBounds)
                End Using
            End If
        End Sub

        ''' <summary>TextFormatFlags for the alignment set here (left / middle when not set).</summary>
        Friend Function GetTextFlags(ByVal eDefault As HAlign) As TextFormatFlags
            Dim f As TextFormatFlags = TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine
            Select Case If(eHAlign = HAlign.Default, eDefault, eHAlign)
                Case HAlign.Center : f = f Or TextFormatFlags.HorizontalCenter
                Case HAlign.Right : f = f Or TextFormatFlags.Right
            End Select
            Select Case eVAlign
                Case VAlign.Bottom : f = f Or TextFormatFlags.Bottom
                Case Else : f = f Or TextFormatFlags.VerticalCenter
            End Select
            Return f
        End Function

        ''' <summary>Draws sText in rBounds in oBase with the font settings made here.</summary>
        Friend Sub DrawText(ByVal g As Graphics, ByVal sText As String, ByVal oBase As Font, ByVal rBounds As Rectangle, ByVal cFore As Color, ByVal eFlags As TextFormatFlags)
            Dim oUsed As Font = oFont.GetFont(oBase)
            TextRenderer.DrawText(g, sText, oUsed, rBounds, cFore, eFlags)
            If oUsed IsNot oBase Then oUsed.Dispose()
        End Sub
    End Class

    ''' <summary>What the stand-in controls share in applying an Appearance.</summary>
    Friend Module Look
        ''' <summary>The colour c, or cDefault when c is not set.</summary>
        Friend Function ColorOr(ByVal c As Color, ByVal cDefault As Color) As Color
            Return If(c.IsEmpty, cDefault, c)
        End Function
    End Module

    ''' <summary>Something that offers values to pick from (combo lists, grid cell drop-downs).</summary>
    Public Interface IValueList
        ''' <summary>The items (value and shown text) to offer.</summary>
        Function GetValueListItems() As IList(Of ValueListItem)
    End Interface

    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String
        Public Property CheckState As CheckState
        ''' <summary>The bound row (a DataRowView) when the list is filled from a DataSource.</summary>
        Public Property ListObject As Object
        Public ReadOnly Property Appearance As New Appearance

        Public Sub New()
        End Sub
        Public Sub New(ByVal oDataValue As Object, Optional ByVal sDisplayText As String = Nothing)
            DataValue = oDataValue
            DisplayText = sDisplayText
        End Sub
        Public Overrides Function ToString() As String
            If DisplayText IsNot Nothing Then Return DisplayText
            Return If(DataValue Is Nothing, "", DataValue.ToString)
        End Function
    End Class

    ''' <summary>List of ValueListItem; Changed tells the owning control to rebuild its list.</summary>
    Public Class ValueListItemsCollection
        Inherits Collection(Of ValueListItem)

        Friend Event Changed As EventHandler

        Public Overloads Function Add(ByVal oDataValue As Object, Optional ByVal sDisplayText As String = Nothing) As ValueListItem
            Dim oItem As New ValueListItem(oDataValue, sDisplayText)
            Add(oItem)
            Return oItem
        End Function
        Public Sub AddRange(ByVal aItems() As ValueListItem)
            For Each oItem As ValueListItem In aItems
                Items.Add(oItem)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ValueListItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ValueList
        Implements IValueList

        Public ReadOnly Property ValueListItems As New ValueListItemsCollection
        ''' <summary>
        ''' GetValueListItems returns the items in the order they were added, whatever SortStyle
        ''' holds. An Infragistics ValueList sorts its items by this setting.
        ''' </summary>
        Friend Property SortStyle As ValueListSortStyle

        Public Function GetValueListItems() As IList(Of ValueListItem) Implements IValueList.GetValueListItems
            Return ValueListItems
        End Function
    End Class

    ''' <summary>A control the designer initialises through ISupportInitialize; nothing to do unless EndInit is overridden.</summary>
    Public MustInherit Class InitializableControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A designer component that joins the form's container and is initialised through ISupportInitialize.</summary>
    Public MustInherit Class InitializableComponent
        Inherits Component
        Implements ISupportInitialize

        Protected Sub New(ByVal oContainer As IContainer)
            oContainer.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
