' Gives the settings form a set of shared helpers that take loosely typed Object arguments, cast
' them with DirectCast to a concrete type, and forward to a single member of that type: strings,
' timers, radio buttons, tab controls, the folder browser, file copying, help, and members of
' frmMain and frmBigPopUp. The helpers share no state and need no call order. A wrong runtime type
' raises InvalidCastException. Nothing gets through the cast and then fails on the member access.
' NoInlining keeps each helper as its own call frame.
Imports System.Drawing.Drawing2D
Imports System.Runtime.CompilerServices
Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function StringEndsWith(ByVal text As Object, ByVal suffix As Object) As Boolean
        ' The comparison is culture-sensitive and uses the current culture; a Nothing suffix
        ' raises ArgumentNullException.
        Return DirectCast(text, String).EndsWith(DirectCast(suffix, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerCountForVerifyPopup(ByVal mainForm As Object) As Object
        ' The member's value is returned as Object, so a value type arrives boxed and callers must
        ' cast it back.
        Return DirectCast(mainForm, frmMain).TimerCountForVerifyPopup
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTimerInterval(ByVal timer As Object, ByVal interval As Integer)
        ' Windows Forms rejects an interval of zero or less with ArgumentOutOfRangeException.
        DirectCast(timer, System.Windows.Forms.Timer).Interval = interval
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsRadioButtonChecked(ByVal radioButton As Object) As Boolean
        Return DirectCast(radioButton, RadioButton).Checked
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStringLength(ByVal text As Object) As Integer
        Return DirectCast(text, String).Length
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function TruncateString(ByVal text As Object, ByVal startIndex As Integer) As Object
        ' Keeps only the first startIndex characters, so "abcdef" with 3 gives "abc". An index
        ' equal to the length returns the text unchanged, and a larger index throws.
        Return DirectCast(text, String).Remove(startIndex)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFolderBrowserDialog(ByVal settingsForm As Object) As Object
        Return DirectCast(settingsForm, frmApplicationSettings).FolderBrowserDialog1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetSelectedPath(ByVal dialog As Object, ByVal path As Object)
        ' Setting this before the dialog is shown makes the browser open at that folder.
        DirectCast(dialog, FolderBrowserDialog).SelectedPath = DirectCast(path, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectedPath(ByVal dialog As Object) As Object
        Return DirectCast(dialog, FolderBrowserDialog).SelectedPath
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrentDateTime() As DateTime
        ' Now is local time, not UTC.
        Return Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveTaskEndTime(ByVal popUp As Object, ByVal value As DateTime)
        ' Passes the timestamp taken by the caller, so the popup records that moment rather than
        ' reading the clock itself.
        DirectCast(popUp, frmBigPopUp).SaveTaskEndTime(value)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyComputer() As Object
        Return My.Computer
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFileSystem(ByVal computer As Object) As Object
        ' My.Computer in a Windows Forms project derives from ServerComputer, so this cast holds
        ' for the value from GetMyComputer.
        Return DirectCast(computer, Microsoft.VisualBasic.Devices.ServerComputer).FileSystem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CopyFileWithOverwrite(ByVal fileSystem As Object, ByVal sourceFileName As Object, ByVal destinationFileName As Object, ByVal overwrite As Boolean)
        ' If overwrite is False and the destination exists, CopyFile raises IOException instead of
        ' replacing it.
        DirectCast(fileSystem, Microsoft.VisualBasic.MyServices.FileSystemProxy).CopyFile(DirectCast(sourceFileName, String), DirectCast(destinationFileName, String), overwrite)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectedTabIndex(ByVal tabControl As Object) As Integer
        ' Returns -1 when no tab is selected.
        Return DirectCast(tabControl, TabControl).SelectedIndex
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowContextHelp(ByVal parent As Object, ByVal url As Object, ByVal navigator As HelpNavigator, ByVal parameter As Object)
        ' The parameter object is passed unchanged to Help.ShowHelp, so its meaning depends on the
        ' navigator value chosen.
        Help.ShowHelp(DirectCast(parent, Control), DirectCast(url, String), navigator, parameter)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectTabComboBox(ByVal popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxProjectListProjectTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadPopUpRows(ByVal popUp As Object)
        ' Each combo-box getter above has a matching reload helper like this one, which rebuilds
        ' that tab's project list on the popup.
        DirectCast(popUp, frmBigPopUp).LoadProjectTabProjects()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAwayTabComboBox(ByVal popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxProjectListAwayTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadAlternateRows(ByVal popUp As Object)
        DirectCast(popUp, frmBigPopUp).LoadAwayTabProjects()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTabComboBox(ByVal popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxProjectListExpensesTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeCheckRowMatches(ByVal popUp As Object)
        ' Despite its name, this reloads the expenses tab's project list.
        DirectCast(popUp, frmBigPopUp).LoadExpensesTabProjects()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RemoveStringRange(ByVal text As Object, ByVal startIndex As Integer, ByVal count As Integer) As Object
        ' Cuts count characters starting at startIndex, so "abcdef" with 1 and 2 gives "adef". A
        ' range that runs past the end throws ArgumentOutOfRangeException.
        Return DirectCast(text, String).Remove(startIndex, count)
    End Function
End Class
