Public Class OrdineReport
    Inherits DevExpress.XtraReports.UI.XtraReport
    Public BindingSource1 As New BindingSource
End Class
