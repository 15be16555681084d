Imports dbAutoTrack.DataReports
Partial Public Class DataReport1
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    ''' <summary>
    ''' cct holds the Left for each column index. ccu holds the Width for the same index. Both need
    ''' at least ccw entries, or the indexing throws.
    ''' </summary>
    Dim cct As System.Collections.ArrayList
    Dim ccu As System.Collections.ArrayList
    Dim ccw As Integer
    ''' <summary>
    ''' Runs when GroupHeader1 initializes, so cct, ccu and ccw must be set before then. Columns at
    ''' index ccw and above keep their designer position and size.
    ''' </summary>
    Private Sub GroupHeader1_Initialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Initialize
        ' A ccw of zero or less skips every block and leaves the whole layout as designed.
        If ccw > 0 Then
            ' Each entry passes through CSng, so it must convert to Single. Numbers convert
            ' directly, numeric strings use the current culture, and anything else throws
            ' InvalidCastException.
            Me.DbATTextBox1.Left = CSng(cct(0))
            ' The detail text box and the two labels get the same Left and Width, so header,
            ' detail and footer stay aligned. For example, column 3 reads index 2 and moves
            ' DbATTextBox3, DbATLabel8 and DbATLabel22.
            Me.DbATLabel6.Left = CSng(cct(0))
            Me.DbATLabel20.Left = CSng(cct(0))
            Me.DbATTextBox1.Width = CSng(ccu(0))
            Me.DbATLabel6.Width = CSng(ccu(0))
            Me.DbATLabel20.Width = CSng(ccu(0))
        End If
        If ccw > 1 Then
            Me.DbATTextBox2.Left = CSng(cct(1))
            Me.DbATLabel7.Left = CSng(cct(1))
            Me.DbATLabel21.Left = CSng(cct(1))
            Me.DbATTextBox2.Width = CSng(ccu(1))
            Me.DbATLabel7.Width = CSng(ccu(1))
            Me.DbATLabel21.Width = CSng(ccu(1))
        End If
        If ccw > 2 Then
            Me.DbATTextBox3.Left = CSng(cct(2))
            Me.DbATLabel8.Left = CSng(cct(2))
            Me.DbATLabel22.Left = CSng(cct(2))
            Me.DbATTextBox3.Width = CSng(ccu(2))
            Me.DbATLabel8.Width = CSng(ccu(2))
            Me.DbATLabel22.Width = CSng(ccu(2))
        End If
        If ccw > 3 Then
            Me.DbATTextBox4.Left = CSng(cct(3))
            Me.DbATLabel9.Left = CSng(cct(3))
            Me.DbATLabel23.Left = CSng(cct(3))
            Me.DbATTextBox4.Width = CSng(ccu(3))
            Me.DbATLabel9.Width = CSng(ccu(3))
            Me.DbATLabel23.Width = CSng(ccu(3))
        End If
        If ccw > 4 Then
            Me.DbATTextBox5.Left = CSng(cct(4))
            Me.DbATLabel10.Left = CSng(cct(4))
            Me.DbATLabel24.Left = CSng(cct(4))
            Me.DbATTextBox5.Width = CSng(ccu(4))
            Me.DbATLabel10.Width = CSng(ccu(4))
            Me.DbATLabel24.Width = CSng(ccu(4))
        End If
        If ccw > 5 Then
            Me.DbATTextBox6.Left = CSng(cct(5))
            Me.DbATLabel11.Left = CSng(cct(5))
            Me.DbATLabel25.Left = CSng(cct(5))
            Me.DbATTextBox6.Width = CSng(ccu(5))
            Me.DbATLabel11.Width = CSng(ccu(5))
            Me.DbATLabel25.Width = CSng(ccu(5))
        End If
        If ccw > 6 Then
            Me.DbATTextBox7.Left = CSng(cct(6))
            Me.DbATLabel12.Left = CSng(cct(6))
            Me.DbATLabel26.Left = CSng(cct(6))
            Me.DbATTextBox7.Width = CSng(ccu(6))
            Me.DbATLabel12.Width = CSng(ccu(6))
            Me.DbATLabel26.Width = CSng(ccu(6))
        End If
        If ccw > 7 Then
            Me.DbATTextBox8.Left = CSng(cct(7))
            Me.DbATLabel13.Left = CSng(cct(7))
            Me.DbATLabel27.Left = CSng(cct(7))
            Me.DbATTextBox8.Width = CSng(ccu(7))
            Me.DbATLabel13.Width = CSng(ccu(7))
            Me.DbATLabel27.Width = CSng(ccu(7))
        End If
        If ccw > 8 Then
            Me.DbATTextBox9.Left = CSng(cct(8))
            Me.DbATLabel14.Left = CSng(cct(8))
            Me.DbATLabel28.Left = CSng(cct(8))
            Me.DbATTextBox9.Width = CSng(ccu(8))
            Me.DbATLabel14.Width = CSng(ccu(8))
            Me.DbATLabel28.Width = CSng(ccu(8))
        End If
        If ccw > 9 Then
            Me.DbATTextBox10.Left = CSng(cct(9))
            Me.DbATLabel15.Left = CSng(cct(9))
            Me.DbATLabel29.Left = CSng(cct(9))
            Me.DbATTextBox10.Width = CSng(ccu(9))
            Me.DbATLabel15.Width = CSng(ccu(9))
            Me.DbATLabel29.Width = CSng(ccu(9))
        End If
        If ccw > 10 Then
            Me.DbATTextBox11.Left = CSng(cct(10))
            Me.DbATLabel16.Left = CSng(cct(10))
            Me.DbATLabel30.Left = CSng(cct(10))
            Me.DbATTextBox11.Width = CSng(ccu(10))
            Me.DbATLabel16.Width = CSng(ccu(10))
            Me.DbATLabel30.Width = CSng(ccu(10))
        End If
        If ccw > 11 Then
            Me.DbATTextBox12.Left = CSng(cct(11))
            Me.DbATLabel17.Left = CSng(cct(11))
            Me.DbATLabel31.Left = CSng(cct(11))
            Me.DbATTextBox12.Width = CSng(ccu(11))
            Me.DbATLabel17.Width = CSng(ccu(11))
            Me.DbATLabel31.Width = CSng(ccu(11))
        End If
        ' Only thirteen columns exist, so a ccw above 13 has the same effect as 13.
        If ccw > 12 Then
            Me.DbATTextBox13.Left = CSng(cct(12))
            Me.DbATLabel18.Left = CSng(cct(12))
            Me.DbATLabel32.Left = CSng(cct(12))
            Me.DbATTextBox13.Width = CSng(ccu(12))
            Me.DbATLabel18.Width = CSng(ccu(12))
            Me.DbATLabel32.Width = CSng(ccu(12))
        End If
    End Sub

End Class
