''' <summary>
''' Shows the local home.htm page from the application folder.
''' </summary>
Public Class HomePage
    Private Sub HomePage_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.wbHome.Navigate(My.Application.Info.DirectoryPath & "/html/home.htm")
    End Sub
End Class
