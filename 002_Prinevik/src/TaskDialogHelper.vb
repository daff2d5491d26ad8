Imports WindowsTaskDialog

Public Class TaskDialogHelper

    ''' <summary>
    ''' Each method replaces this shared dialog with a new instance, so it always holds the most
    ''' recently shown dialog until the next call.
    ''' </summary>
    Private Shared tskDlg As TaskDialog
    Private Shared tskDlgResult As TaskDialogCommonButtons
    Private Shared _managerTable As New Hashtable

#Region "STATIC METHODS"

    ''' <summary>
    ''' Conside only the CultureInfo property of Current Thread
    ''' </summary>
    Public Shared Function GetManager(Optional ByVal resFile As String = "") As System.Resources.ResourceManager
        If String.IsNullOrEmpty(resFile) Then
            ' A missing or empty name falls back to the default base name stored in
            ' My.Resources.Resource_DialogMessage.
            resFile = My.Resources.Resource_DialogMessage
        End If

        ' One ResourceManager is created per resource base name and then reused from this table
        ' for the life of the process.
        If Not _managerTable.ContainsKey(resFile) Then
            ' resFile must be the base name of resources embedded in this assembly. A wrong name
            ' only fails later, when GetString looks up a key.
            Dim mng As New System.Resources.ResourceManager(resFile, System.Reflection.Assembly.GetExecutingAssembly)
            _managerTable.Add(resFile, mng)
        End If
        ' Hashtable stores Object, so the cached manager is cast back here.
        Return CType(_managerTable.Item(resFile), System.Resources.ResourceManager)
    End Function

    ''' <summary>
    ''' Show question to user
    ''' </summary>
    ''' <param name="question">Messages to show</param>
    ''' <returns>DialogResult</returns>
    Public Shared Function ShowQuestionMessage(ByVal question As String, ByVal frm As Form) As TaskDialogCommonButtons
        tskDlg = New TaskDialog
        ' GetString looks up the key for the current thread's UI culture and returns Nothing when
        ' the key is absent.
        tskDlg.WindowTitle = GetManager.GetString("Title_Question")
        tskDlg.CustomMainIcon = My.Resources.iconHelp
        tskDlg.Content = question
        tskDlg.CommonButtons = TaskDialogCommonButtons.Yes Or TaskDialogCommonButtons.No
        ' Returns the button the user pressed. Callers compare it with Yes or No.
        Return tskDlg.Show(frm)
    End Function

    ''' <summary>
    ''' Show question to user
    ''' </summary>
    ''' <param name="question">Messages to show</param>
    ''' <returns>DialogResult</returns>
    Public Shared Function ShowQuestionMessageWithoutHandle(ByVal question As String) As TaskDialogCommonButtons
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Question")
        tskDlg.CustomMainIcon = My.Resources.iconHelp
        tskDlg.Content = question
        tskDlg.CommonButtons = TaskDialogCommonButtons.Yes Or TaskDialogCommonButtons.No
        ' IntPtr.Zero gives the dialog no owner window, so it is not tied to any form.
        Return tskDlg.Show(IntPtr.Zero)
    End Function

    ''' <summary>
    ''' Show question to user
    ''' </summary>
    ''' <param name="question">Messages to show</param>
    ''' <returns>DialogResult</returns>
    Public Shared Function ShowQuestionMessage(ByVal question As String, ByVal uctl As UserControl) As TaskDialogCommonButtons
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Question")
        tskDlg.CustomMainIcon = My.Resources.iconHelp
        tskDlg.Content = question
        tskDlg.CommonButtons = TaskDialogCommonButtons.Yes Or TaskDialogCommonButtons.No
        Return tskDlg.Show(uctl)
    End Function

    Public Shared Function ShowQuestionMessageVerified(ByVal question As String, _
                                                       ByVal frm As Form, _
                                                       ByVal verificationText As String, _
                                                       ByRef verificationFlagChecked As Boolean) As TaskDialogCommonButtons
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Question")
        tskDlg.CustomMainIcon = My.Resources.iconHelp
        tskDlg.Content = question
        tskDlg.CommonButtons = TaskDialogCommonButtons.Yes Or TaskDialogCommonButtons.No

        ' The verification text labels the checkbox that the task dialog shows below its content.
        tskDlg.VerificationText = verificationText
        ' verificationFlagChecked is handed on to Show together with the owner form.
        Return tskDlg.Show(frm, verificationFlagChecked)
    End Function

    ''' <summary>
    ''' Show question to user
    ''' </summary>
    ''' <param name="question">Messages to show</param>
    ''' <returns>DialogResult</returns>
    Public Shared Function ShowQuestionMessageWithChoice(ByVal question As String, ByVal frm As Form, ByVal ChoiceButton As List(Of TaskDialogButton)) As TaskDialogCommonButtons
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Question")
        tskDlg.CustomMainIcon = My.Resources.iconHelp
        tskDlg.Content = question
        ' No CommonButtons are set here, so the only buttons are the supplied choices. A Nothing
        ' list fails at ToArray.
        tskDlg.Buttons = ChoiceButton.ToArray
        ' The custom buttons are drawn as command links instead of push buttons.
        tskDlg.UseCommandLinks = True
        Return tskDlg.Show(frm)
    End Function

    ''' <summary>
    ''' Show question to user
    ''' </summary>
    ''' <param name="question">Messages to show</param>
    ''' <returns>DialogResult</returns>
    Public Shared Function ShowQuestionMessageWithChoice(ByVal question As String, ByVal utc As UserControl, ByVal ChoiceButton As List(Of TaskDialogButton)) As TaskDialogCommonButtons
        ' Unlike the Form overload, this one shows a warning title, the stock warning icon and a
        ' fixed main instruction that is not read from resources.
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Warning")
        tskDlg.MainInstruction = "Formattazione non corretta"
        tskDlg.MainIcon = TaskDialogIcon.Warning
        tskDlg.Content = question
        tskDlg.Buttons = ChoiceButton.ToArray
        tskDlg.UseCommandLinks = True
        Return tskDlg.Show(utc)
    End Function

    ''' <summary>
    ''' Show information to user
    ''' </summary>
    ''' <param name="info">Messages to show</param>
    Public Shared Sub ShowInfoMessage(ByVal info As String, ByVal frm As Form)
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Information")
        tskDlg.MainIcon = TaskDialogIcon.Information
        tskDlg.Content = info
        tskDlg.CommonButtons = TaskDialogCommonButtons.Ok
        tskDlg.Show(frm)
    End Sub

    ''' <summary>
    ''' Show information to user
    ''' </summary>
    ''' <param name="info">Messages to show</param>
    Public Shared Sub ShowInfoMessage(ByVal info As String, ByVal uctl As UserControl)
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Information")
        tskDlg.MainIcon = TaskDialogIcon.Information
        tskDlg.Content = info
        tskDlg.CommonButtons = TaskDialogCommonButtons.Ok
        tskDlg.Show(uctl)
    End Sub


    ''' <summary>
    ''' Show a warning dialog to user
    ''' </summary>
    ''' <param name="warning">Messages to show</param>
    Public Shared Sub ShowWarningMessage(ByVal warning As String, ByVal frm As Form)
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Warning")
        tskDlg.MainIcon = TaskDialogIcon.Warning
        tskDlg.Content = warning
        tskDlg.CommonButtons = TaskDialogCommonButtons.Ok
        tskDlg.Show(frm)
    End Sub

    ''' <summary>
    ''' Show a warning dialog to user
    ''' </summary>
    ''' <param name="warning">Messages to show</param>
    Public Shared Sub ShowWarningMessageWithoutHandle(ByVal warning As String)
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Warning")
        tskDlg.MainIcon = TaskDialogIcon.Warning
        tskDlg.Content = warning
        tskDlg.CommonButtons = TaskDialogCommonButtons.Ok
        ' With no owner the warning can appear without any form of this application behind it.
        tskDlg.Show(IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' Show a warning dialog to user, with an expandable information section
    ''' </summary>
    ''' <param name="warning">Messages to show</param>
    ''' <param name="expandedInfo">Messages to show into expandable area</param>
    Public Shared Sub ShowWarningMessage(ByVal warning As String, ByVal expandedInfo As String, ByVal frm As Form)
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Warning")
        tskDlg.MainIcon = TaskDialogIcon.Warning
        tskDlg.Content = warning
        tskDlg.ExpandedInformation = expandedInfo
        tskDlg.CommonButtons = TaskDialogCommonButtons.Ok
        tskDlg.Show(frm)
    End Sub

    ''' <summary>
    ''' Show a generic error message
    ''' </summary>
    Public Shared Sub ShowErrorMessage(ByVal frm As Form)
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Error")
        tskDlg.MainIcon = TaskDialogIcon.Error
        ' This overload has no exception, so the generic localized error text becomes the content
        ' and no main instruction is set.
        tskDlg.Content = GetManager.GetString("Error_MainInstruction")
        tskDlg.CommonButtons = TaskDialogCommonButtons.Ok
        tskDlg.Show(frm)
    End Sub

    ''' <summary>
    ''' Show an error message related to an Exception
    ''' </summary>
    ''' <param name="ex">Exception instance to interpretate</param>
    Public Shared Sub ShowErrorMessage(ByVal ex As Exception, ByVal frm As Form)
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Error")
        tskDlg.MainIcon = TaskDialogIcon.Error
        ' The localized generic text becomes the heading, and the exception details go in the body
        ' below it.
        tskDlg.MainInstruction = GetManager.GetString("Error_MainInstruction")
        ' The exception message is the visible body. Passing Nothing for ex fails here.
        tskDlg.Content = ex.Message
        ' ToString adds the exception type, inner exceptions and stack trace, shown only when the
        ' user expands the section.
        tskDlg.ExpandedInformation = ex.ToString
        tskDlg.CommonButtons = TaskDialogCommonButtons.Ok
        tskDlg.Show(frm)
    End Sub

    ''' <summary>
    ''' Show an error message related to an Exception
    ''' </summary>
    ''' <param name="ex">Exception instance to interpretate</param>
    Public Shared Sub ShowErrorMessage(ByVal ex As Exception, ByVal uctl As UserControl)
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Error")
        tskDlg.MainIcon = TaskDialogIcon.Error
        tskDlg.MainInstruction = GetManager.GetString("Error_MainInstruction")
        tskDlg.Content = ex.Message
        tskDlg.ExpandedInformation = ex.ToString
        tskDlg.CommonButtons = TaskDialogCommonButtons.Ok
        tskDlg.Show(uctl)
    End Sub

    ''' <summary>
    ''' Show an error message related to an Exception
    ''' </summary>
    ''' <param name="ex">Exception instance to interpretate</param>
    Public Shared Sub ShowErrorMessageWithoutHandle(ByVal ex As Exception)
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Error")
        tskDlg.MainIcon = TaskDialogIcon.Error
        tskDlg.MainInstruction = GetManager.GetString("Error_MainInstruction")
        tskDlg.Content = ex.Message
        tskDlg.ExpandedInformation = ex.ToString
        tskDlg.CommonButtons = TaskDialogCommonButtons.Ok
        tskDlg.Show(IntPtr.Zero)
    End Sub


    ''' <summary>
    ''' Show a delete dialog to user
    ''' </summary>
    ''' <param name="deleteInfo">Message to show</param>
    ''' <returns>DialogResult</returns>
    Public Shared Function ShowDeleteMessage(ByVal deleteInfo As String, ByVal frm As Form) As TaskDialogCommonButtons
        tskDlg = New TaskDialog
        tskDlg.WindowTitle = GetManager.GetString("Title_Delete")
        ' The delete confirmation reuses the question icon and the Yes/No buttons, and differs
        ' only in its title.
        tskDlg.CustomMainIcon = My.Resources.iconHelp
        tskDlg.Content = deleteInfo
        tskDlg.CommonButtons = TaskDialogCommonButtons.Yes Or TaskDialogCommonButtons.No
        Return tskDlg.Show(frm)
    End Function

#End Region

End Class
