' Stand-in for the TaskDialog wrapper (which calls comctl32, a Windows DLL): the types and members
' this project calls, showing the task dialog as a modal Windows Forms dialog.

<Flags>
Public Enum TaskDialogCommonButtons
    None = 0
    Ok = 1
    Yes = 2
    No = 4
    Cancel = 8
    Retry = 16
    Close = 32
End Enum

Public Enum TaskDialogIcon
    None = 0
    Information
    Warning
    [Error]
    Shield
End Enum

Public Class TaskDialogButton
    Public Property ButtonId As Integer
    Public Property ButtonText As String
End Class

Public Class TaskDialog
    Private Shared ReadOnly CommonButtonTexts As New Dictionary(Of TaskDialogCommonButtons, String) From {
        {TaskDialogCommonButtons.Ok, "OK"}, {TaskDialogCommonButtons.Yes, "Sì"}, {TaskDialogCommonButtons.No, "No"},
        {TaskDialogCommonButtons.Retry, "Riprova"}, {TaskDialogCommonButtons.Cancel, "Annulla"}, {TaskDialogCommonButtons.Close, "Chiudi"}}

    Public Property WindowTitle As String
    Public Property MainInstruction As String
    Public Property Content As String
    Public Property ExpandedInformation As String
    Public Property VerificationText As String
    Public Property MainIcon As TaskDialogIcon
    Public Property CustomMainIcon As Icon
    Public Property CommonButtons As TaskDialogCommonButtons
    Public Property Buttons As TaskDialogButton() = {}
    Public Property UseCommandLinks As Boolean

    ''' <summary>Shows the dialog and returns the pressed button: a TaskDialogCommonButtons value or a custom ButtonId.</summary>
    Public Function Show(owner As IWin32Window) As Integer
        Dim verified As Boolean
        Return Show(owner, verified)
    End Function

    Public Function Show(hwndOwner As IntPtr) As Integer
        ' The window handle is ignored here, so the dialog opens with no owner and centred on the
        ' screen, whereas the Windows task dialog uses this handle as its owner window.
        Return Show(CType(Nothing, IWin32Window))
    End Function

    Public Function Show(owner As IWin32Window, ByRef verificationFlagChecked As Boolean) As Integer
        Using dlg As New Form With {.Text = WindowTitle, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False,
                                    .MaximizeBox = False, .ShowInTaskbar = False, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink,
                                    .StartPosition = If(owner Is Nothing, FormStartPosition.CenterScreen, FormStartPosition.CenterParent)}
            Dim layout As New TableLayoutPanel With {.ColumnCount = 2, .AutoSize = True, .Dock = DockStyle.Fill, .Padding = New Padding(10)}
            Dim icon As Icon = If(CustomMainIcon, SystemIconFor(MainIcon))
            If icon IsNot Nothing Then layout.Controls.Add(New PictureBox With {.Image = icon.ToBitmap, .SizeMode = PictureBoxSizeMode.AutoSize}, 0, 0)
            Dim texts As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoSize = True}
            If Not String.IsNullOrEmpty(MainInstruction) Then
                texts.Controls.Add(New Label With {.Text = MainInstruction, .AutoSize = True, .MaximumSize = New Size(480, 0),
                                                   .Font = New Font(dlg.Font.FontFamily, 11, FontStyle.Bold), .ForeColor = Color.Navy})
            End If
            texts.Controls.Add(New Label With {.Text = Content, .AutoSize = True, .MaximumSize = New Size(480, 0)})
            Dim verification As New CheckBox With {.Text = VerificationText, .AutoSize = True, .Checked = verificationFlagChecked}
            If Not String.IsNullOrEmpty(VerificationText) Then texts.Controls.Add(verification)
            If Not String.IsNullOrEmpty(ExpandedInformation) Then
                Dim details As New TextBox With {.Text = ExpandedInformation, .Multiline = True, .ReadOnly = True,
                                                 .ScrollBars = ScrollBars.Both, .Size = New Size(480, 160), .Visible = False}
                Dim toggle As New LinkLabel With {.Text = "Mostra dettagli", .AutoSize = True}
                AddHandler toggle.LinkClicked, Sub() details.Visible = Not details.Visible
                texts.Controls.Add(toggle)
                texts.Controls.Add(details)
            End If
            layout.Controls.Add(texts, 1, 0)

            Dim bar As New FlowLayoutPanel With {.FlowDirection = If(UseCommandLinks, FlowDirection.TopDown, FlowDirection.RightToLeft),
                                                 .AutoSize = True, .Dock = DockStyle.Fill}
            Dim result As Integer = 0
            Dim addButton = Sub(id As Integer, text As String)
                                Dim b As New Button With {.Text = text, .AutoSize = True}
                                AddHandler b.Click, Sub()
                                                        result = id
                                                        dlg.DialogResult = DialogResult.OK
                                                    End Sub
                                bar.Controls.Add(b)
                            End Sub
            For Each custom In Buttons
                addButton(custom.ButtonId, custom.ButtonText)
            Next
            For Each kind In CommonButtonTexts.Keys.Reverse
                If CommonButtons.HasFlag(kind) Then addButton(kind, CommonButtonTexts(kind))
            Next
            If bar.Controls.Count = 0 Then addButton(TaskDialogCommonButtons.Ok, CommonButtonTexts(TaskDialogCommonButtons.Ok))
            layout.Controls.Add(bar, 0, 1)
            layout.SetColumnSpan(bar, 2)
            dlg.Controls.Add(layout)

            dlg.ShowDialog(owner)
            verificationFlagChecked = verification.Checked
            Return result
        End Using
    End Function

    Private Shared Function SystemIconFor(kind As TaskDialogIcon) As Icon
        Select Case kind
            Case TaskDialogIcon.Information : Return SystemIcons.Information
            Case TaskDialogIcon.Warning : Return SystemIcons.Warning
            Case TaskDialogIcon.Error : Return SystemIcons.Error
            Case TaskDialogIcon.Shield : Return SystemIcons.Shield
            Case Else : Return Nothing
        End Select
    End Function
End Class
