' The order as printed and attached to the e-mails: header, customer, destination, notes and lines
' of a StampaOrdineInfo, which CreaOrdinePdf binds to BindingSource1.
Public Class OrdineReport

End Class
