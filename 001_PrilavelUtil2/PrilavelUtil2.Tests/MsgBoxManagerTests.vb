Imports PrilavelUtil2

Public Class MsgBoxManagerTests
    <Fact>
    Public Sub SaveData_AsksYesNoCancel_AndReturnsTheChoice()
        ' DialogAnswer clicks No on the dialog as soon as it appears, and ShowMessage returns the
        ' button that was chosen.
        Using answer As New DialogAnswer("No")
            Assert.Equal(DialogResult.No, MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.SaveData))
            Assert.Equal({MsgBoxManager.MSGBOX_SAVEDATA_CAP}, answer.Captions)
            Assert.Equal({"Yes", "No", "Cancel"}, answer.Buttons)
        End Using
    End Sub

    <Fact>
    Public Sub ProcFail_ShowsOkOnly_AndReturnsNone()
        Using answer As New DialogAnswer("OK")
            ' ProcFail offers only OK and returns None rather than the OK result.
            Assert.Equal(DialogResult.None, MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.ProcFail))
            Assert.Equal({MsgBoxManager.MSGBOX_PROCFAIL_CAP}, answer.Captions)
            Assert.Equal({"OK"}, answer.Buttons)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteData_WithNote_AsksYesNo_OtherKindsShowNothing()
        Using answer As New DialogAnswer("Yes")
            Assert.Equal(DialogResult.Yes, MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.DeleteData, "del cliente"))
            Assert.Equal({"Yes", "No"}, answer.Buttons)
            ' The note only applies to DeleteData: SaveData with a note shows no dialog, which the
            ' single recorded caption confirms.
            Assert.Equal(DialogResult.None, MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.SaveData, "x"))
            Assert.Single(answer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub CustomText_UsesTheInformationCaptionAndGivenButtons()
        Using answer As New DialogAnswer("Cancel")
            ' A custom text takes the custom caption whatever icon and buttons are passed.
            Assert.Equal(DialogResult.Cancel, MsgBoxManager.ShowMessage("testo", MessageBoxIcon.Warning, MessageBoxButtons.OKCancel))
            Assert.Equal({MsgBoxManager.MSGBOX_CUSTOM_CAP}, answer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub Exception_ShowsTheKindThenTheDetails()
        Using answer As New DialogAnswer("OK")
            MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.MissData, New InvalidOperationException("guasto"))
            ' An exception shows two dialogs in turn: the message for its kind first, then the
            ' exception details; the one OK answer covers both.
            Assert.Equal({MsgBoxManager.MSGBOX_MISSDATA_CAP, MsgBoxManager.MSGBOX_EXCEPTION_CAP}, answer.Captions)
        End Using
    End Sub
End Class
