' Moves and resizes up to thirteen report columns, each a text box stacked with two labels, when
' the group header initializes. The two lists and the count must be filled before then; the
' handler only reads them, converting each list entry to Single with CSng. The blocks are
' cumulative thresholds rather than alternatives, so a count of n updates columns 0 through n-1 in
' ascending order and leaves the rest untouched.
Imports dbAutoTrack.DataReports
Partial Public Class DataReport1
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    ''' <summary>
    ''' columnLefts holds the Left for each column index. columnWidths holds the Width for the same index. Both need
    ''' at least placedColumnCount entries, or the indexing throws.
    ''' </summary>
    Dim columnLefts As System.Collections.ArrayList
    ''' <summary>
    ''' An entry here pairs with the entry at the same index in columnLefts, and both lists are read
    ''' through CSng, so each entry must be a number or a value convertible to Single, or the
    ''' handler throws an InvalidCastException.
    ''' </summary>
    Dim columnWidths As System.Collections.ArrayList
    ''' <summary>
    ''' Integer fields start at zero, so if nothing assigns this before the header initializes, no
    ''' control moves. Example: a value of 3 reads indexes 0, 1 and 2 of both lists and leaves
    ''' columns 3 to 12 as designed.
    ''' </summary>
    Dim placedColumnCount As Integer
    ''' <summary>
    ''' Runs when GroupHeader1 initializes, so columnLefts, columnWidths and placedColumnCount must be set before then. Columns at
    ''' index placedColumnCount and above keep their designer position and size.
    ''' </summary>
    Private Sub GroupHeader1_Initialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Initialize
        ' A placedColumnCount of zero or less skips every block and leaves the whole layout as designed.
        If placedColumnCount > 0 Then
            ' Column index k drives DbATTextBox(k+1), DbATLabel(k+6) and DbATLabel(k+20); for
            ' index 0 that is DbATTextBox1, DbATLabel6 and DbATLabel20, and all three share one
            ' Left so the column stays aligned.
            Me.DbATTextBox1.Left = CSng(columnLefts(0))
            Me.DbATLabel6.Left = CSng(columnLefts(0))
            Me.DbATLabel20.Left = CSng(columnLefts(0))
            ' If a list is shorter than placedColumnCount, the indexing throws partway through,
            ' and controls already assigned keep their new values while later ones stay as
            ' designed.
            Me.DbATTextBox1.Width = CSng(columnWidths(0))
            Me.DbATLabel6.Width = CSng(columnWidths(0))
            Me.DbATLabel20.Width = CSng(columnWidths(0))
        End If
        ' Each test is a separate If, not ElseIf, so a count of 2 passes both this block and the
        ' one above.
        If placedColumnCount > 1 Then
            Me.DbATTextBox2.Left = CSng(columnLefts(1))
            Me.DbATLabel7.Left = CSng(columnLefts(1))
            Me.DbATLabel21.Left = CSng(columnLefts(1))
            Me.DbATTextBox2.Width = CSng(columnWidths(1))
            Me.DbATLabel7.Width = CSng(columnWidths(1))
            Me.DbATLabel21.Width = CSng(columnWidths(1))
        End If
        If placedColumnCount > 2 Then
            Me.DbATTextBox3.Left = CSng(columnLefts(2))
            Me.DbATLabel8.Left = CSng(columnLefts(2))
            Me.DbATLabel22.Left = CSng(columnLefts(2))
            Me.DbATTextBox3.Width = CSng(columnWidths(2))
            Me.DbATLabel8.Width = CSng(columnWidths(2))
            Me.DbATLabel22.Width = CSng(columnWidths(2))
        End If
        If placedColumnCount > 3 Then
            Me.DbATTextBox4.Left = CSng(columnLefts(3))
            Me.DbATLabel9.Left = CSng(columnLefts(3))
            Me.DbATLabel23.Left = CSng(columnLefts(3))
            Me.DbATTextBox4.Width = CSng(columnWidths(3))
            Me.DbATLabel9.Width = CSng(columnWidths(3))
            Me.DbATLabel23.Width = CSng(columnWidths(3))
        End If
        If placedColumnCount > 4 Then
            Me.DbATTextBox5.Left = CSng(columnLefts(4))
            Me.DbATLabel10.Left = CSng(columnLefts(4))
            Me.DbATLabel24.Left = CSng(columnLefts(4))
            Me.DbATTextBox5.Width = CSng(columnWidths(4))
            Me.DbATLabel10.Width = CSng(columnWidths(4))
            Me.DbATLabel24.Width = CSng(columnWidths(4))
        End If
        ' Worked example of the index rule: index 5 maps to DbATTextBox6, DbATLabel11 and
        ' DbATLabel25.
        If placedColumnCount > 5 Then
            Me.DbATTextBox6.Left = CSng(columnLefts(5))
            Me.DbATLabel11.Left = CSng(columnLefts(5))
            Me.DbATLabel25.Left = CSng(columnLefts(5))
            Me.DbATTextBox6.Width = CSng(columnWidths(5))
            Me.DbATLabel11.Width = CSng(columnWidths(5))
            Me.DbATLabel25.Width = CSng(columnWidths(5))
        End If
        If placedColumnCount > 6 Then
            Me.DbATTextBox7.Left = CSng(columnLefts(6))
            Me.DbATLabel12.Left = CSng(columnLefts(6))
            Me.DbATLabel26.Left = CSng(columnLefts(6))
            Me.DbATTextBox7.Width = CSng(columnWidths(6))
            Me.DbATLabel12.Width = CSng(columnWidths(6))
            Me.DbATLabel26.Width = CSng(columnWidths(6))
        End If
        If placedColumnCount > 7 Then
            Me.DbATTextBox8.Left = CSng(columnLefts(7))
            Me.DbATLabel13.Left = CSng(columnLefts(7))
            Me.DbATLabel27.Left = CSng(columnLefts(7))
            Me.DbATTextBox8.Width = CSng(columnWidths(7))
            Me.DbATLabel13.Width = CSng(columnWidths(7))
            Me.DbATLabel27.Width = CSng(columnWidths(7))
        End If
        If placedColumnCount > 8 Then
            Me.DbATTextBox9.Left = CSng(columnLefts(8))
            Me.DbATLabel14.Left = CSng(columnLefts(8))
            Me.DbATLabel28.Left = CSng(columnLefts(8))
            Me.DbATTextBox9.Width = CSng(columnWidths(8))
            Me.DbATLabel14.Width = CSng(columnWidths(8))
            Me.DbATLabel28.Width = CSng(columnWidths(8))
        End If
        If placedColumnCount > 9 Then
            Me.DbATTextBox10.Left = CSng(columnLefts(9))
            Me.DbATLabel15.Left = CSng(columnLefts(9))
            Me.DbATLabel29.Left = CSng(columnLefts(9))
            Me.DbATTextBox10.Width = CSng(columnWidths(9))
            Me.DbATLabel15.Width = CSng(columnWidths(9))
            Me.DbATLabel29.Width = CSng(columnWidths(9))
        End If
        If placedColumnCount > 10 Then
            Me.DbATTextBox11.Left = CSng(columnLefts(10))
            Me.DbATLabel16.Left = CSng(columnLefts(10))
            Me.DbATLabel30.Left = CSng(columnLefts(10))
            Me.DbATTextBox11.Width = CSng(columnWidths(10))
            Me.DbATLabel16.Width = CSng(columnWidths(10))
            Me.DbATLabel30.Width = CSng(columnWidths(10))
        End If
        If placedColumnCount > 11 Then
            Me.DbATTextBox12.Left = CSng(columnLefts(11))
            Me.DbATLabel17.Left = CSng(columnLefts(11))
            Me.DbATLabel31.Left = CSng(columnLefts(11))
            Me.DbATTextBox12.Width = CSng(columnWidths(11))
            Me.DbATLabel17.Width = CSng(columnWidths(11))
            Me.DbATLabel31.Width = CSng(columnWidths(11))
        End If
        ' Only thirteen columns exist, so a placedColumnCount above 13 has the same effect as 13.
        If placedColumnCount > 12 Then
            ' Index 12 is the last one read, so list entries from index 13 onward are never used.
            Me.DbATTextBox13.Left = CSng(columnLefts(12))
            Me.DbATLabel18.Left = CSng(columnLefts(12))
            Me.DbATLabel32.Left = CSng(columnLefts(12))
            ' Widths come from the same index as the Lefts just above, so the two lists must stay
            ' in step.
            Me.DbATTextBox13.Width = CSng(columnWidths(12))
            Me.DbATLabel18.Width = CSng(columnWidths(12))
            Me.DbATLabel32.Width = CSng(columnWidths(12))
        End If
    End Sub

End Class
