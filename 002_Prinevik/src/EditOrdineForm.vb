' Partial Windows Forms designer class for EditOrdineForm, a TemplateForm20 descendant whose
' editing surface is built from DevExpress layout items, grid columns, lookup and text editors,
' ribbon buttons and background workers. The constructor runs InitializeComponent, which builds
' these controls, and Dispose later releases the components container before handing off to the
' base form. The private fields hold an order object, a changed flag and an order id for the rest
' of the partial class. Controls are declared WithEvents so handlers elsewhere can attach to them
' through Handles clauses.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors
Imports PrilavelUtil2


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditOrdineForm
    Inherits TemplateForm20

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Layout and empty-space items only place and size controls inside the layout; removing one
    ''' here without updating InitializeComponent leaves a dangling reference in the designer code.
    ''' </summary>
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgArticoli As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciApplicaPromo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciExtraValore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciScontoPromo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layGiacenza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPromo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The BackgroundWorker fields are WithEvents, so their DoWork and RunWorkerCompleted handlers
    ''' can run work off the UI thread; results must be applied to controls from the completed
    ''' handler, not from DoWork.
    ''' </summary>
    Friend WithEvents bwArticoli As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwPromo As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblTieniNota As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiSalva As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ic16 As DevExpress.Utils.ImageCollection
    Friend WithEvents ic32 As DevExpress.Utils.ImageCollection
    Friend WithEvents bbiChiudi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gcElimina As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template shared by grid cells rather than a standalone
    ''' control, so its events fire for whichever row is being edited.
    ''' </summary>
    Friend WithEvents ribeEliminaRiga As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents lblNoteConsegna As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcComposto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lkpDestinazioni As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bwDestinazioni As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtDescDestMerce As System.Windows.Forms.TextBox
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtIndirizzoMerce As System.Windows.Forms.TextBox
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCAPMerce As System.Windows.Forms.TextBox
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCittaMerce As System.Windows.Forms.TextBox
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtProvinciaMerce As System.Windows.Forms.TextBox
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn

#Region " Variabili "

    ''' <summary>
    ''' Nothing until assigned; code reading its members must check for that first.
    ''' </summary>
    Private _objOrdine As OrdineInfo
    ''' <summary>
    ''' Starts False, so a freshly opened form counts as unchanged until something sets it.
    ''' </summary>
    Private _changed As Boolean = False
    ''' <summary>
    ''' Integer defaults to 0 when never assigned, which is indistinguishable from an explicit zero
    ''' id.
    ''' </summary>
    Private _idOrdine As Integer

#End Region

#Region " Proprietà "

#End Region

    ''' <summary>
    ''' InitializeComponent must run first: every WithEvents control field stays Nothing until it
    ''' assigns them, so any setup touching controls belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base form's Dispose runs even if releasing the components
        ' container throws.
        Try
            ' Managed components are released only when disposing is True; on a finalizer call
            ' (disposing False) they may already be collected, and components is Nothing when the
            ' designer added nothing to the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base form apply the same managed-versus-finalizer
            ' distinction.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
