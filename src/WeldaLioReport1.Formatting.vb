' Lays out and labels report sections through methods with the standard (sender, EventArgs)
' handler signature. One method writes page text from a running counter and the document's page
' total. Another shows or hides the page header using a one-shot flag. A third positions up to
' thirteen columns of controls from parallel lists of left offsets and widths. They share instance
' state (pageCounter, suppressPageHeader, columnCount, columnLefts, columnWidths), which must be
' set before the methods run.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports dbAutoTrack.DataReports

Partial Public Class WeldaLioReport1
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    ''' <summary>
    ''' Fills two labels on each call: the page-number label from pageCounter, and Label33 from the
    ''' document's maximum page count. The counter advances between the two writes, so successive
    ''' calls show successive values. For example, a counter of 1 displays 1 and leaves 2 for the
    ''' next call.
    ''' </summary>
    Private Sub FormatHeaderLabels(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The decoded format string receives pageCounter as its single argument, so the label
        ' shows the counter's value before this call increments it.
        SetLabelText(GetPageNumberLabel(Me), FormatText(StringDecoder.DecodeText("UABhAGcAZQA6ACAAIAB7ADAAfQA="), pageCounter))
        ' The increment comes after formatting, so the first call displays the counter's starting
        ' value rather than that value plus one.
        pageCounter += 1
        ' The total is read from the report document each time this runs, so the label reflects
        ' the page count the document holds at that moment, appended as a long to the decoded
        ' prefix.
        SetLabelText(GetLabel33(Me), ConcatTwoStrings(StringDecoder.DecodeText("LwAgACAA"), FormatLong(GetDocumentMaxPages(GetReportDocument(Me)))))
    End Sub

    ''' <summary>
    ''' suppressPageHeader works as a one-shot switch: when set, it hides the header for exactly one
    ''' call and clears itself, so the next call shows the header again unless the flag is set anew.
    ''' </summary>
    Private Sub UpdatePageHeaderVisibility(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If suppressPageHeader Then
            ' Clearing the flag here limits suppression to a single occurrence; without it every
            ' later header would also stay hidden.
            suppressPageHeader = False
            SetSectionVisible(GetPageHeader(Me), False)
        Else
            ' The header is shown explicitly because a False visibility set on an earlier call
            ' stays on the section until changed.
            SetSectionVisible(GetPageHeader(Me), True)
        End If
    End Sub

    ''' <summary>
    ''' Each column index from 0 to 12 drives three controls: a text box, a label and a dbAT label.
    ''' All three get the same Left and Width, taken from that index in columnLefts and columnWidths
    ''' and parsed as Single, so they share one horizontal span. A block runs only while columnCount
    ''' exceeds its index. For example, columnCount = 3 runs indexes 0, 1 and 2, and the controls
    ''' for columns four to thirteen keep their designed placement. Zero or a negative count moves
    ''' nothing.
    ''' </summary>
    Private Sub PopulateReportFields(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Precondition: columnLefts and columnWidths must each hold an entry at every index below
        ' columnCount (up to 12), and each entry must parse as a Single.
        If columnCount > 0 Then
            SetControlLeft(GetTextBox1(Me), ParseSingle(GetArrayListItem(columnLefts, 0)))
            SetControlLeft(GetLabel6(Me), ParseSingle(GetArrayListItem(columnLefts, 0)))
            SetControlLeft(GetDbATLabel20(Me), ParseSingle(GetArrayListItem(columnLefts, 0)))
            SetControlWidth(GetTextBox1(Me), ParseSingle(GetArrayListItem(columnWidths, 0)))
            SetControlWidth(GetLabel6(Me), ParseSingle(GetArrayListItem(columnWidths, 0)))
            SetControlWidth(GetDbATLabel20(Me), ParseSingle(GetArrayListItem(columnWidths, 0)))
        End If

        ' Control numbering is offset per index: text box n pairs with Label n+5 and DbATLabel
        ' n+19. Here index 1 uses TextBox2, Label7 and DbATLabel21, and every later block follows
        ' the same pattern.
        If columnCount > 1 Then
            SetControlLeft(GetTextBox2(Me), ParseSingle(GetArrayListItem(columnLefts, 1)))
            SetControlLeft(GetLabel7(Me), ParseSingle(GetArrayListItem(columnLefts, 1)))
            SetControlLeft(GetDbATLabel21(Me), ParseSingle(GetArrayListItem(columnLefts, 1)))
            SetControlWidth(GetTextBox2(Me), ParseSingle(GetArrayListItem(columnWidths, 1)))
            SetControlWidth(GetLabel7(Me), ParseSingle(GetArrayListItem(columnWidths, 1)))
            SetControlWidth(GetDbATLabel21(Me), ParseSingle(GetArrayListItem(columnWidths, 1)))
        End If

        If columnCount > 2 Then
            SetControlLeft(GetTextBox3(Me), ParseSingle(GetArrayListItem(columnLefts, 2)))
            SetControlLeft(GetLabel8(Me), ParseSingle(GetArrayListItem(columnLefts, 2)))
            SetControlLeft(GetDbATLabel22(Me), ParseSingle(GetArrayListItem(columnLefts, 2)))
            SetControlWidth(GetTextBox3(Me), ParseSingle(GetArrayListItem(columnWidths, 2)))
            SetControlWidth(GetLabel8(Me), ParseSingle(GetArrayListItem(columnWidths, 2)))
            SetControlWidth(GetDbATLabel22(Me), ParseSingle(GetArrayListItem(columnWidths, 2)))
        End If

        If columnCount > 3 Then
            SetControlLeft(GetTextBox4(Me), ParseSingle(GetArrayListItem(columnLefts, 3)))
            SetControlLeft(GetLabel9(Me), ParseSingle(GetArrayListItem(columnLefts, 3)))
            SetControlLeft(GetDbATLabel23(Me), ParseSingle(GetArrayListItem(columnLefts, 3)))
            SetControlWidth(GetTextBox4(Me), ParseSingle(GetArrayListItem(columnWidths, 3)))
            SetControlWidth(GetLabel9(Me), ParseSingle(GetArrayListItem(columnWidths, 3)))
            SetControlWidth(GetDbATLabel23(Me), ParseSingle(GetArrayListItem(columnWidths, 3)))
        End If

        If columnCount > 4 Then
            SetControlLeft(GetTextBox5(Me), ParseSingle(GetArrayListItem(columnLefts, 4)))
            SetControlLeft(GetLabel10(Me), ParseSingle(GetArrayListItem(columnLefts, 4)))
            SetControlLeft(GetDbATLabel24(Me), ParseSingle(GetArrayListItem(columnLefts, 4)))
            SetControlWidth(GetTextBox5(Me), ParseSingle(GetArrayListItem(columnWidths, 4)))
            SetControlWidth(GetLabel10(Me), ParseSingle(GetArrayListItem(columnWidths, 4)))
            SetControlWidth(GetDbATLabel24(Me), ParseSingle(GetArrayListItem(columnWidths, 4)))
        End If

        If columnCount > 5 Then
            SetControlLeft(GetTextBox6(Me), ParseSingle(GetArrayListItem(columnLefts, 5)))
            SetControlLeft(GetLabel11(Me), ParseSingle(GetArrayListItem(columnLefts, 5)))
            SetControlLeft(GetDbATLabel25(Me), ParseSingle(GetArrayListItem(columnLefts, 5)))
            SetControlWidth(GetTextBox6(Me), ParseSingle(GetArrayListItem(columnWidths, 5)))
            SetControlWidth(GetLabel11(Me), ParseSingle(GetArrayListItem(columnWidths, 5)))
            SetControlWidth(GetDbATLabel25(Me), ParseSingle(GetArrayListItem(columnWidths, 5)))
        End If

        If columnCount > 6 Then
            SetControlLeft(GetTextBox7(Me), ParseSingle(GetArrayListItem(columnLefts, 6)))
            SetControlLeft(GetLabel12(Me), ParseSingle(GetArrayListItem(columnLefts, 6)))
            SetControlLeft(GetDbATLabel26(Me), ParseSingle(GetArrayListItem(columnLefts, 6)))
            SetControlWidth(GetTextBox7(Me), ParseSingle(GetArrayListItem(columnWidths, 6)))
            SetControlWidth(GetLabel12(Me), ParseSingle(GetArrayListItem(columnWidths, 6)))
            SetControlWidth(GetDbATLabel26(Me), ParseSingle(GetArrayListItem(columnWidths, 6)))
        End If

        If columnCount > 7 Then
            SetControlLeft(GetTextBox8(Me), ParseSingle(GetArrayListItem(columnLefts, 7)))
            SetControlLeft(GetLabel13(Me), ParseSingle(GetArrayListItem(columnLefts, 7)))
            SetControlLeft(GetDbATLabel27(Me), ParseSingle(GetArrayListItem(columnLefts, 7)))
            SetControlWidth(GetTextBox8(Me), ParseSingle(GetArrayListItem(columnWidths, 7)))
            SetControlWidth(GetLabel13(Me), ParseSingle(GetArrayListItem(columnWidths, 7)))
            SetControlWidth(GetDbATLabel27(Me), ParseSingle(GetArrayListItem(columnWidths, 7)))
        End If

        If columnCount > 8 Then
            SetControlLeft(GetTextBox9(Me), ParseSingle(GetArrayListItem(columnLefts, 8)))
            SetControlLeft(GetLabel14(Me), ParseSingle(GetArrayListItem(columnLefts, 8)))
            SetControlLeft(GetDbATLabel28(Me), ParseSingle(GetArrayListItem(columnLefts, 8)))
            SetControlWidth(GetTextBox9(Me), ParseSingle(GetArrayListItem(columnWidths, 8)))
            SetControlWidth(GetLabel14(Me), ParseSingle(GetArrayListItem(columnWidths, 8)))
            SetControlWidth(GetDbATLabel28(Me), ParseSingle(GetArrayListItem(columnWidths, 8)))
        End If

        If columnCount > 9 Then
            SetControlLeft(GetTextBox10(Me), ParseSingle(GetArrayListItem(columnLefts, 9)))
            SetControlLeft(GetLabel15(Me), ParseSingle(GetArrayListItem(columnLefts, 9)))
            SetControlLeft(GetDbATLabel29(Me), ParseSingle(GetArrayListItem(columnLefts, 9)))
            SetControlWidth(GetTextBox10(Me), ParseSingle(GetArrayListItem(columnWidths, 9)))
            SetControlWidth(GetLabel15(Me), ParseSingle(GetArrayListItem(columnWidths, 9)))
            SetControlWidth(GetDbATLabel29(Me), ParseSingle(GetArrayListItem(columnWidths, 9)))
        End If

        If columnCount > 10 Then
            SetControlLeft(GetTextBox11(Me), ParseSingle(GetArrayListItem(columnLefts, 10)))
            SetControlLeft(GetLabel16(Me), ParseSingle(GetArrayListItem(columnLefts, 10)))
            SetControlLeft(GetDbATLabel30(Me), ParseSingle(GetArrayListItem(columnLefts, 10)))
            SetControlWidth(GetTextBox11(Me), ParseSingle(GetArrayListItem(columnWidths, 10)))
            SetControlWidth(GetLabel16(Me), ParseSingle(GetArrayListItem(columnWidths, 10)))
            SetControlWidth(GetDbATLabel30(Me), ParseSingle(GetArrayListItem(columnWidths, 10)))
        End If

        If columnCount > 11 Then
            SetControlLeft(GetTextBox12(Me), ParseSingle(GetArrayListItem(columnLefts, 11)))
            SetControlLeft(GetLabel17(Me), ParseSingle(GetArrayListItem(columnLefts, 11)))
            SetControlLeft(GetDbATLabel31(Me), ParseSingle(GetArrayListItem(columnLefts, 11)))
            SetControlWidth(GetTextBox12(Me), ParseSingle(GetArrayListItem(columnWidths, 11)))
            SetControlWidth(GetLabel17(Me), ParseSingle(GetArrayListItem(columnWidths, 11)))
            SetControlWidth(GetDbATLabel31(Me), ParseSingle(GetArrayListItem(columnWidths, 11)))
        End If

        ' This is the last block, so entries at index 13 and above in either list are never read,
        ' whatever columnCount holds.
        If columnCount > 12 Then
            SetControlLeft(GetTextBox13(Me), ParseSingle(GetArrayListItem(columnLefts, 12)))
            SetControlLeft(GetLabel18(Me), ParseSingle(GetArrayListItem(columnLefts, 12)))
            SetControlLeft(GetDbATLabel32(Me), ParseSingle(GetArrayListItem(columnLefts, 12)))
            SetControlWidth(GetTextBox13(Me), ParseSingle(GetArrayListItem(columnWidths, 12)))
            SetControlWidth(GetLabel18(Me), ParseSingle(GetArrayListItem(columnWidths, 12)))
            SetControlWidth(GetDbATLabel32(Me), ParseSingle(GetArrayListItem(columnWidths, 12)))
        End If
    End Sub

    Private Sub HandleEmptyFormat(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
