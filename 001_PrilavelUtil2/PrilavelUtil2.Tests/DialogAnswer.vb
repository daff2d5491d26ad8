Imports System.Reflection

''' <summary>
''' Answers the modal dialogs the code under test opens while it lives, in turn with the given button
''' texts (the last one for any further dialog): records each dialog's caption and text, and the last
''' dialog's buttons.
''' </summary>
Public Class DialogAnswer
    Implements IDisposable
    Public Captions As New List(Of String)
    Public Texts As New List(Of String)
    Public Buttons As New List(Of String)
    Private ReadOnly _clicks As String()
    Private WithEvents _timer As New Timer With {.Interval = 100}

    Public Sub New(ParamArray clicks As String())
        _clicks = clicks
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        ' the dialog on top: the newest
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim click = _clicks(Math.Min(Captions.Count, _clicks.Length - 1))
            Captions.Add(f.Text)
            Dim messageField = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Texts.Add(If(messageField IsNot Nothing, CStr(messageField.GetValue(f)), String.Join(vbLf, Descendants(f).Where(Function(c) TypeOf c Is Label OrElse TypeOf c Is TextBoxBase AndAlso c.Visible).Select(Function(c) c.Text))))
            Dim all = Descendants(f).OfType(Of Button).ToList
            Buttons = all.Select(Function(b) b.Text).ToList
            all.First(Function(b) b.Text = click).PerformClick()
            Return
        Next
    End Sub

    Private Shared Iterator Function Descendants(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandChild In Descendants(child)
                Yield grandChild
            Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
