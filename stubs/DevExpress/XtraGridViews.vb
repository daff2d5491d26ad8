' Stand-in for DevExpress (DevExpress.XtraGrid.Views): the views of the stand-in GridControl.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs

        Public Sub New(column As GridColumn, listSourceRowIndex As Integer, row As Object)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Row = row
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property Row As Object
        ''' <summary>
        ''' IsGetData is always True because this stub raises CustomUnboundColumnData only to read
        ''' values, while DevExpress also raises it with IsSetData when the user edits an unbound
        ''' cell.
        ''' </summary>
        Public ReadOnly Property IsGetData As Boolean = True
        Public Property Value As Object
    End Class

    Public Class OptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class OptionsView
        ''' <summary>
        ''' ShowGroupPanel has no effect here, whereas DevExpress shows a group panel above the
        ''' column headers when it is True.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
    End Class

    Public Class OptionsDetail
        ''' <summary>
        ''' Ignored by this stub, which shows only one detail level in a split panel, while
        ''' DevExpress shows tabs above a master row's details.
        ''' </summary>
        Public Property ShowDetailTabs As Boolean = True
    End Class

    Public Class OptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property GridControl As GridControl
        Public Property Name As String
        Public Property ParentView As BaseView

        Friend MustOverride ReadOnly Property ViewControl As Control
        Friend MustOverride Sub Bind(source As BindingSource, parent As BaseView)
        Friend MustOverride Sub RefreshView()

        ''' <summary>For a detail view, the focused row of its master view.</summary>
        Public ReadOnly Property SourceRowHandle As Integer
            Get
                Dim master = TryCast(ParentView, ColumnView)
                Return If(master Is Nothing, -1, master.FocusedRowHandle)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A view of rows and columns over a BindingSource; a row handle is a position in it.</summary>
    Public MustInherit Class ColumnView
        Inherits BaseView

        Protected _source As New BindingSource

        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event CustomUnboundColumnData As EventHandler(Of CustomColumnDataEventArgs)
        Public Shadows Event KeyDown As KeyEventHandler

        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property FormatConditions As New List(Of StyleFormatCondition)
        ''' <summary>
        ''' SortInfo and GroupCount are stored but never applied, so rows stay in the source's
        ''' order, while DevExpress sorts and groups the rows by them.
        ''' </summary>
        Public ReadOnly Property SortInfo As New List(Of GridColumnSortInfo)
        Public ReadOnly Property GroupSummary As New List(Of GridSummaryItem)
        Public ReadOnly Property OptionsBehavior As New OptionsBehavior
        Public ReadOnly Property OptionsView As New OptionsView
        Public ReadOnly Property OptionsDetail As New OptionsDetail
        Public ReadOnly Property OptionsSelection As New OptionsSelection
        Public Property CustomizationFormBounds As Rectangle
        Public Property GroupCount As Integer

        Friend Overrides Sub Bind(source As BindingSource, parent As BaseView)
            _source = source
            ParentView = parent
        End Sub

        Public Property FocusedRowHandle As Integer
            Get
                Return If(_source.Count = 0, -1, _source.Position)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < _source.Count Then _source.Position = value
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return _source.Count
            End Get
        End Property

        Friend ReadOnly Property Rows As IList
            Get
                Return _source.List
            End Get
        End Property

        Friend ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList
            End Get
        End Property

        Friend Function IsBound(column As GridColumn) As Boolean
            Return column.UnboundType = Data.UnboundColumnType.Bound AndAlso
                DataAccess.FieldNames(_source.List).Contains(column.FieldName, StringComparer.OrdinalIgnoreCase)
        End Function

        Private Function RowAt(rowHandle As Integer) As Object
            Return If(rowHandle >= 0 AndAlso rowHandle < _source.Count, _source(rowHandle), Nothing)
        End Function

        ''' <summary>A bound field's value, or for an unbound column what CustomUnboundColumnData gives.</summary>
        Friend Function CellValue(rowHandle As Integer, column As GridColumn) As Object
            Dim row = RowAt(rowHandle)
            If row Is Nothing Then Return Nothing
            If IsBound(column) Then Return DataAccess.FieldValue(row, column.FieldName)
            Dim view = TryCast(row, DataRowView)
            Dim e As New CustomColumnDataEventArgs(column, If(view Is Nothing, rowHandle, view.Row.Table.Rows.IndexOf(view.Row)), row)
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return If(column Is Nothing, Nothing, CellValue(rowHandle, column))
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim column = Columns(fieldName)
            Return If(column Is Nothing, DataAccess.FieldValue(RowAt(rowHandle), fieldName), CellValue(rowHandle, column))
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        ''' <summary>Writes the value into the row, shows it and raises CellValueChanged.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            Dim row = RowAt(rowHandle)
            If row Is Nothing OrElse column Is Nothing Then Return
            DataAccess.SetFieldValue(row, column.FieldName, value)
            RowChanged(rowHandle)
            RaiseCellValueChanged(rowHandle, column, value)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            SetRowCellValue(rowHandle, If(Columns(fieldName), New GridColumn With {.FieldName = fieldName}), value)
        End Sub

        Protected Overridable Sub RowChanged(rowHandle As Integer)
            _source.ResetItem(rowHandle)
        End Sub

        Friend Sub RaiseCellValueChanged(rowHandle As Integer, column As GridColumn, value As Object)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If rowHandle >= 0 AndAlso rowHandle < _source.Count Then _source.RemoveAt(rowHandle)
        End Sub

        ''' <summary>
        ''' Returns the index unchanged because rows here are never sorted or grouped; in DevExpress
        ''' a row handle can differ from the data-source index.
        ''' </summary>
        Public Function GetRowHandle(listSourceIndex As Integer) As Integer
            Return listSourceIndex
        End Function

        Public Overridable Sub CloseEditor()
        End Sub

        ''' <summary>
        ''' Always returns True once the edit ends, while DevExpress returns False when the row
        ''' fails validation.
        ''' </summary>
        Public Function UpdateCurrentRow() As Boolean
            _source.EndEdit()
            Return True
        End Function

        Public Overridable Sub BestFitColumns()
        End Sub

        ''' <summary>
        ''' Does nothing because this stub has no group rows, while DevExpress expands every group
        ''' row.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub

        ''' <summary>The back colour the format conditions give a row, or Empty.</summary>
        Friend Function RowBackColor(rowHandle As Integer) As Color
            Dim row = RowAt(rowHandle)
            Dim fields = DataAccess.FieldNames(_source.List)
            For Each condition In FormatConditions
                If condition.ApplyToRow AndAlso condition.IsMetBy(row, fields) Then Return condition.Appearance.BackColor
            Next
            Return Color.Empty
        End Function

        Friend Function CellText(rowHandle As Integer, column As GridColumn) As String
            Dim value = CellValue(rowHandle, column)
            Dim combo = TryCast(column.ColumnEdit, RepositoryItemImageComboBox)
            If combo IsNot Nothing AndAlso combo.ItemOf(value) IsNot Nothing Then Return combo.ItemOf(value).Description
            Dim edit = TryCast(column.ColumnEdit, RepositoryItemTextEdit)
            Return DataAccess.DisplayText(value, If(edit Is Nothing, "", edit.Mask.EditMask))
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        [Default]
        CellFocus
        RowFocus
        None
    End Enum

    ''' <summary>Rows shown in a DataGridView, with a footer for the column summaries.</summary>
    Public Class GridView
        Inherits Base.ColumnView

        Private _panel As Panel
        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
                                                         .AllowUserToDeleteRows = False, .RowHeadersWidth = 24,
                                                         .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Private ReadOnly _footer As New Label With {.Dock = DockStyle.Bottom, .Height = 22, .TextAlign = ContentAlignment.MiddleRight,
                                                    .BorderStyle = BorderStyle.FixedSingle}
        Private _pushing As Boolean

        ''' <summary>
        ''' Stored but never read, so it does not change how the focus is drawn, unlike in
        ''' DevExpress.
        ''' </summary>
        Public Property FocusRectStyle As DrawFocusRectStyle

        Public Sub New()
            AddHandler _grid.CellFormatting, AddressOf FormatCell
            AddHandler _grid.CellValueChanged, AddressOf GridCellValueChanged
            AddHandler _grid.CellContentClick, AddressOf GridCellContentClick
            AddHandler _grid.KeyDown, Sub(s, e) RaiseKeyDown(e)
            AddHandler _grid.Enter, Sub() If GridControl IsNot Nothing Then GridControl.ViewEntered(Me)
            AddHandler _grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _grid.CurrentCellDirtyStateChanged, Sub()
                                                               If TypeOf _grid.CurrentCell Is DataGridViewCheckBoxCell Then _grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
                                                           End Sub
        End Sub

        Friend Overrides ReadOnly Property ViewControl As Control
            Get
                If _panel Is Nothing Then
                    _panel = New Panel With {.Dock = DockStyle.Fill}
                    _panel.Controls.Add(_grid)
                    _panel.Controls.Add(_footer)
                End If
                Return _panel
            End Get
        End Property

        Friend Overrides Sub Bind(source As BindingSource, parent As Base.BaseView)
            If _source IsNot Nothing Then RemoveHandler _source.ListChanged, AddressOf SourceChanged
            MyBase.Bind(source, parent)
            AddHandler _source.ListChanged, AddressOf SourceChanged
            BuildColumns()
            _grid.DataSource = _source
            UpdateFooter()
        End Sub

        Private Sub BuildColumns()
            _grid.Columns.Clear()
            _grid.ReadOnly = Not OptionsBehavior.Editable
            For Each column In VisibleColumns
                Dim shown As DataGridViewColumn
                Dim button = TryCast(column.ColumnEdit, RepositoryItemButtonEdit)
                If button IsNot Nothing AndAlso button.TextEditStyle <> XtraEditors.Controls.TextEditStyles.Standard Then
                    Dim caption = button.Buttons.Select(Function(b) If(b.Caption <> "", b.Caption, b.ToolTip)).FirstOrDefault
                    shown = New DataGridViewButtonColumn With {.Text = If(caption, "..."), .UseColumnTextForButtonValue = True}
                Else
                    shown = New DataGridViewTextBoxColumn
                    If IsBound(column) Then
                        shown.DataPropertyName = column.FieldName
                        Dim prop = ListBindingHelper.GetListItemProperties(_source.List).Find(column.FieldName, True)
                        If prop IsNot Nothing AndAlso prop.PropertyType Is GetType(Boolean) AndAlso column.ColumnEdit Is Nothing Then
                            shown = New DataGridViewCheckBoxColumn With {.DataPropertyName = column.FieldName}
                        End If
                        shown.ReadOnly = prop Is Nothing OrElse prop.IsReadOnly
                    End If
                End If
                shown.Name = If(column.Name, column.FieldName)
                shown.HeaderText = column.Caption
                shown.Width = Math.Max(column.Width, 20)
                shown.Tag = column
                shown.ReadOnly = shown.ReadOnly OrElse Not column.OptionsColumn.AllowEdit OrElse column.OptionsColumn.ReadOnly OrElse Not IsBound(column)
                If column.AppearanceCell.Options.UseBackColor Then shown.DefaultCellStyle.BackColor = column.AppearanceCell.BackColor
                _grid.Columns.Add(shown)
            Next
        End Sub

        Private Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= _source.Count Then Return
            Dim column = DirectCast(_grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If Not TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn AndAlso Not TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                e.Value = CellText(e.RowIndex, column)
                e.FormattingApplied = True
            End If
            Dim back = RowBackColor(e.RowIndex)
            If Not back.IsEmpty Then e.CellStyle.BackColor = back
        End Sub

        Private Sub GridCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If _pushing OrElse e.RowIndex < 0 Then Return
            Dim column = DirectCast(_grid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim handle = e.RowIndex
            _grid.BeginInvoke(New MethodInvoker(Sub()
                                                    If handle < _source.Count Then RaiseCellValueChanged(handle, column, CellValue(handle, column))
                                                    RefreshView()
                                                End Sub))
        End Sub

        Private Sub GridCellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse Not TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then Return
            Dim column = DirectCast(_grid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim button = DirectCast(column.ColumnEdit, RepositoryItemButtonEdit)
            FocusedRowHandle = e.RowIndex
            button.RaiseButtonClick(Me, button.Buttons.FirstOrDefault)
        End Sub

        Protected Overrides Sub RowChanged(rowHandle As Integer)
            _pushing = True
            Try
                If _grid.IsCurrentCellInEditMode Then _grid.EndEdit()
                MyBase.RowChanged(rowHandle)
            Finally
                _pushing = False
            End Try
        End Sub

        Private Sub SourceChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.PropertyDescriptorChanged OrElse e.ListChangedType = ListChangedType.Reset Then
                If _grid.Columns.Cast(Of DataGridViewColumn).Any(Function(c) c.DataPropertyName = "" AndAlso IsBound(DirectCast(c.Tag, GridColumn))) Then BuildColumns()
            End If
            UpdateFooter()
        End Sub

        Private Sub UpdateFooter()
            _footer.Visible = OptionsView.ShowFooter
            Dim rows = _source.List
            _footer.Text = String.Join("     ", VisibleColumns.SelectMany(Function(c) c.Summary).Select(Function(s) s.Text(rows)).Where(Function(t) t <> ""))
        End Sub

        Friend Overrides Sub RefreshView()
            UpdateFooter()
            _grid.Invalidate()
        End Sub

        Public Overrides Sub CloseEditor()
            If _grid.IsCurrentCellInEditMode Then _grid.EndEdit()
        End Sub

        Public Overrides Sub BestFitColumns()
            _grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Card
    ''' <summary>Each row shown as a card with a line for each visible column.</summary>
    Public Class CardView
        Inherits Base.ColumnView

        Private ReadOnly _cards As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}

        Public Property FocusedCardTopFieldIndex As Integer

        Public Sub New()
            AddHandler _cards.Enter, Sub() If GridControl IsNot Nothing Then GridControl.ViewEntered(Me)
        End Sub

        Friend Overrides ReadOnly Property ViewControl As Control
            Get
                Return _cards
            End Get
        End Property

        Friend Overrides Sub Bind(source As BindingSource, parent As Base.BaseView)
            If _source IsNot Nothing Then RemoveHandler _source.ListChanged, AddressOf SourceChanged
            MyBase.Bind(source, parent)
            AddHandler _source.ListChanged, AddressOf SourceChanged
            RefreshView()
        End Sub

        Private Sub SourceChanged(sender As Object, e As ListChangedEventArgs)
            RefreshView()
        End Sub

        Friend Overrides Sub RefreshView()
            _cards.SuspendLayout()
            _cards.Controls.Clear()
            Dim columns = VisibleColumns
            For handle = 0 To RowCount - 1
                Dim index = handle
                Dim card As New GroupBox With {.Width = 220, .Height = 24 + 18 * columns.Count, .Text = If(columns.Count > 0, CellText(handle, columns(0)), "")}
                Dim y = 18
                For Each column In columns
                    card.Controls.Add(New Label With {.Text = column.Caption & ": " & CellText(handle, column), .Location = New Point(6, y), .AutoSize = True})
                    y += 18
                Next
                AddHandler card.Click, Sub() FocusedRowHandle = index
                _cards.Controls.Add(card)
            Next
            _cards.ResumeLayout()
        End Sub
    End Class
End Namespace
