''' <summary>
''' Answers every modal dialog the code under test opens while it lives: records each caption and
''' the last dialog's buttons, then clicks the button with the given text.
''' </summary>
Public Class DialogAnswer
    Implements IDisposable
    Public Captions As New List(Of String)
    Public Buttons As New List(Of String)
    Private ReadOnly _click As String
    Private WithEvents _timer As New Timer With {.Interval = 100}

    Public Sub New(click As String)
        _click = click
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Captions.Add(f.Text)
            Dim all = f.Controls.OfType(Of Button).ToList
            Buttons = all.Select(Function(b) b.Text).ToList
            all.First(Function(b) b.Text = _click).PerformClick()
            Return
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
