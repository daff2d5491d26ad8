' Stand-in for DevExpress (DevExpress.XtraReports.UI): a report of bands and labels bound to its
' data, laid out on the pages of a printing system.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraPrinting

Namespace DevExpress.Utils
    Public Structure PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub

        Public X, Y As Single
    End Structure
End Namespace

Namespace DevExpress.XtraPrinting
    Public Enum TextAlignment
        TopLeft
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum
End Namespace

Namespace DevExpress.XtraReports.UI
    ''' <summary>Binds a property of a control (Text, Visible) to a field of the data; the path may start with a detail band's member.</summary>
    Public Class XRBinding
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.New(propertyName, dataSource, dataMember, "")
        End Sub

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub

        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public ReadOnly Property FormatString As String
    End Class

    Public Class XRControl
        Inherits Component

        Public Property Name As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property LocationFloat As Utils.PointFloat
        Public Property SizeF As SizeF
        Public Property Font As Font = New Font(SystemFonts.DefaultFont.FontFamily, 9)
        Public Property TextAlignment As XtraPrinting.TextAlignment
        Public ReadOnly Property DataBindings As New List(Of XRBinding)
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    Public Class Band
        Inherits Component

        Public Property Name As String
        Public Property HeightF As Single
        Public ReadOnly Property Controls As New List(Of XRControl)
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    ''' <summary>Repeats its detail band for each item of the list DataMember names on the current row.</summary>
    Public Class DetailReportBand
        Inherits Band

        Public Property DataMember As String
        Public ReadOnly Property Bands As New List(Of Band)
    End Class

    Public Class XtraReport
        Inherits Component

        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public ReadOnly Property Bands As New List(Of Band)
        Public ReadOnly Property PrintingSystem As New PrintingSystem

        Public Sub CreateDocument()
            Dim builder As New DocumentBuilder
            Dim rows = DataAccess.RowsOf(DataSource, DataMember)
            If rows.Count > 0 Then PrintBand(builder, Bands.OfType(Of ReportHeaderBand).FirstOrDefault, rows(0), "")
            For Each row In rows
                PrintBand(builder, Bands.OfType(Of DetailBand).FirstOrDefault, row, "")
                For Each detail In Bands.OfType(Of DetailReportBand)
                    Dim items = DataAccess.RowsOf(DataAccess.FieldValue(row, detail.DataMember))
                    PrintBand(builder, detail.Bands.OfType(Of ReportHeaderBand).FirstOrDefault, row, "")
                    For Each item In items
                        PrintBand(builder, detail.Bands.OfType(Of DetailBand).FirstOrDefault, item, detail.DataMember)
                    Next
                Next
            Next
            If builder.Pages.Count = 0 Then builder.Reserve(0)
            PrintingSystem.Pages = builder.Pages
        End Sub

        ''' <summary>
        ''' buildPagesInBackground is ignored, and the pages are built at once on the calling
        ''' thread, where DevExpress can build them in the background.
        ''' </summary>
        Public Sub CreateDocument(buildPagesInBackground As Boolean)
            CreateDocument()
        End Sub

        Private Shared Sub PrintBand(builder As DocumentBuilder, band As Band, row As Object, member As String)
            If band Is Nothing Then Return
            Dim top = builder.Reserve(band.HeightF)
            For Each control In band.Controls
                Dim text = control.Text, visible = control.Visible
                ' Only bindings of Text and Visible take effect. The value of any other binding is
                ' resolved and then dropped, where DevExpress binds other properties too.
                For Each binding In control.DataBindings
                    Dim value = Resolve(row, binding.DataMember, member)
                    If binding.PropertyName = "Visible" Then visible = value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso CBool(value)
                    If binding.PropertyName = "Text" Then text = DataAccess.DisplayText(value, binding.FormatString)
                Next
                If Not visible Then Continue For
                ' MiddleRight and MiddleCenter are the only values that change the alignment, and
                ' only horizontally. Every other value is left-aligned, and texts always sit at
                ' the top of their bounds, where DevExpress centres the Middle values vertically.
                Dim alignment = If(control.TextAlignment = XtraPrinting.TextAlignment.MiddleRight, StringAlignment.Far,
                                   If(control.TextAlignment = XtraPrinting.TextAlignment.MiddleCenter, StringAlignment.Center, StringAlignment.Near))
                builder.Add(New RectangleF(DocumentBuilder.Margin + control.LocationFloat.X, top + control.LocationFloat.Y, control.SizeF.Width, control.SizeF.Height),
                            text, control.Font, alignment)
            Next
        End Sub

        ''' <summary>Follows a path of fields from the row; a leading detail member is skipped for a detail row.</summary>
        Private Shared Function Resolve(row As Object, path As String, member As String) As Object
            If member <> "" AndAlso path.StartsWith(member & ".") Then path = path.Substring(member.Length + 1)
            Dim value = row
            For Each field In path.Split("."c)
                value = DataAccess.FieldValue(value, field)
            Next
            Return value
        End Function

        Public Sub ExportToPdf(stream As Stream)
            PrintingSystem.ExportToPdf(stream)
        End Sub

        Public Sub ExportToXls(stream As Stream)
            PrintingSystem.ExportToXls(stream)
        End Sub
    End Class
End Namespace
