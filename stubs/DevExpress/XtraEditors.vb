' Stand-in for DevExpress (DevExpress.XtraEditors): the editors this project's forms use, built on
' Windows Forms controls.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        MiddleCenter
    End Enum

    Public Enum PopupFilterMode
        [Default]
        StartsWith
        Contains
    End Enum

    Public Class XtraForm
        Inherits Form
    End Class

    ''' <summary>A borderless window under an editor that does not take the focus from it.</summary>
    Friend Class PopupWindow
        Inherits Form

        Public Sub New(content As Control, size As Size)
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            Me.Size = size
            content.Dock = DockStyle.Fill
            Controls.Add(content)
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        Public Sub ShowUnder(editor As Control)
            Location = editor.PointToScreen(New Point(0, editor.Height))
            Show(editor.FindForm)
        End Sub

        Protected Overrides Sub OnDeactivate(e As EventArgs)
            MyBase.OnDeactivate(e)
            Close()
        End Sub
    End Class

    ''' <summary>Text editor: EditValue is the text, or a Decimal when a numeric mask is set.</summary>
    Public Class TextEdit
        Inherits TextBox
        Implements ISupportInitialize

        Protected ReadOnly _properties As RepositoryItemTextEdit
        Private _updating As Boolean
        Private _value As Object
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            _properties = CreateProperties()
            AddHandler _properties.Changed, Sub() ApplyProperties()
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>
        ''' StyleController and MenuManager are only stored in this stub and never read, unlike
        ''' DevExpress, where the style controller's appearance and the menu manager's menus are
        ''' applied to the editor.
        ''' </summary>
        Public Property StyleController As Object
        Public Property MenuManager As Object

        Protected Overridable Sub ApplyProperties()
            [ReadOnly] = _properties.ReadOnly
            If _properties.MaxLength > 0 Then MaxLength = _properties.MaxLength
            ' a value given before the mask is shown again in the mask's format
            If _value IsNot Nothing AndAlso NumericMask Then SetTextOnly(FormatValue(_value))
            If _properties.Appearance.Options.UseTextOptions Then
                TextAlign = If(_properties.Appearance.TextOptions.HAlignment = HorzAlignment.Far, HorizontalAlignment.Right,
                               If(_properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End If
        End Sub

        Private ReadOnly Property NumericMask As Boolean
            Get
                Return _properties.Mask.MaskType = Mask.MaskType.Numeric
            End Get
        End Property

        Public Overridable Property EditValue As Object
            Get
                If Not NumericMask Then Return Text
                Dim t = Text.Replace("%", "").Trim
                If t = "" Then Return Nothing
                Dim d As Decimal
                If Not Decimal.TryParse(t, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then Return 0D
                Return If(_properties.Mask.EditMask.ToLower.StartsWith("p"), d / 100D, d)
            End Get
            Set(value As Object)
                _value = value
                SetText(FormatValue(value))
            End Set
        End Property

        Protected Function FormatValue(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If NumericMask AndAlso Not String.IsNullOrEmpty(_properties.Mask.EditMask) AndAlso TypeOf value Is IConvertible Then
                Dim d As Decimal
                If Decimal.TryParse(Convert.ToString(value, CultureInfo.CurrentCulture), NumberStyles.Number, CultureInfo.CurrentCulture, d) Then
                    Return d.ToString(_properties.Mask.EditMask, CultureInfo.CurrentCulture)
                End If
            End If
            Return value.ToString
        End Function

        ''' <summary>Changes the text without it counting as typing, then tells of the new value.</summary>
        Protected Sub SetText(value As String)
            SetTextOnly(value)
            OnEditValueChanged()
        End Sub

        Protected Sub SetTextOnly(value As String)
            _updating = True
            Try
                Text = value
            Finally
                _updating = False
            End Try
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _updating Then Return
            _value = Nothing
            OnTyped()
        End Sub

        Protected Overridable Sub OnTyped()
            OnEditValueChanged()
        End Sub

        Protected Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If NumericMask AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso
               Not ",.-% ".Contains(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnValidated(e As EventArgs)
            MyBase.OnValidated(e)
            DoValidate()
        End Sub

        ''' <summary>Shows the value again in the editor's format.</summary>
        Public Overridable Function DoValidate() As Boolean
            If NumericMask Then SetTextOnly(FormatValue(EditValue))
            Return True
        End Function

        Public Sub Reset()
            EditValue = Nothing
        End Sub

        Public Overridable Sub ShowPopup()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyProperties()
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(_properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit
        End Function
    End Class

    ''' <summary>A text editor with a drop-down button that opens a popup below it.</summary>
    Public MustInherit Class PopupBaseEdit
        Inherits TextEdit

        Private _popup As PopupWindow
        Private ReadOnly _button As New Button With {.Text = "▼", .Dock = DockStyle.Right, .Width = 18, .Cursor = Cursors.Default, .TabStop = False}
        Public Event QueryPopUp As CancelEventHandler

        Public Sub New()
            Controls.Add(_button)
            AddHandler _button.Click, Sub()
                                          If PopupOpen Then ClosePopup() Else ShowPopup()
                                      End Sub
        End Sub

        Protected ReadOnly Property PopupOpen As Boolean
            Get
                Return _popup IsNot Nothing AndAlso _popup.Visible
            End Get
        End Property

        Public Overrides Sub ShowPopup()
            Dim e As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, e)
            If e.Cancel OrElse Not Enabled Then Return
            ClosePopup()
            Dim content = CreatePopupContent()
            If content Is Nothing Then Return
            _popup = New PopupWindow(content, PopupSize)
            _popup.ShowUnder(Me)
        End Sub

        Public Sub ClosePopup()
            If _popup IsNot Nothing Then _popup.Close()
            _popup = Nothing
        End Sub

        Protected MustOverride Function CreatePopupContent() As Control

        Protected Overridable ReadOnly Property PopupSize As Size
            Get
                Return New Size(Math.Max(Width, 250), 200)
            End Get
        End Property

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Down AndAlso e.Alt) OrElse e.KeyCode = Keys.F4 Then ShowPopup()
            If e.KeyCode = Keys.Escape Then ClosePopup()
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            If _popup IsNot Nothing AndAlso Not _popup.ContainsFocus Then ClosePopup()
        End Sub
    End Class

    Public Class DateEdit
        Inherits PopupBaseEdit

        Private _value As Object, _calendar As MonthCalendar

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(_properties, RepositoryItemDateEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemDateEdit
        End Function

        ''' <summary>A Date, or Nothing when no date is chosen.</summary>
        Public Overrides Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = If(value Is Nothing OrElse TypeOf value Is DBNull, Nothing, CObj(CDate(value).Date))
                SetText(If(_value Is Nothing, "", CDate(_value).ToShortDateString))
            End Set
        End Property

        Protected Overrides Sub OnTyped()
            Dim d As Date
            If Date.TryParse(Text, d) Then
                _value = d.Date
            ElseIf Text.Trim = "" AndAlso Properties.AllowNullInput <> DefaultBoolean.False Then
                _value = Nothing
            End If
            OnEditValueChanged()
        End Sub

        Public Overrides Function DoValidate() As Boolean
            EditValue = _value
            Return True
        End Function

        Protected Overrides Function CreatePopupContent() As Control
            ' at Mono's default 8.25 points the calendar leaves out its days' texts; at 8 it draws them
            _calendar = New MonthCalendar With {.MaxSelectionCount = 1, .Font = New Font(Font.FontFamily, 8)}
            If _value IsNot Nothing Then _calendar.SetDate(CDate(_value))
            AddHandler _calendar.DateSelected, Sub(s, e)
                                                   EditValue = e.Start
                                                   ClosePopup()
                                               End Sub
            Return _calendar
        End Function

        ''' <summary>The whole month the calendar shows.</summary>
        Protected Overrides ReadOnly Property PopupSize As Size
            Get
                Return _calendar.Size
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Lookup on a list: EditValue is the chosen row's ValueMember, the text its DisplayMember. Typing
    ''' opens the popup on the rows whose text starts with what was typed.
    ''' </summary>
    Public MustInherit Class LookUpEditBase
        Inherits PopupBaseEdit

        Private _value As Object
        Private _grid As DataGridView
        Private _shownRows As List(Of Object)

        Protected ReadOnly Property LookUpProperties As RepositoryItemLookUpEditBase
            Get
                Return DirectCast(_properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ShowValue()
        End Sub

        Public Overrides Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                Dim changed = Not Object.Equals(Convert.ToString(_value), Convert.ToString(value)) OrElse (_value Is Nothing) <> (value Is Nothing)
                _value = value
                ShowValue()
                If changed Then OnEditValueChanged()
            End Set
        End Property

        Private Sub ShowValue()
            Dim row = LookUpProperties.RowOfValue(_value)
            Dim shown = If(row Is Nothing, If(_value Is Nothing, LookUpProperties.NullText, Convert.ToString(_value)),
                           DataAccess.DisplayText(DataAccess.FieldValue(row, LookUpProperties.DisplayField)))
            If Text <> shown Then SetTextOnly(shown)
        End Sub

        Public Function GetColumnValue(fieldName As String) As Object
            Return DataAccess.FieldValue(LookUpProperties.RowOfValue(_value), fieldName)
        End Function

        Protected Overrides Sub OnTyped()
            If Focused OrElse PopupOpen Then ShowPopup()
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            If _value Is Nothing AndAlso Text = LookUpProperties.NullText Then SetTextOnly("")
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            If Not PopupOpen Then ShowValue()
        End Sub

        Protected MustOverride Function PopupColumns() As List(Of LookUpColumnInfo)

        Protected Overrides Function CreatePopupContent() As Control
            Dim typed = If(Text = LookUpProperties.NullText OrElse Text = DataAccess.DisplayText(DataAccess.FieldValue(LookUpProperties.RowOfValue(_value), LookUpProperties.DisplayField)), "", Text)
            _shownRows = LookUpProperties.Rows.Cast(Of Object).Where(Function(r) Matches(r, typed)).ToList
            _grid = New DataGridView With {.ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                                           .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersVisible = False,
                                           .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
            Dim columns = PopupColumns()
            For Each c In columns
                _grid.Columns.Add(c.FieldName, c.Caption)
            Next
            For Each r In _shownRows
                _grid.Rows.Add(columns.Select(Function(c) CObj(DataAccess.DisplayText(DataAccess.FieldValue(r, c.FieldName), c.FormatString))).ToArray)
            Next
            AddHandler _grid.CellClick, Sub(s, e) If e.RowIndex >= 0 Then Choose(e.RowIndex)
            ' what is typed while the list has the focus goes on into the editor's text
            AddHandler _grid.KeyPress, Sub(s, e)
                                           If Char.IsControl(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then Return
                                           e.Handled = True
                                           Text = If(e.KeyChar = ControlChars.Back, Text.Substring(0, Math.Max(Text.Length - 1, 0)), Text & e.KeyChar)
                                       End Sub
            AddHandler _grid.KeyDown, Sub(s, e)
                                          If e.KeyCode = Keys.Enter AndAlso _grid.CurrentRow IsNot Nothing Then Choose(_grid.CurrentRow.Index) : e.Handled = True
                                      End Sub
            Return _grid
        End Function

        Protected Overridable Function Matches(row As Object, typed As String) As Boolean
            If typed = "" Then Return True
            Return DataAccess.DisplayText(DataAccess.FieldValue(row, LookUpProperties.DisplayField)).StartsWith(typed, StringComparison.CurrentCultureIgnoreCase)
        End Function

        Protected Overrides ReadOnly Property PopupSize As Size
            Get
                Return New Size(Math.Max(Width, 300), 22 * Math.Min(Math.Max(LookUpProperties.DropDownRowCount, 3), 12) + 26)
            End Get
        End Property

        Private Sub Choose(index As Integer)
            Dim row = _shownRows(index)
            ClosePopup()
            EditValue = DataAccess.FieldValue(row, LookUpProperties.ValueField)
            Focus()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If PopupOpen AndAlso _grid IsNot Nothing AndAlso _grid.Rows.Count > 0 Then
                Dim i = If(_grid.CurrentRow Is Nothing, -1, _grid.CurrentRow.Index)
                If e.KeyCode = Keys.Down Then i = Math.Min(i + 1, _grid.Rows.Count - 1)
                If e.KeyCode = Keys.Up Then i = Math.Max(i - 1, 0)
                If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then
                    _grid.CurrentCell = _grid.Rows(i).Cells(0)
                    e.Handled = True
                    Return
                End If
                If e.KeyCode = Keys.Enter AndAlso i >= 0 Then
                    Choose(i)
                    e.Handled = True
                    Return
                End If
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(_properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemLookUpEdit
        End Function

        Protected Overrides Function PopupColumns() As List(Of LookUpColumnInfo)
            Dim shown = Properties.Columns.Where(Function(c) c.Visible).ToList
            If shown.Count = 0 Then shown.Add(New LookUpColumnInfo(Properties.DisplayField, Properties.DisplayField))
            Return shown
        End Function
    End Class

    ''' <summary>Lookup whose popup shows the columns of its View and finds rows by any of them.</summary>
    Public Class SearchLookUpEdit
        Inherits LookUpEditBase

        Public Shadows ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return DirectCast(_properties, RepositoryItemSearchLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemSearchLookUpEdit
        End Function

        Protected Overrides Function PopupColumns() As List(Of LookUpColumnInfo)
            Dim shown As New List(Of LookUpColumnInfo)
            If Properties.View IsNot Nothing Then
                For Each c In Properties.View.Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                    shown.Add(New LookUpColumnInfo(c.FieldName, c.Caption))
                Next
            End If
            If shown.Count = 0 Then shown.Add(New LookUpColumnInfo(Properties.DisplayField, Properties.DisplayField))
            Return shown
        End Function

        Protected Overrides Function Matches(row As Object, typed As String) As Boolean
            If typed = "" Then Return True
            Return PopupColumns().Any(Function(c) DataAccess.DisplayText(DataAccess.FieldValue(row, c.FieldName)).StartsWith(typed, StringComparison.CurrentCultureIgnoreCase))
        End Function

        Protected Overrides ReadOnly Property PopupSize As Size
            Get
                Return If(Properties.PopupFormSize.IsEmpty, MyBase.PopupSize, New Size(Math.Max(Width, Properties.PopupFormSize.Width), Properties.PopupFormSize.Height))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Here this is only a Windows Forms CheckBox with no EditValue or Properties, unlike the
    ''' DevExpress CheckEdit, which has both.
    ''' </summary>
    Public Class CheckEdit
        Inherits CheckBox
    End Class

    Public Class SimpleButton
        Inherits Button
        Public Property StyleController As Object
    End Class

    Public Class LabelControl
        Inherits Label

        ''' <summary>A label control sizes itself to its text.</summary>
        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As Object
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ZoomTrackBarControl
        Inherits TrackBar

        ''' <summary>
        ''' Properties is never read in this stub, so settings such as Middle or ScrollThumbStyle
        ''' leave the TrackBar unchanged, unlike DevExpress, where they shape the control.
        ''' </summary>
        Public ReadOnly Property Properties As New RepositoryItemZoomTrackBar
        Public Property StyleController As Object
        Public Property MenuManager As Object
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        Numeric
        DateTime
        RegEx
        Simple
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Delete
        Glyph
        Close
        Plus
        Minus
        OK
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum SearchMode
        OnlyInPopup
        AutoComplete
        AutoFilter
    End Enum

    Public Enum ResizeMode
        [Default]
        LiveResize
        FrameResize
    End Enum

    Public Enum BestFitMode
        None
        BestFit
        BestFitResizePopup
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>
        ''' Only kind, caption and toolTip are kept; this stub ignores every other argument (width,
        ''' enabled, visible, image, shortcut and the rest), while DevExpress stores each of them on
        ''' the button.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, appearance As AppearanceObject,
                       toolTip As String, tag As Object, superTip As Object, enableImageTransparency As Boolean)
            Me.Kind = kind
            Me.Caption = caption
            Me.ToolTip = toolTip
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property ToolTip As String = ""
    End Class

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Sub New(fieldName As String, width As Integer, caption As String)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub

        ''' <summary>
        ''' This stub ignores formatType and alignment, while DevExpress keeps them on the column.
        ''' </summary>
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String,
                       visible As Boolean, alignment As HorzAlignment)
            Me.New(fieldName, width, caption)
            Me.FormatString = formatString
            Me.Visible = visible
        End Sub

        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer = 20
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub

        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Class ProcessNewValueEventArgs
        Inherits EventArgs
        Public Property DisplayValue As Object
        Public Property Handled As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Enum ScrollThumbStyle
        Rectangle
        ArrowDownRight
    End Enum

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _readOnly As Boolean, _maxLength As Integer
        Friend Event Changed As EventHandler

        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OnChanged()
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                OnChanged()
            End Set
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New Mask.MaskProperties
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        ''' <summary>
        ''' The list is only stored: no editor in this stub draws these buttons, and ButtonClick is
        ''' raised only through RaiseButtonClick. A DevExpress ButtonEdit shows each button and
        ''' raises ButtonClick when one is pressed.
        ''' </summary>
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        ''' <summary>
        ''' TextEditStyle is stored but never read here, so DisableTextEditor or HideTextEditor does
        ''' not stop typing, unlike DevExpress.
        ''' </summary>
        Public Property TextEditStyle As TextEditStyles
        Public Event ButtonClick As EventHandler(Of ButtonPressedEventArgs)

        Friend Sub RaiseButtonClick(sender As Object, button As EditorButton)
            RaiseEvent ButtonClick(sender, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property Increment As Decimal = 1D
        Public Property MaxValue As Decimal
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ComboBoxItemCollection
    End Class

    Public Class ComboBoxItemCollection
        Inherits List(Of Object)

        ''' <summary>Adds the item and returns its index.</summary>
        Public Shadows Function Add(item As Object) As Integer
            MyBase.Add(item)
            Return Count - 1
        End Function
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New List(Of ImageComboBoxItem)
        Public Property SmallImages As Object

        ''' <summary>The item whose Value matches, or Nothing.</summary>
        Friend Function ItemOf(value As Object) As ImageComboBoxItem
            Return Items.FirstOrDefault(Function(i) Convert.ToString(i.Value) = Convert.ToString(value))
        End Function
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItem
        Public Property Middle As Integer
        Public Property ScrollThumbStyle As ScrollThumbStyle
    End Class

    ''' <summary>The list a lookup chooses from.</summary>
    Public MustInherit Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemButtonEdit

        Private _dataSource As Object, _displayMember As String = "", _valueMember As String = "", _nullText As String = ""

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                OnChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = value
                OnChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = value
                OnChanged()
            End Set
        End Property

        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = value
                OnChanged()
            End Set
        End Property

        Friend ReadOnly Property Rows As IList
            Get
                Return DataAccess.RowsOf(_dataSource)
            End Get
        End Property

        Friend ReadOnly Property DisplayField As String
            Get
                Return If(_displayMember <> "", _displayMember, _valueMember)
            End Get
        End Property

        Friend ReadOnly Property ValueField As String
            Get
                Return If(_valueMember <> "", _valueMember, _displayMember)
            End Get
        End Property

        Friend Overridable ReadOnly Property DropDownRowCount As Integer
            Get
                Return 7
            End Get
        End Property

        Friend Function RowOfValue(value As Object) As Object
            If value Is Nothing Then Return Nothing
            Dim key = Convert.ToString(value)
            Return Rows.Cast(Of Object).FirstOrDefault(Function(r) Convert.ToString(DataAccess.FieldValue(r, ValueField)) = key)
        End Function

        Public Function GetKeyValueByDisplayText(displayText As String) As Object
            Dim row = Rows.Cast(Of Object).FirstOrDefault(Function(r) DataAccess.DisplayText(DataAccess.FieldValue(r, DisplayField)) = displayText)
            Return If(row Is Nothing, Nothing, DataAccess.FieldValue(row, ValueField))
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New List(Of LookUpColumnInfo)
        ''' <summary>
        ''' AutoSearchColumnIndex and SearchMode are stored but never read in this stub, where a
        ''' lookup always matches rows by the start of the DisplayField text. In DevExpress, these
        ''' settings choose the search column and the search behaviour.
        ''' </summary>
        Public Property AutoSearchColumnIndex As Integer
        Public Property DropDownRows As Integer = 7
        Public Property SearchMode As SearchMode

        Friend Overrides ReadOnly Property DropDownRowCount As Integer
            Get
                Return DropDownRows
            End Get
        End Property
    End Class

    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property View As XtraGrid.Views.Grid.GridView
        Public Property BestFitMode As BestFitMode
        ''' <summary>
        ''' PopupFilterMode is never read here: Matches always compares by the start of each
        ''' column's text, so Contains has no effect, unlike DevExpress, which applies the chosen
        ''' mode. ShowClearButton, ShowFooter and the popup size limits and resize mode below are
        ''' likewise stored without effect, except PopupFormSize.
        ''' </summary>
        Public Property PopupFilterMode As PopupFilterMode
        Public Property PopupFormMinSize As Size
        Public Property PopupFormSize As Size
        Public Property PopupResizeMode As ResizeMode
        Public Property ShowClearButton As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property ShowPopupShadow As Boolean = True
    End Class
End Namespace
