' Stand-in for Infragistics.Win.UltraWinEditors (Infragistics WinForms editors: text, combo, date,
' numeric, check and option editors). Written from how the program's files use them, on top of the
' standard WinForms TextBox, ComboBox, CheckBox and RadioButton.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinMaskedEdit

    Public Enum MaskMode
        Raw = 0
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinEditors

    ''' <summary>Text box whose Appearance colours and aligns it; ValueChanged follows the text.</summary>
    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Private WithEvents oAppearance As New Appearance
        Private cBack As Color = Color.Empty
        Private bInit As Boolean

        Public Event ValueChanged As EventHandler

        Public Property Appearance As Appearance
            Get
                Return oAppearance
            End Get
            Set(ByVal value As Appearance)
                oAppearance = If(value, New Appearance)
                ApplyAppearance()
            End Set
        End Property
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(ByVal value As Color)
                cBack = value
                ApplyAppearance()
            End Set
        End Property
        ''' <summary>
        ''' BorderStyle is only stored in this stub and never drawn, while the library's editor
        ''' draws the chosen border style.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property Nullable As Boolean = True
        Public Overridable Property Value As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString)
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not bInit Then RaiseEvent ValueChanged(Me, e)
        End Sub
        Private Sub oAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles oAppearance.Changed
            ApplyAppearance()
        End Sub
        Private Sub ApplyAppearance()
            ' The base constructor sets BackColor before the fields exist.
            If oAppearance Is Nothing Then MyBase.BackColor = cBack : Exit Sub
            MyBase.BackColor = ColorOr(oAppearance.BackColor, ColorOr(cBack, SystemColors.Window))
            MyBase.ForeColor = ColorOr(oAppearance.ForeColor, SystemColors.WindowText)
            Select Case oAppearance.TextHAlign
                Case HAlign.Center : TextAlign = HorizontalAlignment.Center
                Case HAlign.Right : TextAlign = HorizontalAlignment.Right
                Case Else : TextAlign = HorizontalAlignment.Left
            End Select
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            bInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            bInit = False
        End Sub
    End Class

    ''' <summary>
    ''' Combo box over a list of ValueListItems: filled by the designer / Items.Add, or from a bound
    ''' DataTable (one item per row, DataValue from ValueMember, DisplayText from DisplayMember,
    ''' ListObject the DataRowView). The list follows later changes of the bound table.
    ''' </summary>
    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize

        Private WithEvents oValueList As New ValueList
        Private WithEvents oItemsList As ValueListItemsCollection = oValueList.ValueListItems
        Private WithEvents oAppearance As New Appearance
        Private oDataSource As Object
        Private oBoundList As IBindingList
        Private sDisplayMember As String = "", sValueMember As String = ""
        Private eDropDownStyle As DropDownStyle = DropDownStyle.DropDown
        Private eAutoComplete As AutoCompleteMode
        Private cBack As Color = Color.Empty
        Private bFilling As Boolean, bInit As Boolean

        Public Event SelectionChanged As EventHandler

        Public Sub New()
            MyBase.DropDownStyle = ComboBoxStyle.DropDown
        End Sub

        Public ReadOnly Property ValueList As ValueList
            Get
                Return oValueList
            End Get
        End Property
        Public Shadows ReadOnly Property Items As ValueListItemsCollection
            Get
                Return oValueList.ValueListItems
            End Get
        End Property
        ''' <summary>
        ''' ItemAppearance is only stored here and never applied to the drop-down items, unlike the
        ''' library, where it styles the items in the list.
        ''' </summary>
        Public Property ItemAppearance As Appearance
        Public Property Appearance As Appearance
            Get
                Return oAppearance
            End Get
            Set(ByVal value As Appearance)
                oAppearance = If(value, New Appearance)
                ApplyAppearance()
            End Set
        End Property
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(ByVal value As Color)
                cBack = value
                ApplyAppearance()
            End Set
        End Property
        Public Property SortStyle As ValueListSortStyle
            Get
                Return oValueList.SortStyle
            End Get
            Set(ByVal value As ValueListSortStyle)
                oValueList.SortStyle = value
                RefreshList()
            End Set
        End Property
        Public Shadows Property DropDownStyle As DropDownStyle
            Get
                Return eDropDownStyle
            End Get
            Set(ByVal value As DropDownStyle)
                eDropDownStyle = value
                MyBase.DropDownStyle = If(value = DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
        Public Shadows Property AutoCompleteMode As AutoCompleteMode
            Get
                Return eAutoComplete
            End Get
            Set(ByVal value As AutoCompleteMode)
                eAutoComplete = value
                Try
                    ' Modes other than Append leave the base combo box's auto-complete unchanged
                    ' in this stub, while the library also honours its suggest modes.
                    If value = AutoCompleteMode.Append Then
                        MyBase.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Append
                        MyBase.AutoCompleteSource = AutoCompleteSource.ListItems
                    End If
                Catch ex As Exception
                End Try
            End Set
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return oDataSource
            End Get
            Set(ByVal value As Object)
                If oBoundList IsNot Nothing Then RemoveHandler oBoundList.ListChanged, AddressOf BoundList_ListChanged
                oDataSource = value
                oBoundList = TryCast(GetList(), IBindingList)
                If oBoundList IsNot Nothing Then AddHandler oBoundList.ListChanged, AddressOf BoundList_ListChanged
                FillFromDataSource()
            End Set
        End Property
        Public Shadows Property DisplayMember As String
            Get
                Return sDisplayMember
            End Get
            Set(ByVal value As String)
                sDisplayMember = If(value, "")
                If oDataSource IsNot Nothing Then FillFromDataSource()
            End Set
        End Property
        Public Shadows Property ValueMember As String
            Get
                Return sValueMember
            End Get
            Set(ByVal value As String)
                sValueMember = If(value, "")
                If oDataSource IsNot Nothing Then FillFromDataSource()
            End Set
        End Property

        Public Shadows ReadOnly Property SelectedItem As ValueListItem
            Get
                Dim i As Integer = SelectedIndex
                If i < 0 OrElse i >= Items.Count Then Return Nothing
                Return Items(i)
            End Get
        End Property
        ''' <summary>The DataValue of the picked item; typed text that matches no item when there is none.</summary>
        Public Property Value As Object
            Get
                Dim oItem As ValueListItem = SelectedItem
                If oItem IsNot Nothing Then Return oItem.DataValue
                If Text = "" Then Return Nothing
                Return Text
            End Get
            Set(ByVal value As Object)
                For i As Integer = 0 To Items.Count - 1
                    If SameValue(Items(i).DataValue, value) Then
                        SelectedIndex = i
                        Exit Property
                    End If
                Next
                SelectedIndex = -1
                If eDropDownStyle <> DropDownStyle.DropDownList AndAlso value IsNot Nothing Then Text = value.ToString
            End Set
        End Property

        Private Shared Function SameValue(ByVal o1 As Object, ByVal o2 As Object) As Boolean
            If o1 Is Nothing OrElse o2 Is Nothing Then Return o1 Is o2
            Return Object.Equals(o1, o2) OrElse o1.ToString = o2.ToString
        End Function

        Private Function GetList() As IList
            If TypeOf oDataSource Is IListSource Then Return CType(oDataSource, IListSource).GetList()
            Return TryCast(oDataSource, IList)
        End Function
        Private Sub BoundList_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            FillFromDataSource()
        End Sub

        ''' <summary>One item per row of the bound list; the first column stands in for an unset member.</summary>
        Private Sub FillFromDataSource()
            Dim oList As IList = GetList()
            Dim aNew As New List(Of ValueListItem)
            If oList IsNot Nothing Then
                For Each oRow As Object In oList
                    Dim oItem As New ValueListItem(GetField(oRow, sValueMember), Convert.ToString(GetField(oRow, sDisplayMember)))
                    If IsDBNull(oItem.DataValue) Then oItem.DataValue = Nothing
                    oItem.ListObject = oRow
                    aNew.Add(oItem)
                Next
            End If
            Dim oOld As ValueListItem = SelectedItem
            bFilling = True
            Items.Clear()
            For Each oItem As ValueListItem In aNew
                Items.Add(oItem)
                ' The picked row stays picked when the list is refilled.
                If oOld IsNot Nothing AndAlso SameRow(oOld.ListObject, oItem.ListObject) Then oOld = oItem
            Next
            bFilling = False
            RefreshList(oOld)
        End Sub
        Private Shared Function SameRow(ByVal o1 As Object, ByVal o2 As Object) As Boolean
            If TypeOf o1 Is DataRowView AndAlso TypeOf o2 Is DataRowView Then Return CType(o1, DataRowView).Row Is CType(o2, DataRowView).Row
            Return o1 IsNot Nothing AndAlso o1 Is o2
        End Function
        Private Shared Function GetField(ByVal oRow As Object, ByVal sMember As String) As Object
            Dim aProps As PropertyDescriptorCollection = TypeDescriptor.GetProperties(oRow)
            Dim oProp As PropertyDescriptor = Nothing
            If sMember <> "" Then oProp = aProps.Find(sMember, True)
            If oProp Is Nothing AndAlso sMember = "" AndAlso aProps.Count > 0 Then oProp = aProps(0)
            If oProp Is Nothing Then Return oRow.ToString
            Return oProp.GetValue(oRow)
        End Function

        Private Sub oItemsList_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles oItemsList.Changed
            If Not bFilling Then RefreshList()
        End Sub

        ''' <summary>Sorts the items as SortStyle asks and shows them; the picked item stays picked.</summary>
        Private Sub RefreshList(Optional ByVal oKeep As ValueListItem = Nothing)
            Dim lOld As Integer = SelectedIndex
            If oKeep Is Nothing Then oKeep = SelectedItem
            If oKeep Is Nothing AndAlso lOld >= 0 AndAlso lOld < MyBase.Items.Count Then oKeep = TryCast(MyBase.Items(lOld), ValueListItem)
            bFilling = True
            If oValueList.SortStyle <> ValueListSortStyle.None Then
                Dim aSorted As New List(Of ValueListItem)(Items)
                ' Every SortStyle other than None sorts ascending by display text here, ignoring
                ' case. In the library, the descending styles sort the other way and the by-value
                ' styles sort on DataValue.
                aSorted.Sort(Function(a, b) String.Compare(a.ToString, b.ToString, StringComparison.CurrentCultureIgnoreCase))
                Items.Clear()
                For Each oItem As ValueListItem In aSorted
                    Items.Add(oItem)
                Next
            End If
            BeginUpdate()
            MyBase.Items.Clear()
            For Each oItem As ValueListItem In Items
                MyBase.Items.Add(oItem)
            Next
            EndUpdate()
            MyBase.SelectedIndex = If(oKeep Is Nothing, -1, Items.IndexOf(oKeep))
            bFilling = False
            If SelectedItem IsNot oKeep OrElse (oKeep Is Nothing AndAlso lOld >= 0) Then OnSelectedIndexChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If bFilling OrElse bInit Then Exit Sub
            RaiseEvent SelectionChanged(Me, e)
        End Sub

        Private Sub oAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles oAppearance.Changed
            ApplyAppearance()
        End Sub
        Private Sub ApplyAppearance()
            ' The base constructor sets BackColor before the fields exist.
            If oAppearance Is Nothing Then MyBase.BackColor = cBack : Exit Sub
            MyBase.BackColor = ColorOr(oAppearance.BackColor, ColorOr(cBack, SystemColors.Window))
            MyBase.ForeColor = ColorOr(oAppearance.ForeColor, SystemColors.WindowText)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            bInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            bInit = False
        End Sub
    End Class

    ''' <summary>
    ''' Date or time editor: a text box that shows Value in the MaskInput form ({date}, {longtime}) and
    ''' takes typed text as the new Value when editing ends; the drop-down button opens a calendar.
    ''' </summary>
    Public Class UltraDateTimeEditor
        Inherits UltraTextEditor

        Private oValue As Object
        Private sMaskInput As String = "{date}"
        Private eButton As ButtonDisplayStyle = ButtonDisplayStyle.OnMouseEnter
        Private WithEvents btnDrop As New Button
        Private WithEvents oCalendar As New MonthCalendar
        Private oDropDown As ToolStripDropDown
        Private bShowing As Boolean

        Public Event AfterExitEditMode As EventHandler

        Public Sub New()
            btnDrop.Width = 15
            btnDrop.Dock = DockStyle.Right
            btnDrop.Cursor = Cursors.Default
            btnDrop.TabStop = False
            Controls.Add(btnDrop)
            oCalendar.MaxSelectionCount = 1
        End Sub

        ''' <summary>
        ''' NullText is only stored in this stub: an empty value shows an empty box. The library's
        ''' editor shows this text while the value is null.
        ''' </summary>
        Public Property NullText As String = ""
        Public Property MaskInput As String
            Get
                Return sMaskInput
            End Get
            Set(ByVal value As String)
                sMaskInput = If(value, "")
                ShowValue()
            End Set
        End Property
        Public Property DropDownButtonDisplayStyle As ButtonDisplayStyle
            Get
                Return eButton
            End Get
            Set(ByVal value As ButtonDisplayStyle)
                eButton = value
                ' Only Never hides the button here, so OnMouseEnter acts like always showing it.
                ' In the library, OnMouseEnter shows the button only while the mouse is over the
                ' editor.
                btnDrop.Visible = (value <> ButtonDisplayStyle.Never)
            End Set
        End Property

        ''' <summary>The date (a Date) or Nothing when empty; strings are read as dates.</summary>
        Public Overrides Property Value As Object
            Get
                Return oValue
            End Get
            Set(ByVal value As Object)
                SetValue(ToDate(value))
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return If(oValue Is Nothing, Date.MinValue, CDate(oValue))
            End Get
            Set(ByVal value As Date)
                SetValue(value)
            End Set
        End Property
        ''' <summary>Text that reads as a date sets Value (and is shown in the mask's form).</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                Dim oDate As Object = ToDate(value)
                If oDate Is Nothing AndAlso value <> "" Then
                    MyBase.Text = value
                Else
                    SetValue(oDate)
                End If
            End Set
        End Property

        ''' <summary>The program's masks: {longtime} for a time, {date} for a date.</summary>
        Private Function IsTimeMask() As Boolean
            Return sMaskInput.ToLower = "{longtime}"
        End Function
        Private Function DisplayFormat() As String
            Return If(IsTimeMask(), "T", "d")
        End Function
        Private Shared Function ToDate(ByVal value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            If TypeOf value Is Date Then Return value
            Dim sText As String = value.ToString.Trim
            Dim dtDate As Date
            If sText = "" Then Return Nothing
            If Date.TryParse(sText, dtDate) Then Return dtDate
            If Date.TryParse(sText, CultureInfo.GetCultureInfo("de-DE"), DateTimeStyles.None, dtDate) Then Return dtDate
            Return Nothing
        End Function
        Private Sub SetValue(ByVal oNew As Object)
            oValue = oNew
            ShowValue()
        End Sub
        Private Sub ShowValue()
            MyBase.Text = If(oValue Is Nothing, "", CDate(oValue).ToString(DisplayFormat))
        End Sub
        ''' <summary>Takes the typed text as the new Value (an unreadable text is dropped).</summary>
        Private Sub CommitText()
            Dim oDate As Object = ToDate(MyBase.Text)
            If oDate IsNot Nothing AndAlso IsTimeMask() AndAlso oValue IsNot Nothing Then
                ' A typed time keeps the date part of the value.
                oDate = CDate(oValue).Date.Add(CDate(oDate).TimeOfDay)
            End If
            SetValue(oDate)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Return Then CommitText()
            MyBase.OnKeyDown(e)
        End Sub
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If Not bShowing Then CommitText()
            MyBase.OnLeave(e)
            If Not bShowing Then RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnReadOnlyChanged(ByVal e As EventArgs)
            MyBase.OnReadOnlyChanged(e)
            btnDrop.Enabled = Not [ReadOnly]
        End Sub

        Private Sub btnDrop_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles btnDrop.Paint
            ControlPaint.DrawComboButton(e.Graphics, btnDrop.ClientRectangle, If(btnDrop.Enabled, ButtonState.Normal, ButtonState.Inactive))
        End Sub
        Private Sub btnDrop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDrop.Click
            If [ReadOnly] OrElse IsTimeMask() Then Exit Sub
            If oDropDown Is Nothing Then
                oDropDown = New ToolStripDropDown
                oDropDown.Padding = Padding.Empty
                oDropDown.Items.Add(New ToolStripControlHost(oCalendar))
            End If
            If oValue IsNot Nothing Then oCalendar.SetDate(CDate(oValue))
            oDropDown.Show(Me, New Point(0, Height))
        End Sub
        Private Sub oCalendar_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles oCalendar.DateSelected
            bShowing = True
            oDropDown.Close()
            bShowing = False
            If oValue IsNot Nothing Then
                SetValue(e.Start.Date.Add(CDate(oValue).TimeOfDay))
            Else
                SetValue(e.Start.Date)
            End If
            RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Text box for a whole number between MinValue and MaxValue (clamped when editing ends).</summary>
    Public Class UltraNumericEditor
        Inherits UltraTextEditor

        ''' <summary>
        ''' The mask settings MaskInput, MaskDisplayMode and PromptChar are only stored in this stub
        ''' and do not shape the text. The library applies the mask to input and display.
        ''' </summary>
        Public Property MaskInput As String
        Public Property MaskDisplayMode As UltraWinMaskedEdit.MaskMode
        Public Property PromptChar As Char
        Public Property MinValue As Object = Integer.MinValue
        Public Property MaxValue As Object = Integer.MaxValue

        Public Overrides Property Value As Object
            Get
                Dim rValue As Double
                Double.TryParse(Text, rValue)
                rValue = Math.Min(Math.Max(rValue, Convert.ToDouble(MinValue)), Convert.ToDouble(MaxValue))
                Return CInt(rValue)
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value))
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) AndAlso e.KeyChar <> "-"c Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Text = Value.ToString
            MyBase.OnLeave(e)
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
        Implements ISupportInitialize

        Private WithEvents oAppearance As New Appearance

        Public Shadows Property Appearance As Appearance
            Get
                Return oAppearance
            End Get
            Set(ByVal value As Appearance)
                oAppearance = If(value, New Appearance)
                ' The fore colour is copied only when a new Appearance is assigned. Later changes
                ' to that Appearance object are not handled in this stub, whereas the library
                ' redraws when the appearance changes.
                If Not oAppearance.ForeColor.IsEmpty Then ForeColor = oAppearance.ForeColor
            End Set
        End Property
        Public Property BackColorInternal As Color

        Public Sub New()
            BackColor = Color.Transparent
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A set of option buttons, one per ValueListItem, laid out top to bottom and then in further
    ''' columns; CheckedIndex / CheckedItem give the checked item, ValueChanged tells a change.
    ''' </summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Private WithEvents oItems As New ValueListItemsCollection
        Private WithEvents oItemAppearance As New Appearance
        Private WithEvents oAppearance As New Appearance
        Private aButtons As New List(Of RadioButton)
        Private lChecked As Integer = -1
        Private bInit As Boolean, bSync As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return oItems
            End Get
        End Property
        Public Property ItemAppearance As Appearance
            Get
                Return oItemAppearance
            End Get
            Set(ByVal value As Appearance)
                oItemAppearance = If(value, New Appearance)
                BuildButtons()
            End Set
        End Property
        Public Property Appearance As Appearance
            Get
                Return oAppearance
            End Get
            Set(ByVal value As Appearance)
                oAppearance = If(value, New Appearance)
                BuildButtons()
            End Set
        End Property
        ''' <summary>
        ''' BorderStyle is only stored here and draws no border, unlike the library's option set.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property ItemSpacingVertical As Integer
        Public Property ItemSpacingHorizontal As Integer
        Public Property TextIndentation As Integer

        Public Property CheckedIndex As Integer
            Get
                Return lChecked
            End Get
            Set(ByVal value As Integer)
                If value = lChecked Then Exit Property
                lChecked = value
                SyncButtons()
                If Not bInit Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public ReadOnly Property CheckedItem As ValueListItem
            Get
                If lChecked < 0 OrElse lChecked >= oItems.Count Then Return Nothing
                Return oItems(lChecked)
            End Get
        End Property
        ''' <summary>The checked item's text; setting it checks the item with that text.</summary>
        Public Overrides Property Text As String
            Get
                Return If(CheckedItem Is Nothing, "", CheckedItem.ToString)
            End Get
            Set(ByVal value As String)
                For i As Integer = 0 To oItems.Count - 1
                    If oItems(i).ToString = value Then CheckedIndex = i : Exit Property
                Next
            End Set
        End Property

        Private Sub oItems_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles oItems.Changed
            BuildButtons()
        End Sub
        Private Sub Look_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles oItemAppearance.Changed, oAppearance.Changed
            BuildButtons()
        End Sub

        Private Sub BuildButtons()
            SuspendLayout()
            For Each oButton As RadioButton In aButtons
                RemoveHandler CType(oButton.Tag, ValueListItem).Appearance.Changed, AddressOf ItemLook_Changed
                Controls.Remove(oButton)
                oButton.Dispose()
            Next
            aButtons.Clear()
            If Not oAppearance.BackColor.IsEmpty Then BackColor = oAppearance.BackColor
            For Each oItem As ValueListItem In oItems
                Dim oButton As New RadioButton
                oButton.Text = oItem.ToString
                oButton.Tag = oItem
                oButton.BackColor = Color.Transparent
                AddHandler oButton.CheckedChanged, AddressOf Button_CheckedChanged
                AddHandler oItem.Appearance.Changed, AddressOf ItemLook_Changed
                aButtons.Add(oButton)
                Controls.Add(oButton)
            Next
            ApplyItemLook()
            SyncButtons()
            ResumeLayout()
            PerformLayout()
        End Sub
        Private Sub ItemLook_Changed(ByVal sender As Object, ByVal e As EventArgs)
            ApplyItemLook()
        End Sub
        ''' <summary>Font and colours: the item's own Appearance over ItemAppearance over the control's.</summary>
        Private Sub ApplyItemLook()
            For Each oButton As RadioButton In aButtons
                Dim oLook As New Appearance
                oAppearance.MergeInto(oLook)
                oItemAppearance.MergeInto(oLook)
                CType(oButton.Tag, ValueListItem).Appearance.MergeInto(oLook)
                oButton.Font = oLook.FontData.GetFont(Font)
                oButton.Size = New Size(TextRenderer.MeasureText(oButton.Text, oButton.Font).Width + 22 + TextIndentation, oButton.Font.Height + 4)
                If Not oLook.ForeColor.IsEmpty Then oButton.ForeColor = oLook.ForeColor
            Next
        End Sub
        Private Sub SyncButtons()
            bSync = True
            For i As Integer = 0 To aButtons.Count - 1
                aButtons(i).Checked = (i = lChecked)
            Next
            bSync = False
        End Sub
        Private Sub Button_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim oButton As RadioButton = CType(sender, RadioButton)
            If bSync OrElse Not oButton.Checked Then Exit Sub
            CheckedIndex = aButtons.IndexOf(oButton)
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            ApplyItemLook()
            PerformLayout()
        End Sub

        ''' <summary>Items go down a column while they fit, then on to the next column.</summary>
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim x As Integer = Padding.Left, y As Integer = Padding.Top, lColWidth As Integer = 0
            For Each oButton As RadioButton In aButtons
                Dim oSize As Size = oButton.Size
                If y > Padding.Top AndAlso y + oSize.Height > ClientSize.Height Then
                    x += lColWidth + ItemSpacingHorizontal
                    y = Padding.Top
                    lColWidth = 0
                End If
                oButton.Location = New Point(x, y)
                y += oSize.Height + ItemSpacingVertical
                lColWidth = Math.Max(lColWidth, oSize.Width)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            bInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            bInit = False
        End Sub
    End Class

    ''' <summary>Hands a grid cell's editing to another control (EditingControl, its EditingControlPropertyName).</summary>
    Public Class UltraControlContainerEditor
        Inherits InitializableComponent

        Public Sub New(ByVal oContainer As IContainer)
            MyBase.New(oContainer)
        End Sub

        Public Property Name As String
        Public Property ContainingControl As ContainerControl
        ''' <summary>
        ''' These properties are only stored in this stub, and nothing hands a cell's editing to
        ''' EditingControl. The library's editor hosts that control in the grid cell and moves the
        ''' cell value through EditingControlPropertyName.
        ''' </summary>
        Public Property EditingControl As Control
        Public Property EditingControlPropertyName As String = "Value"
    End Class

End Namespace
