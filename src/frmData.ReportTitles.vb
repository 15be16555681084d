' Maps the report type chosen in the form's report-type combo box to a decoded text, and turns the
' ticked entries of five sub-report checked lists into strings that end with a separator.
' GetStatusText compares the combo text with a chain of title fields and stores the matching
' result in _statusText, which keeps its value between calls. The five Read*Texts methods share
' one pattern: walk every item of their own checked list, look each ticked item's text up in the
' matching _subReport* list, and append the element just before the match plus a separator. All
' fields are typed Object, so with Option Strict Off the calls on them bind late, at run time.
Option Strict Off
Option Explicit On
Partial Public Class frmData
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Result holder for GetStatusText. It is only overwritten when a title matches, so an
    ''' unmatched selection returns the value left by an earlier call.
    ''' </summary>
    Private _statusText As Object
    ''' <summary>
    ''' Lookup list for ReadItemTexts. The element read is the one just before the ticked text's
    ''' match, so each wanted value must sit directly ahead of the text it is paired with.
    ''' </summary>
    Private _subReportProjects As Object
    Private _subReportEmployees As Object
    Private _subReportTasks As Object
    Private _subReportSubTasks As Object
    Private _subReportExpenses As Object
    ''' <summary>
    ''' This field and the ones after it hold the titles that GetStatusText compares with the
    ''' report-type combo text, in the order of its branches. Each title leads to its own decoded
    ''' result.
    ''' </summary>
    Private _infoLabel As Object
    Private _reportTitle As Object
    Private _dateBox As Object
    Private _projectStatusTitle As Object
    Private _endBox As Object
    Private _businessCostTitle As Object
    Private _clientsTitle As Object
    Private _projectsTitle As Object
    Private _employeeProjectsTitle As Object
    Private _employeeDatesTitle As Object
    Private _datesCompanyTitle As Object
    Private _filterCombo As Object
    Private _expensesClientsTitle As Object
    Private _expensesProjectsTitle As Object
    Private _expensesEmployeesTitle As Object
    Private _clearButton As Object
    Private _amountBox As Object
    Private _emptyTitleThree As Object
    Private _rangeBox As Object
    Private _expenseDatesTitle As Object

    ''' <summary>
    ''' Re-reads the combo text for every test and walks the chain from the top, so the first title
    ''' that compares equal (result 0) decides. If two title fields hold the same text, the later
    ''' branch is never reached. The False argument goes unchanged to CompareTexts on every test.
    ''' </summary>
    Private Function GetStatusText() As String
        If CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _infoLabel, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQA=")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _reportTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MgA=")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _dateBox, False) = 0 Then
            ' For example, if the combo text equals _dateBox, the first two comparisons are
            ' non-zero and this branch assigns its text, skipping all later tests.
            _statusText = NativeLoader.DecodeText("MwA=")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _projectStatusTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("NAA=")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _endBox, False) = 0 Then
            _statusText = NativeLoader.DecodeText("NQA=")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _businessCostTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("NgA=")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _clientsTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("NwA=")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _projectsTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("OAA=")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _employeeProjectsTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("OQA=")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _employeeDatesTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQAwAA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _datesCompanyTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQAxAA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _filterCombo, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQAyAA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _expensesClientsTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQAzAA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _expensesProjectsTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQA0AA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _expensesEmployeesTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQA1AA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _clearButton, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQA2AA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _amountBox, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQA3AA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _emptyTitleThree, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQA4AA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _rangeBox, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MQA5AA==")
        ElseIf CompareTexts(GetComboText(GetComboBoxParentReportType(Me)), _expenseDatesTitle, False) = 0 Then
            _statusText = NativeLoader.DecodeText("MgAwAA==")
        End If
        ' There is no Else branch. When nothing matches, _statusText is left as it was and that
        ' earlier value is converted and returned.
        Return CStr(_statusText)
    End Function

    ''' <summary>
    ''' Builds one text from the ticked entries of the projects sub-report list. Each ticked entry
    ''' adds the _subReportProjects element just before the one that matches its text, followed by the same
    ''' separator every time. A non-empty result therefore always ends with that separator, and
    ''' nothing ticked gives "".
    ''' </summary>
    Private Function ReadItemTexts() As String
        ' Selected holds the position of the ticked text within _subReportProjects, not its
        ' position within the list box.
        Dim numSelected As Integer
        Dim index As Integer
        Dim tempValue As String
        Dim Selected As Integer
        ' Starting from an empty string means a list box with no items at all returns empty,
        ' because the loop below runs zero times when the count is 0.
        ReadItemTexts = ""
        Try
            ' The count comes from the full Items collection, so the loop visits every entry and
            ' tests its tick state by index rather than walking only the checked items.
            numSelected = GetListBoxItemCount(GetCheckedListBoxItems(GetCheckedListBoxProjectsSubReports(Me)))
            index = 0
            For index = 0 To numSelected - 1
                If IsCheckedListItem(GetCheckedListBoxProjectsSubReports(Me), index) Then
                    ' The inner Try isolates each entry. Any exception while looking up or reading
                    ' it is swallowed, so that entry adds nothing and later ticked entries are
                    ' still appended.
                    Try
                        tempValue = CStr(ConvertToText(GetListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxProjectsSubReports(Me)), index)))
                        ' Example: if _subReportProjects holds A, B, C and the ticked text is B at position
                        ' 1, the element at position 0, A, is appended below.
                        Selected = ArrayListIndexOf(_subReportProjects, tempValue)
                        ' The result is rebuilt from the previous result on each pass, so entries
                        ' appear in list-box order, not in _subReportProjects order.
                        ReadItemTexts = CStr(ConcatThreeStrings(ReadItemTexts, ConvertToText(GetListItemAt(_subReportProjects, Selected - 1)), NativeLoader.DecodeText("JQA=")))
                    Catch itemError As Exception
                    End Try
                End If
            Next index
        Catch ex As Exception
            ' Only failures outside the per-entry Try reach here, such as reading the list box
            ' itself. The user sees a warning dialog with this method's own message text.
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAcgBlAGEAZABpAG4AZwAgAEMAaABlAGMAawBMAGkAcwB0AEIAbwB4ACAAKAAyADMANAA4ADIAMAAxACkA"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Resetting the result discards any text already built, so callers get either the
            ' whole string or empty.
            ReadItemTexts = ""
        End Try
    End Function


    ''' <summary>
    ''' Same steps and edge cases as ReadItemTexts, for the employees sub-report list, looking
    ''' entries up in _subReportEmployees.
    ''' </summary>
    Private Function ReadNameTexts() As String
        Dim numSelected As Integer
        Dim index As Integer
        Dim tempValue As String
        Dim Selected As Integer
        ReadNameTexts = ""
        Try
            ' The employees list box is read anew on each call and nothing is cached, so ticks
            ' changed since an earlier call are picked up.
            numSelected = GetListBoxItemCount(GetCheckedListBoxItems(GetCheckedListBoxEmployeesSubReports(Me)))
            index = 0
            For index = 0 To numSelected - 1
                If IsCheckedListItem(GetCheckedListBoxEmployeesSubReports(Me), index) Then
                    Try
                        tempValue = CStr(ConvertToText(GetListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxEmployeesSubReports(Me)), index)))
                        Selected = ArrayListIndexOf(_subReportEmployees, tempValue)
                        ' The lookup uses _subReportEmployees both for finding the ticked text and
                        ' for reading the preceding element, so the two must come from the same
                        ' list.
                        ReadNameTexts = CStr(ConcatThreeStrings(ReadNameTexts, ConvertToText(GetListItemAt(_subReportEmployees, Selected - 1)), NativeLoader.DecodeText("JQA=")))
                    Catch itemError As Exception
                    End Try
                End If
            Next index
        Catch ex As Exception
            ' Like the other readers, this passes a message text unique to this method together
            ' with the caption text that all five share.
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAcgBlAGEAZABpAG4AZwAgAEMAaABlAGMAawBMAGkAcwB0AEIAbwB4ACAAKAAyADMANAA4ADIAMAAyACkA"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ReadNameTexts = ""
        End Try
    End Function


    ''' <summary>
    ''' Same steps and edge cases as ReadItemTexts, for the tasks sub-report list, looking entries
    ''' up in _subReportTasks.
    ''' </summary>
    Private Function ReadPathTexts() As String
        Dim numSelected As Integer
        Dim index As Integer
        Dim tempValue As String
        Dim Selected As Integer
        ReadPathTexts = ""
        Try
            ' As in ReadItemTexts, a count of 0 skips the loop and the empty start value is
            ' returned.
            numSelected = GetListBoxItemCount(GetCheckedListBoxItems(GetCheckedListBoxTasksSubReports(Me)))
            index = 0
            For index = 0 To numSelected - 1
                If IsCheckedListItem(GetCheckedListBoxTasksSubReports(Me), index) Then
                    Try
                        tempValue = CStr(ConvertToText(GetListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxTasksSubReports(Me)), index)))
                        Selected = ArrayListIndexOf(_subReportTasks, tempValue)
                        ' An entry whose lookup throws is skipped silently, so the returned text
                        ' can hold fewer separators than there are ticked items.
                        ReadPathTexts = CStr(ConcatThreeStrings(ReadPathTexts, ConvertToText(GetListItemAt(_subReportTasks, Selected - 1)), NativeLoader.DecodeText("JQA=")))
                    Catch itemError As Exception
                    End Try
                End If
            Next index
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAcgBlAGEAZABpAG4AZwAgAEMAaABlAGMAawBMAGkAcwB0AEIAbwB4ACAAKAAyADMANAA4ADIAMAAzACkA"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ReadPathTexts = ""
        End Try
    End Function


    ''' <summary>
    ''' Same steps and edge cases as ReadItemTexts, for the sub-tasks sub-report list, looking
    ''' entries up in _subReportSubTasks.
    ''' </summary>
    Private Function ReadTagTexts() As String
        Dim numSelected As Integer
        Dim index As Integer
        Dim tempValue As String
        Dim Selected As Integer
        ReadTagTexts = ""
        Try
            ' The sub-tasks list box is re-fetched through its accessor on every use inside the
            ' loop rather than held in a local.
            numSelected = GetListBoxItemCount(GetCheckedListBoxItems(GetCheckedListBoxSubTasksSubReports(Me)))
            index = 0
            For index = 0 To numSelected - 1
                If IsCheckedListItem(GetCheckedListBoxSubTasksSubReports(Me), index) Then
                    Try
                        tempValue = CStr(ConvertToText(GetListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxSubTasksSubReports(Me)), index)))
                        Selected = ArrayListIndexOf(_subReportSubTasks, tempValue)
                        ' Each append adds one element and one separator, so with two ticked
                        ' entries that both resolve, the result is element, separator, element,
                        ' separator.
                        ReadTagTexts = CStr(ConcatThreeStrings(ReadTagTexts, ConvertToText(GetListItemAt(_subReportSubTasks, Selected - 1)), NativeLoader.DecodeText("JQA=")))
                    Catch itemError As Exception
                    End Try
                End If
            Next index
        Catch ex As Exception
            ' A failure here shows its own message and discards any partial text, with the same
            ' caption as the other readers.
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAcgBlAGEAZABpAG4AZwAgAEMAaABlAGMAawBMAGkAcwB0AEIAbwB4ACAAKAAyADMANAA4ADIAMAA0ACkA"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ReadTagTexts = ""
        End Try
    End Function



    ''' <summary>
    ''' Same steps and edge cases as ReadItemTexts, for the expenses sub-report list, looking
    ''' entries up in _subReportExpenses.
    ''' </summary>
    Private Function ReadKeyTexts() As String
        Dim numSelected As Integer
        Dim index As Integer
        Dim tempValue As String
        Dim Selected As Integer
        ReadKeyTexts = ""
        Try
            ' The count is taken once before the loop, so the loop bound does not change even if
            ' the expenses list changes while it runs.
            numSelected = GetListBoxItemCount(GetCheckedListBoxItems(GetCheckedListBoxExpensesSubReports(Me)))
            index = 0
            For index = 0 To numSelected - 1
                If IsCheckedListItem(GetCheckedListBoxExpensesSubReports(Me), index) Then
                    Try
                        tempValue = CStr(ConvertToText(GetListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxExpensesSubReports(Me)), index)))
                        Selected = ArrayListIndexOf(_subReportExpenses, tempValue)
                        ' The returned element comes from _subReportExpenses at the match position
                        ' minus one, for example position 2 when the ticked text is found at
                        ' position 3.
                        ReadKeyTexts = CStr(ConcatThreeStrings(ReadKeyTexts, ConvertToText(GetListItemAt(_subReportExpenses, Selected - 1)), NativeLoader.DecodeText("JQA=")))
                    Catch itemError As Exception
                    End Try
                End If
            Next index
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAcgBlAGEAZABpAG4AZwAgAEMAaABlAGMAawBMAGkAcwB0AEIAbwB4ACAAKAAyADMANAA4ADIAMAA1ACkA"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' This is the same reset as in the other readers, so a failure after some entries were
            ' appended still yields an empty string.
            ReadKeyTexts = ""
        End Try
    End Function

End Class
