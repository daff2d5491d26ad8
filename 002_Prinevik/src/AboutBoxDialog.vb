''' <summary>
''' Fills the about box from the assembly's attributes when it loads and closes on OK. The caption
''' shows the title, or the assembly name when the title is empty.
''' </summary>
Public NotInheritable Class AboutBoxDialog

    Private Sub AboutBoxDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Il titolo dell'assembly, o il nome del file quando il titolo è vuoto.
        Dim ApplicationTitle As String
        ' VB's string comparison treats Nothing as equal to "", so a missing title also falls back
        ' to the assembly name.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("Informazioni su {0}", ApplicationTitle)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Versione {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
