Imports PrilavelUtil2

Public Class XPStyleManagerTests
    Private Class MyButton
        Inherits Button
    End Class

    <Fact>
    Public Sub ApplicaXPStyle_ReachesNestedControlsByExactType()
        Using form As New Form
            ' The button inside a group inside a panel tests the recursion, and MyButton derives
            ' from Button to test that matching is by exact type.
            Dim panel As New Panel, group As New GroupBox, button As New Button, derived As New MyButton
            Dim tabs As New TabControl, page As New TabPage
            group.Controls.Add(button)
            panel.Controls.AddRange({group, derived})
            tabs.TabPages.Add(page)
            form.Controls.AddRange({panel, tabs})
            XPStyleManager.ApplicaXPStyle(form)
            Assert.Equal(FlatStyle.System, button.FlatStyle)
            Assert.Equal(FlatStyle.System, group.FlatStyle)
            Assert.Equal(FlatStyle.Standard, derived.FlatStyle)
            ' A tab page gets a background colour rather than a flat style.
            Assert.Equal(SystemColors.ControlLightLight, page.BackColor)
        End Using
    End Sub
End Class
