' Copies a fixed set of per-mode, per-band counter fields into an 8-row grid, recomputes only the
' grand total, shades the label column and total cells, then refreshes the other charts and tables
' and rewrites the form's captions. Rows 0 to 6 take the CW, FT4, FT8, PSK, RTTY, SSB and Others
' counters and row 7 takes the *All counters. The counters and the temp* strings must already be
' filled before ShowTable runs, since it only reads them apart from numTotalAll and the two
' placeholder substitutions.
Partial Public Class Form1
    Inherits Form


    Private Sub ShowTable()
        ' The grand total is the sum of the seven per-mode totals, not of row 7's band cells; for
        ' example CW 10, FT8 25 and every other mode 0 give 35. None of the other *All fields is
        ' recalculated here.
        numTotalAll = numTotalCW + numTotalFT4 + numTotalFT8 + numTotalPSK + numTotalRTTY + numTotalSSB + numTotalOthers

        ' The grid must already hold at least 8 rows and 13 columns, or Rows(7) or Cells(12)
        ' throws. Column 0 is never given a value here, only a colour.
        With DataGridView1
            ' Each row follows the same column order: the 160, 80, 40, 30, 20, 17, 15, 12, 10 and
            ' 6 counters in columns 1 to 10, the Others counter in 11 and the row total in 12.
            .Rows(0).Cells(1).Value = num160CW
            .Rows(0).Cells(2).Value = num80CW
            .Rows(0).Cells(3).Value = num40CW
            .Rows(0).Cells(4).Value = num30CW
            .Rows(0).Cells(5).Value = num20CW
            .Rows(0).Cells(6).Value = num17CW
            .Rows(0).Cells(7).Value = num15CW
            .Rows(0).Cells(8).Value = num12CW
            .Rows(0).Cells(9).Value = num10CW
            .Rows(0).Cells(10).Value = num6CW
            .Rows(0).Cells(11).Value = numOthersCW
            .Rows(0).Cells(12).Value = numTotalCW

            .Rows(1).Cells(1).Value = num160FT4
            .Rows(1).Cells(2).Value = num80FT4
            .Rows(1).Cells(3).Value = num40FT4
            .Rows(1).Cells(4).Value = num30FT4
            .Rows(1).Cells(5).Value = num20FT4
            .Rows(1).Cells(6).Value = num17FT4
            .Rows(1).Cells(7).Value = num15FT4
            .Rows(1).Cells(8).Value = num12FT4
            .Rows(1).Cells(9).Value = num10FT4
            .Rows(1).Cells(10).Value = num6FT4
            .Rows(1).Cells(11).Value = numOthersFT4
            .Rows(1).Cells(12).Value = numTotalFT4

            .Rows(2).Cells(1).Value = num160FT8
            .Rows(2).Cells(2).Value = num80FT8
            .Rows(2).Cells(3).Value = num40FT8
            .Rows(2).Cells(4).Value = num30FT8
            .Rows(2).Cells(5).Value = num20FT8
            .Rows(2).Cells(6).Value = num17FT8
            .Rows(2).Cells(7).Value = num15FT8
            .Rows(2).Cells(8).Value = num12FT8
            .Rows(2).Cells(9).Value = num10FT8
            .Rows(2).Cells(10).Value = num6FT8
            .Rows(2).Cells(11).Value = numOthersFT8
            .Rows(2).Cells(12).Value = numTotalFT8

            .Rows(3).Cells(1).Value = num160PSK
            .Rows(3).Cells(2).Value = num80PSK
            .Rows(3).Cells(3).Value = num40PSK
            .Rows(3).Cells(4).Value = num30PSK
            .Rows(3).Cells(5).Value = num20PSK
            .Rows(3).Cells(6).Value = num17PSK
            .Rows(3).Cells(7).Value = num15PSK
            .Rows(3).Cells(8).Value = num12PSK
            .Rows(3).Cells(9).Value = num10PSK
            .Rows(3).Cells(10).Value = num6PSK
            .Rows(3).Cells(11).Value = numOthersPSK
            .Rows(3).Cells(12).Value = numTotalPSK

            .Rows(4).Cells(1).Value = num160RTTY
            .Rows(4).Cells(2).Value = num80RTTY
            .Rows(4).Cells(3).Value = num40RTTY
            .Rows(4).Cells(4).Value = num30RTTY
            .Rows(4).Cells(5).Value = num20RTTY
            .Rows(4).Cells(6).Value = num17RTTY
            .Rows(4).Cells(7).Value = num15RTTY
            .Rows(4).Cells(8).Value = num12RTTY
            .Rows(4).Cells(9).Value = num10RTTY
            .Rows(4).Cells(10).Value = num6RTTY
            .Rows(4).Cells(11).Value = numOthersRTTY
            .Rows(4).Cells(12).Value = numTotalRTTY

            .Rows(5).Cells(1).Value = num160SSB
            .Rows(5).Cells(2).Value = num80SSB
            .Rows(5).Cells(3).Value = num40SSB
            .Rows(5).Cells(4).Value = num30SSB
            .Rows(5).Cells(5).Value = num20SSB
            .Rows(5).Cells(6).Value = num17SSB
            .Rows(5).Cells(7).Value = num15SSB
            .Rows(5).Cells(8).Value = num12SSB
            .Rows(5).Cells(9).Value = num10SSB
            .Rows(5).Cells(10).Value = num6SSB
            .Rows(5).Cells(11).Value = numOthersSSB
            .Rows(5).Cells(12).Value = numTotalSSB

            .Rows(6).Cells(1).Value = num160Others
            .Rows(6).Cells(2).Value = num80Others
            .Rows(6).Cells(3).Value = num40Others
            .Rows(6).Cells(4).Value = num30Others
            .Rows(6).Cells(5).Value = num20Others
            .Rows(6).Cells(6).Value = num17Others
            .Rows(6).Cells(7).Value = num15Others
            .Rows(6).Cells(8).Value = num12Others
            .Rows(6).Cells(9).Value = num10Others
            .Rows(6).Cells(10).Value = num6Others
            .Rows(6).Cells(11).Value = numOthersOthers
            .Rows(6).Cells(12).Value = numTotalOthers

            ' Row 7 shows the *All counters exactly as they arrive; only its last cell uses the
            ' total computed above.
            .Rows(7).Cells(1).Value = num160All
            .Rows(7).Cells(2).Value = num80All
            .Rows(7).Cells(3).Value = num40All
            .Rows(7).Cells(4).Value = num30All
            .Rows(7).Cells(5).Value = num20All
            .Rows(7).Cells(6).Value = num17All
            .Rows(7).Cells(7).Value = num15All
            .Rows(7).Cells(8).Value = num12All
            .Rows(7).Cells(9).Value = num10All
            .Rows(7).Cells(10).Value = num6All
            .Rows(7).Cells(11).Value = numOthersAll
            .Rows(7).Cells(12).Value = numTotalAll

            ' set color for band and mode
            For row As Integer = 0 To 7
                ' Column 0 of every row gets the same light violet shade.
                .Rows(row).Cells(0).Style.BackColor = Color.FromArgb(192, 192, 255)
            Next
            For row As Integer = 0 To 7
                ' Column 12 and, in the next loop, row 7 are shaded light blue to mark totals, so
                ' cell (7,12) is set twice with the same colour.
                .Rows(row).Cells(12).Style.BackColor = Color.LightBlue
            Next
            For col As Integer = 1 To 12
                .Rows(7).Cells(col).Style.BackColor = Color.LightBlue
            Next

            ' Clears the selection so no cell shows as highlighted after the refill.
            .ClearSelection()
        End With

        ' The charts and the DXCC, WAZ and WAS tables are redrawn only after the grid values are
        ' in place.
        ShowModeChart()
        ShowBandChart()
        ShowDXCCTable()
        ShowWAZTable()
        ShowWASTable()
        RefreshCfmdChart()
        ' The empty checks write placeholder text back into the fields, so later code that tests
        ' these fields for "" will no longer find them empty.
        If tempPSK = "" Then tempPSK = "no submode"
        If tempOthers = "" Then tempOthers = "no mode/submode"

        ' A checked CheckBox1 switches every caption to year-scoped wording built from
        ' selectedYear. Otherwise the all-time wording is used. Label1 gets the same text in both
        ' branches.
        If CheckBox1.Checked Then  ' selected year or all year
            Label3.Text = "QSO worked this year " & selectedYear
            Label7.Text = "Award this year " & selectedYear & " with Mode: "
            Label4.Text = "Award chart this year " & selectedYear
            Me.Text = strTitle & "    " & selectedYear & " summary"
            Label1.Text = "PSK:  " & tempPSK & "   +Mode:  " & tempOthers
            ' An empty tempOthersBand gives a "No +Band" message instead of a list.
            If tempOthersBand <> "" Then
                Label8.Text = "+Band: " & tempOthersBand & "   in " & selectedYear
            Else
                Label8.Text = "No +Band in " & selectedYear
            End If
        Else
            Label3.Text = "QSO worked all time"
            Label7.Text = "Award All time with Mode: "
            Label4.Text = "Award chart All time"
            Me.Text = strTitle & "    All time summary"
            Label1.Text = "PSK:  " & tempPSK & "   +Mode:  " & tempOthers
            If tempOthersBand <> "" Then
                Label8.Text = "+Band: " & tempOthersBand & "  in All time Logbook"
            Else
                Label8.Text = "No +Band  in All time Logbook"
            End If
        End If

        ' Placed after the captions change so the widths read here are those of the new label
        ' text. For example, Label7 at Left 20 with Width 200 puts ComboBox1 at 225.
        ComboBox1.Left = Label7.Left + Label7.Width + 5
        ComboBox3.Left = Label4.Left + Label4.Width + 5

    End Sub

End Class
