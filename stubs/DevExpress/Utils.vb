' Stand-in for DevExpress (DevExpress.Utils, DevExpress.LookAndFeel, DevExpress.Data): only what
' this project calls, built on Windows Forms.
Imports System.ComponentModel
Imports System.IO

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property HighPriority As Boolean
    End Class

    ''' <summary>Colours and font of an element; Changed tells the owning control to apply them.</summary>
    Public Class AppearanceObject
        Private _font As Font, _foreColor As Color = Color.Empty, _backColor As Color = Color.Empty
        Public Shared Property DefaultFont As Font = Control.DefaultFont
        Public Event Changed As EventHandler
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        Public Property Font As Font
            Get
                Return If(_font, DefaultFont)
            End Get
            Set(value As Font)
                _font = value
                Options.UseFont = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                Options.UseForeColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Options.UseBackColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Copies what was set on this appearance onto a control.</summary>
        Friend Sub ApplyTo(target As Control)
            If _font IsNot Nothing Then target.Font = _font
            If Not _foreColor.IsEmpty Then target.ForeColor = _foreColor
            If Not _backColor.IsEmpty Then target.BackColor = _backColor
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>The images of an ImageCollection as stored in a form's resources: one PNG strip of equal tiles.</summary>
    Public Class ImageCollectionStreamer
        Friend ReadOnly Strip As Bitmap

        Public Sub New(stream As Stream)
            Strip = New Bitmap(stream)
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _list As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit, .ImageSize = New Size(16, 16)}

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ImageSize As Size
            Get
                Return _list.ImageSize
            End Get
            Set(value As Size)
                _list.ImageSize = value
            End Set
        End Property

        Public ReadOnly Property Images As ImageList.ImageCollection
            Get
                Return _list.Images
            End Get
        End Property

        ''' <summary>Cuts the streamer's strip into tiles of ImageSize, left to right.</summary>
        Public WriteOnly Property ImageStream As ImageCollectionStreamer
            Set(value As ImageCollectionStreamer)
                _list.Images.Clear()
                If value Is Nothing Then Return
                Dim w = ImageSize.Width
                For x = 0 To value.Strip.Width - w Step w
                    _list.Images.Add(value.Strip.Clone(New Rectangle(x, 0, w, Math.Min(ImageSize.Height, value.Strip.Height)), value.Strip.PixelFormat))
                Next
            End Set
        End Property

        ''' <summary>The image at index, or Nothing when index is outside the collection.</summary>
        Friend Function ImageAt(index As Integer) As Image
            Return If(index >= 0 AndAlso index < _list.Images.Count, _list.Images(index), Nothing)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    ''' <summary>
    ''' DevExpress's DefaultLookAndFeel sets the default skin and style for the application's
    ''' controls; this stub has no such settings and only joins the container.
    ''' </summary>
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        DateTime
        [String]
        [Boolean]
        [Object]
    End Enum
End Namespace
