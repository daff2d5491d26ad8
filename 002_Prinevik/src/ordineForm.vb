Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports PrilavelUtil2

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ordineForm
    Inherits Prinevik.TemplateForm20

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtDescDestMerce As System.Windows.Forms.TextBox
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SearchLookUpEditCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtRiferimentoDestMerce As System.Windows.Forms.TextBox
    Friend WithEvents ZoomTrackBarControl1 As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents Riferimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' The order lines the grid shows. It is not WithEvents and not a component, so the designer
    ''' neither builds it nor disposes it.
    ''' </summary>
    Private righe As New List(Of RigaInfo)
    ''' <summary>
    ''' Starts as False, since nothing in this declaration sets it.
    ''' </summary>
    Private _changed As Boolean
    ''' <summary>
    ''' Set when the customer changes while its destinations are still loading for the previous one.
    ''' </summary>
    Private _ricaricaDestinazioni As Boolean
End Class
