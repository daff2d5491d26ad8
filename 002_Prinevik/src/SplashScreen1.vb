''' <summary>
''' On load, fills the splash labels from the assembly information, falling back to the assembly
''' file name when the title is empty.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' Version.Text serves as the format string, so its placeholders 0 to 3 receive Major,
        ' Minor, Build and Revision.
        Me.Version.Text = System.String.Format(Me.Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
        Me.Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
