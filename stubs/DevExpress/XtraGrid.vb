' Stand-in for DevExpress (DevExpress.XtraGrid): a grid control whose views are shown by a
' DataGridView (GridView) or by cards (CardView), with master-detail through a data relation.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Enum FormatConditionEnum
        None
        Equal
        NotEqual
        Between
        Greater
        Less
        Expression
    End Enum

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private _dataSource As Object, _dataMember As String = "", _mainView As BaseView
        Private _source As New BindingSource
        Private _focusedView As BaseView

        Public Event FocusedViewChanged As EventHandler(Of ViewFocusEventArgs)

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property GridDisposing As Boolean

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Rebind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Rebind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                Rebuild()
            End Set
        End Property

        Private Sub Rebind()
            _source = New BindingSource
            If _dataSource IsNot Nothing Then
                Try
                    _source.DataSource = _dataSource
                    _source.DataMember = _dataMember
                Catch ex As ArgumentException
                    ' the member is set before its data source
                End Try
            End If
            Rebuild()
        End Sub

        ''' <summary>The main view, and the detail view of the first level whose relation the data has.</summary>
        Private Sub Rebuild()
            SuspendLayout()
            Controls.Clear()
            If _mainView IsNot Nothing Then
                _mainView.Bind(_source, Nothing)
                Dim detail = DetailLevel()
                If detail Is Nothing Then
                    Controls.Add(_mainView.ViewControl)
                Else
                    ' Detail rows go in a split panel below the master and follow its current row,
                    ' unlike DevExpress, which opens a master row's details inline under that row.
                    detail.LevelTemplate.GridControl = Me
                    ' the lines of the master's current row (Mono's related BindingSource stays on the first row's)
                    Dim relation = DirectCast(_source.List, ITypedList).GetItemProperties(Nothing).Find(detail.RelationName, False)
                    Dim lines As New BindingSource
                    Dim follow = Sub() lines.DataSource = If(_source.Current Is Nothing, Nothing, relation.GetValue(_source.Current))
                    follow()
                    AddHandler _source.CurrentChanged, Sub() follow()
                    detail.LevelTemplate.Bind(lines, _mainView)
                    Dim split As New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
                    split.Panel1.Controls.Add(_mainView.ViewControl)
                    split.Panel2.Controls.Add(detail.LevelTemplate.ViewControl)
                    Controls.Add(split)
                End If
            End If
            ResumeLayout()
        End Sub

        Private Function DetailLevel() As GridLevelNode
            Dim related = TryCast(_source.List, ITypedList)
            If related Is Nothing Then Return Nothing
            Dim props = related.GetItemProperties(Nothing)
            Return LevelTree.Nodes.FirstOrDefault(Function(n) n.LevelTemplate IsNot Nothing AndAlso props.Find(n.RelationName, False) IsNot Nothing)
        End Function

        Friend Sub ViewEntered(view As BaseView)
            If view Is _focusedView Then Return
            _focusedView = view
            RaiseEvent FocusedViewChanged(Me, New ViewFocusEventArgs(view))
        End Sub

        Public Sub ForceInitialize()
            CreateControl()
        End Sub

        Public Sub RefreshDataSource()
            _source.ResetBindings(False)
            If _mainView IsNot Nothing Then _mainView.RefreshView()
        End Sub

        ''' <summary>Prints the main view's rows through the system's print dialog.</summary>
        Public Sub Print()
            Using link As New XtraPrinting.PrintableComponentLink With {.Component = Me}
                link.Print()
            End Using
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            _GridDisposing = True
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Rebuild()
        End Sub
    End Class

    Public Class GridLevelNode
        Public Property LevelTemplate As BaseView
        Public Property RelationName As String
        Public ReadOnly Property Nodes As New List(Of GridLevelNode)
    End Class

    Public Class GridSummaryItem
        Public Sub New()
        End Sub

        Public Sub New(summaryType As Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub

        Public Property SummaryType As Data.SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String

        ''' <summary>Sum or count of the field over the rows, in DisplayFormat.</summary>
        Friend Function Text(rows As IList) As String
            Dim values = rows.Cast(Of Object).Select(Function(r) DataAccess.FieldValue(r, FieldName)).ToList
            Dim result As Object
            Select Case SummaryType
                Case Data.SummaryItemType.Count : result = values.Count
                Case Data.SummaryItemType.Sum : result = values.Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).Sum(Function(v) Convert.ToDecimal(v))
                ' Only Count and Sum are computed here; Min, Max, Average and Custom give an empty
                ' text, while DevExpress computes them.
                Case Else : Return ""
            End Select
            Return String.Format(If(String.IsNullOrEmpty(DisplayFormat), "{0}", DisplayFormat), result)
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New(summaryType As Data.SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        ''' <summary>
        ''' showInGroupColumnFooter is ignored here; in DevExpress it places the group summary under
        ''' that column in the group footer.
        ''' </summary>
        Public Sub New(summaryType As Data.SummaryItemType, fieldName As String, showInGroupColumnFooter As GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    ''' <summary>Colours the rows for which Expression (in DataColumn expression syntax) is true.</summary>
    Public Class StyleFormatCondition
        Public Property ApplyToRow As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Condition As FormatConditionEnum
        Public Property Expression As String

        Friend Function IsMetBy(row As Object, fields As IEnumerable(Of String)) As Boolean
            ' Only the Expression condition is evaluated, and Equal, Between and the other
            ' comparisons are never met here, while DevExpress tests them against the condition's
            ' values.
            If Condition <> FormatConditionEnum.Expression OrElse String.IsNullOrEmpty(Expression) Then Return False
            Dim table As New DataTable
            Dim values As New List(Of Object)
            For Each f In fields
                Dim v = DataAccess.FieldValue(row, f)
                If TypeOf v Is Boolean Then v = If(CBool(v), 1, 0)
                table.Columns.Add(f, If(v Is Nothing OrElse TypeOf v Is DBNull, GetType(String), v.GetType))
                values.Add(If(v, DBNull.Value))
            Next
            table.Rows.Add(values.ToArray)
            Try
                Return table.Select(Expression).Length > 0
            Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException
                Return False
            End Try
        End Function
    End Class

    Public Class ViewFocusEventArgs
        Inherits EventArgs

        Public Sub New(view As BaseView)
            Me.View = view
        End Sub

        Public ReadOnly Property View As BaseView
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridColumn
        Inherits Component

        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Name As String
        ''' <summary>
        ''' Visible and VisibleIndex are stored apart here, whereas DevExpress keeps them in step,
        ''' with a VisibleIndex of -1 hiding the column.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property ColumnEdit As RepositoryItem
        Public Property UnboundType As Data.UnboundColumnType
        Public Property ImageAlignment As StringAlignment
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)

        ''' <summary>The column bound to fieldName.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

    Public Class GridColumnSortInfo
        Public Sub New()
        End Sub

        Public Sub New(column As GridColumn, sortOrder As Data.ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public Property Column As GridColumn
        Public Property SortOrder As Data.ColumnSortOrder
    End Class
End Namespace
