' Fills a three-row summary grid (DataGridView3) with worked, confirmed and not-yet-confirmed
' counts for the mode named in ComboBox1's text. ShowWAZTable writes fixed labels into column 0.
' It then picks one of eight families of form-level counter fields by that text and copies them
' across columns 1 to 12, with column 11 taking the Others counter and column 12 the Total
' counter. The third row is not stored in any field; it is computed here as worked minus confirmed
' for each column. A final pass colours the worked and confirmed cells by whether they equal 40,
' and the grid's selection is cleared last; the method only reads the counters, so they must hold
' current values before it is called.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Rebuilds the whole table on each call, so it can be run again after the mode text changes or
    ''' the counters are refreshed. Nothing here depends on what the grid showed before, except in
    ''' the no-match case noted at the Select Case.
    ''' </summary>
    Private Sub ShowWAZTable()
        ' Every cell index below assumes this grid has at least 13 columns (0 to 12). Addressing
        ' Cells(12) on a narrower row raises an ArgumentOutOfRangeException.
        With DataGridView3
            ' Setting RowCount adds or removes rows so that exactly three remain, which lets the
            ' method run repeatedly without piling up rows. Row 0 holds worked counts, row 1
            ' confirmed counts and row 2 their differences.
            .RowCount = 3
            ' The labels are rewritten on every call rather than set once, so the column 0 text
            ' comes back even if the rows were removed and recreated in between.
            .Rows(0).Cells(0).Value = "Worked"
            .Rows(1).Cells(0).Value = "Cfmd"
            ' The third label heads the derived row, whose cells in columns 1 to 12 are the only
            ' numeric cells the colour pass at the end leaves untouched.
            .Rows(2).Cells(0).Value = "Not cfmd"
            ' All three label cells get the same background.
            For i = 0 To 2
                ' Color.FromArgb with three arguments builds a fully opaque colour from red, green
                ' and blue components. The label column is styled apart from the numeric cells,
                ' which get their own colours at the end.
                .Rows(i).Cells(0).Style.BackColor = Color.FromArgb(192, 192, 255)
            Next i
            ' The match is on the exact text and is case-sensitive under the default Option
            ' Compare Binary, so "cw" or a value with trailing spaces matches no case. When no
            ' case matches, columns 1 to 12 keep whatever values the previous call left in them,
            ' and the colouring loop still runs over those stale values.
            Select Case ComboBox1.Text
                ' Each case follows the same layout: row 0 from the worked counters, row 1 from
                ' the matching cfd counters and row 2 from their difference. The column order 160,
                ' 80, 40, 30, 20, 17, 15, 12, 10, 6, Others, Total comes from the field names, so
                ' adding a column or a mode means repeating that order in all three rows of every
                ' case.
                Case "CW"
                    ' Row 2 reads these fields again rather than reading these cells, so changing
                    ' which counter goes into a cell here does not change the difference shown
                    ' under it. Both mappings must be kept in step.
                    .Rows(0).Cells(1).Value = numWAZ160CW
                    .Rows(0).Cells(2).Value = numWAZ80CW
                    .Rows(0).Cells(3).Value = numWAZ40CW
                    .Rows(0).Cells(4).Value = numWAZ30CW
                    .Rows(0).Cells(5).Value = numWAZ20CW
                    .Rows(0).Cells(6).Value = numWAZ17CW
                    .Rows(0).Cells(7).Value = numWAZ15CW
                    .Rows(0).Cells(8).Value = numWAZ12CW
                    .Rows(0).Cells(9).Value = numWAZ10CW
                    .Rows(0).Cells(10).Value = numWAZ6CW
                    ' Column 11 holds the Others counter for the mode, kept apart from the ten
                    ' numbered columns.
                    .Rows(0).Cells(11).Value = numWAZOthersCW
                    ' Column 12 shows the stored Total counter; it is not summed from columns 1 to
                    ' 11 here, so it equals their sum only if the counters were built that way.
                    .Rows(0).Cells(12).Value = numWAZTotalCW

                    ' Row 1 mirrors row 0 column for column, using the cfd counter with the same
                    ' number and mode suffix.
                    .Rows(1).Cells(1).Value = numWAZcfd160CW
                    .Rows(1).Cells(2).Value = numWAZcfd80CW
                    .Rows(1).Cells(3).Value = numWAZcfd40CW
                    .Rows(1).Cells(4).Value = numWAZcfd30CW
                    .Rows(1).Cells(5).Value = numWAZcfd20CW
                    .Rows(1).Cells(6).Value = numWAZcfd17CW
                    .Rows(1).Cells(7).Value = numWAZcfd15CW
                    .Rows(1).Cells(8).Value = numWAZcfd12CW
                    .Rows(1).Cells(9).Value = numWAZcfd10CW
                    .Rows(1).Cells(10).Value = numWAZcfd6CW
                    .Rows(1).Cells(11).Value = numWAZcfdOthersCW
                    .Rows(1).Cells(12).Value = numWAZcfdTotalCW

                    ' The not-confirmed row is worked minus confirmed per column. For example, if
                    ' numWAZ160CW is 12 and numWAZcfd160CW is 9, cell (2,1) shows 3. Nothing
                    ' clamps the result, so a confirmed count larger than the worked count would
                    ' appear as a negative number.
                    .Rows(2).Cells(1).Value = numWAZ160CW - numWAZcfd160CW
                    .Rows(2).Cells(2).Value = numWAZ80CW - numWAZcfd80CW
                    .Rows(2).Cells(3).Value = numWAZ40CW - numWAZcfd40CW
                    .Rows(2).Cells(4).Value = numWAZ30CW - numWAZcfd30CW
                    .Rows(2).Cells(5).Value = numWAZ20CW - numWAZcfd20CW
                    .Rows(2).Cells(6).Value = numWAZ17CW - numWAZcfd17CW
                    .Rows(2).Cells(7).Value = numWAZ15CW - numWAZcfd15CW
                    .Rows(2).Cells(8).Value = numWAZ12CW - numWAZcfd12CW
                    .Rows(2).Cells(9).Value = numWAZ10CW - numWAZcfd10CW
                    .Rows(2).Cells(10).Value = numWAZ6CW - numWAZcfd6CW
                    .Rows(2).Cells(11).Value = numWAZOthersCW - numWAZcfdOthersCW
                    ' The Total difference comes from the two Total counters, not from summing the
                    ' row 2 cells to its left.
                    .Rows(2).Cells(12).Value = numWAZTotalCW - numWAZcfdTotalCW

                ' Same three-row layout as CW, reading the fields with the FT4 suffix.
                Case "FT4"
                    .Rows(0).Cells(1).Value = numWAZ160FT4
                    .Rows(0).Cells(2).Value = numWAZ80FT4
                    .Rows(0).Cells(3).Value = numWAZ40FT4
                    .Rows(0).Cells(4).Value = numWAZ30FT4
                    .Rows(0).Cells(5).Value = numWAZ20FT4
                    .Rows(0).Cells(6).Value = numWAZ17FT4
                    .Rows(0).Cells(7).Value = numWAZ15FT4
                    .Rows(0).Cells(8).Value = numWAZ12FT4
                    .Rows(0).Cells(9).Value = numWAZ10FT4
                    .Rows(0).Cells(10).Value = numWAZ6FT4
                    .Rows(0).Cells(11).Value = numWAZOthersFT4
                    .Rows(0).Cells(12).Value = numWAZTotalFT4

                    .Rows(1).Cells(1).Value = numWAZcfd160FT4
                    .Rows(1).Cells(2).Value = numWAZcfd80FT4
                    .Rows(1).Cells(3).Value = numWAZcfd40FT4
                    .Rows(1).Cells(4).Value = numWAZcfd30FT4
                    .Rows(1).Cells(5).Value = numWAZcfd20FT4
                    .Rows(1).Cells(6).Value = numWAZcfd17FT4
                    .Rows(1).Cells(7).Value = numWAZcfd15FT4
                    .Rows(1).Cells(8).Value = numWAZcfd12FT4
                    .Rows(1).Cells(9).Value = numWAZcfd10FT4
                    .Rows(1).Cells(10).Value = numWAZcfd6FT4
                    .Rows(1).Cells(11).Value = numWAZcfdOthersFT4
                    .Rows(1).Cells(12).Value = numWAZcfdTotalFT4

                    .Rows(2).Cells(1).Value = numWAZ160FT4 - numWAZcfd160FT4
                    .Rows(2).Cells(2).Value = numWAZ80FT4 - numWAZcfd80FT4
                    .Rows(2).Cells(3).Value = numWAZ40FT4 - numWAZcfd40FT4
                    .Rows(2).Cells(4).Value = numWAZ30FT4 - numWAZcfd30FT4
                    .Rows(2).Cells(5).Value = numWAZ20FT4 - numWAZcfd20FT4
                    .Rows(2).Cells(6).Value = numWAZ17FT4 - numWAZcfd17FT4
                    .Rows(2).Cells(7).Value = numWAZ15FT4 - numWAZcfd15FT4
                    .Rows(2).Cells(8).Value = numWAZ12FT4 - numWAZcfd12FT4
                    .Rows(2).Cells(9).Value = numWAZ10FT4 - numWAZcfd10FT4
                    .Rows(2).Cells(10).Value = numWAZ6FT4 - numWAZcfd6FT4
                    .Rows(2).Cells(11).Value = numWAZOthersFT4 - numWAZcfdOthersFT4
                    .Rows(2).Cells(12).Value = numWAZTotalFT4 - numWAZcfdTotalFT4

                ' Same layout again, reading the fields with the FT8 suffix.
                Case "FT8"
                    .Rows(0).Cells(1).Value = numWAZ160FT8
                    .Rows(0).Cells(2).Value = numWAZ80FT8
                    .Rows(0).Cells(3).Value = numWAZ40FT8
                    .Rows(0).Cells(4).Value = numWAZ30FT8
                    .Rows(0).Cells(5).Value = numWAZ20FT8
                    .Rows(0).Cells(6).Value = numWAZ17FT8
                    .Rows(0).Cells(7).Value = numWAZ15FT8
                    .Rows(0).Cells(8).Value = numWAZ12FT8
                    .Rows(0).Cells(9).Value = numWAZ10FT8
                    .Rows(0).Cells(10).Value = numWAZ6FT8
                    .Rows(0).Cells(11).Value = numWAZOthersFT8
                    .Rows(0).Cells(12).Value = numWAZTotalFT8

                    .Rows(1).Cells(1).Value = numWAZcfd160FT8
                    .Rows(1).Cells(2).Value = numWAZcfd80FT8
                    .Rows(1).Cells(3).Value = numWAZcfd40FT8
                    .Rows(1).Cells(4).Value = numWAZcfd30FT8
                    .Rows(1).Cells(5).Value = numWAZcfd20FT8
                    .Rows(1).Cells(6).Value = numWAZcfd17FT8
                    .Rows(1).Cells(7).Value = numWAZcfd15FT8
                    .Rows(1).Cells(8).Value = numWAZcfd12FT8
                    .Rows(1).Cells(9).Value = numWAZcfd10FT8
                    .Rows(1).Cells(10).Value = numWAZcfd6FT8
                    .Rows(1).Cells(11).Value = numWAZcfdOthersFT8
                    .Rows(1).Cells(12).Value = numWAZcfdTotalFT8

                    .Rows(2).Cells(1).Value = numWAZ160FT8 - numWAZcfd160FT8
                    .Rows(2).Cells(2).Value = numWAZ80FT8 - numWAZcfd80FT8
                    .Rows(2).Cells(3).Value = numWAZ40FT8 - numWAZcfd40FT8
                    .Rows(2).Cells(4).Value = numWAZ30FT8 - numWAZcfd30FT8
                    .Rows(2).Cells(5).Value = numWAZ20FT8 - numWAZcfd20FT8
                    .Rows(2).Cells(6).Value = numWAZ17FT8 - numWAZcfd17FT8
                    .Rows(2).Cells(7).Value = numWAZ15FT8 - numWAZcfd15FT8
                    .Rows(2).Cells(8).Value = numWAZ12FT8 - numWAZcfd12FT8
                    .Rows(2).Cells(9).Value = numWAZ10FT8 - numWAZcfd10FT8
                    .Rows(2).Cells(10).Value = numWAZ6FT8 - numWAZcfd6FT8
                    .Rows(2).Cells(11).Value = numWAZOthersFT8 - numWAZcfdOthersFT8
                    .Rows(2).Cells(12).Value = numWAZTotalFT8 - numWAZcfdTotalFT8

                ' Same layout, reading the fields with the PSK suffix.
                Case "PSK"
                    .Rows(0).Cells(1).Value = numWAZ160PSK
                    .Rows(0).Cells(2).Value = numWAZ80PSK
                    .Rows(0).Cells(3).Value = numWAZ40PSK
                    .Rows(0).Cells(4).Value = numWAZ30PSK
                    .Rows(0).Cells(5).Value = numWAZ20PSK
                    .Rows(0).Cells(6).Value = numWAZ17PSK
                    .Rows(0).Cells(7).Value = numWAZ15PSK
                    .Rows(0).Cells(8).Value = numWAZ12PSK
                    .Rows(0).Cells(9).Value = numWAZ10PSK
                    .Rows(0).Cells(10).Value = numWAZ6PSK
                    .Rows(0).Cells(11).Value = numWAZOthersPSK
                    .Rows(0).Cells(12).Value = numWAZTotalPSK

                    .Rows(1).Cells(1).Value = numWAZcfd160PSK
                    .Rows(1).Cells(2).Value = numWAZcfd80PSK
                    .Rows(1).Cells(3).Value = numWAZcfd40PSK
                    .Rows(1).Cells(4).Value = numWAZcfd30PSK
                    .Rows(1).Cells(5).Value = numWAZcfd20PSK
                    .Rows(1).Cells(6).Value = numWAZcfd17PSK
                    .Rows(1).Cells(7).Value = numWAZcfd15PSK
                    .Rows(1).Cells(8).Value = numWAZcfd12PSK
                    .Rows(1).Cells(9).Value = numWAZcfd10PSK
                    .Rows(1).Cells(10).Value = numWAZcfd6PSK
                    .Rows(1).Cells(11).Value = numWAZcfdOthersPSK
                    .Rows(1).Cells(12).Value = numWAZcfdTotalPSK

                    .Rows(2).Cells(1).Value = numWAZ160PSK - numWAZcfd160PSK
                    .Rows(2).Cells(2).Value = numWAZ80PSK - numWAZcfd80PSK
                    .Rows(2).Cells(3).Value = numWAZ40PSK - numWAZcfd40PSK
                    .Rows(2).Cells(4).Value = numWAZ30PSK - numWAZcfd30PSK
                    .Rows(2).Cells(5).Value = numWAZ20PSK - numWAZcfd20PSK
                    .Rows(2).Cells(6).Value = numWAZ17PSK - numWAZcfd17PSK
                    .Rows(2).Cells(7).Value = numWAZ15PSK - numWAZcfd15PSK
                    .Rows(2).Cells(8).Value = numWAZ12PSK - numWAZcfd12PSK
                    .Rows(2).Cells(9).Value = numWAZ10PSK - numWAZcfd10PSK
                    .Rows(2).Cells(10).Value = numWAZ6PSK - numWAZcfd6PSK
                    .Rows(2).Cells(11).Value = numWAZOthersPSK - numWAZcfdOthersPSK
                    .Rows(2).Cells(12).Value = numWAZTotalPSK - numWAZcfdTotalPSK

                ' Same layout, reading the fields with the RTTY suffix.
                Case "RTTY"
                    .Rows(0).Cells(1).Value = numWAZ160RTTY
                    .Rows(0).Cells(2).Value = numWAZ80RTTY
                    .Rows(0).Cells(3).Value = numWAZ40RTTY
                    .Rows(0).Cells(4).Value = numWAZ30RTTY
                    .Rows(0).Cells(5).Value = numWAZ20RTTY
                    .Rows(0).Cells(6).Value = numWAZ17RTTY
                    .Rows(0).Cells(7).Value = numWAZ15RTTY
                    .Rows(0).Cells(8).Value = numWAZ12RTTY
                    .Rows(0).Cells(9).Value = numWAZ10RTTY
                    .Rows(0).Cells(10).Value = numWAZ6RTTY
                    .Rows(0).Cells(11).Value = numWAZOthersRTTY
                    .Rows(0).Cells(12).Value = numWAZTotalRTTY

                    .Rows(1).Cells(1).Value = numWAZcfd160RTTY
                    .Rows(1).Cells(2).Value = numWAZcfd80RTTY
                    .Rows(1).Cells(3).Value = numWAZcfd40RTTY
                    .Rows(1).Cells(4).Value = numWAZcfd30RTTY
                    .Rows(1).Cells(5).Value = numWAZcfd20RTTY
                    .Rows(1).Cells(6).Value = numWAZcfd17RTTY
                    .Rows(1).Cells(7).Value = numWAZcfd15RTTY
                    .Rows(1).Cells(8).Value = numWAZcfd12RTTY
                    .Rows(1).Cells(9).Value = numWAZcfd10RTTY
                    .Rows(1).Cells(10).Value = numWAZcfd6RTTY
                    .Rows(1).Cells(11).Value = numWAZcfdOthersRTTY
                    .Rows(1).Cells(12).Value = numWAZcfdTotalRTTY

                    .Rows(2).Cells(1).Value = numWAZ160RTTY - numWAZcfd160RTTY
                    .Rows(2).Cells(2).Value = numWAZ80RTTY - numWAZcfd80RTTY
                    .Rows(2).Cells(3).Value = numWAZ40RTTY - numWAZcfd40RTTY
                    .Rows(2).Cells(4).Value = numWAZ30RTTY - numWAZcfd30RTTY
                    .Rows(2).Cells(5).Value = numWAZ20RTTY - numWAZcfd20RTTY
                    .Rows(2).Cells(6).Value = numWAZ17RTTY - numWAZcfd17RTTY
                    .Rows(2).Cells(7).Value = numWAZ15RTTY - numWAZcfd15RTTY
                    .Rows(2).Cells(8).Value = numWAZ12RTTY - numWAZcfd12RTTY
                    .Rows(2).Cells(9).Value = numWAZ10RTTY - numWAZcfd10RTTY
                    .Rows(2).Cells(10).Value = numWAZ6RTTY - numWAZcfd6RTTY
                    .Rows(2).Cells(11).Value = numWAZOthersRTTY - numWAZcfdOthersRTTY
                    .Rows(2).Cells(12).Value = numWAZTotalRTTY - numWAZcfdTotalRTTY

                ' Same layout, reading the fields with the SSB suffix.
                Case "SSB"
                    .Rows(0).Cells(1).Value = numWAZ160SSB
                    .Rows(0).Cells(2).Value = numWAZ80SSB
                    .Rows(0).Cells(3).Value = numWAZ40SSB
                    .Rows(0).Cells(4).Value = numWAZ30SSB
                    .Rows(0).Cells(5).Value = numWAZ20SSB
                    .Rows(0).Cells(6).Value = numWAZ17SSB
                    .Rows(0).Cells(7).Value = numWAZ15SSB
                    .Rows(0).Cells(8).Value = numWAZ12SSB
                    .Rows(0).Cells(9).Value = numWAZ10SSB
                    .Rows(0).Cells(10).Value = numWAZ6SSB
                    .Rows(0).Cells(11).Value = numWAZOthersSSB
                    .Rows(0).Cells(12).Value = numWAZTotalSSB

                    .Rows(1).Cells(1).Value = numWAZcfd160SSB
                    .Rows(1).Cells(2).Value = numWAZcfd80SSB
                    .Rows(1).Cells(3).Value = numWAZcfd40SSB
                    .Rows(1).Cells(4).Value = numWAZcfd30SSB
                    .Rows(1).Cells(5).Value = numWAZcfd20SSB
                    .Rows(1).Cells(6).Value = numWAZcfd17SSB
                    .Rows(1).Cells(7).Value = numWAZcfd15SSB
                    .Rows(1).Cells(8).Value = numWAZcfd12SSB
                    .Rows(1).Cells(9).Value = numWAZcfd10SSB
                    .Rows(1).Cells(10).Value = numWAZcfd6SSB
                    .Rows(1).Cells(11).Value = numWAZcfdOthersSSB
                    .Rows(1).Cells(12).Value = numWAZcfdTotalSSB

                    .Rows(2).Cells(1).Value = numWAZ160SSB - numWAZcfd160SSB
                    .Rows(2).Cells(2).Value = numWAZ80SSB - numWAZcfd80SSB
                    .Rows(2).Cells(3).Value = numWAZ40SSB - numWAZcfd40SSB
                    .Rows(2).Cells(4).Value = numWAZ30SSB - numWAZcfd30SSB
                    .Rows(2).Cells(5).Value = numWAZ20SSB - numWAZcfd20SSB
                    .Rows(2).Cells(6).Value = numWAZ17SSB - numWAZcfd17SSB
                    .Rows(2).Cells(7).Value = numWAZ15SSB - numWAZcfd15SSB
                    .Rows(2).Cells(8).Value = numWAZ12SSB - numWAZcfd12SSB
                    .Rows(2).Cells(9).Value = numWAZ10SSB - numWAZcfd10SSB
                    .Rows(2).Cells(10).Value = numWAZ6SSB - numWAZcfd6SSB
                    .Rows(2).Cells(11).Value = numWAZOthersSSB - numWAZcfdOthersSSB
                    .Rows(2).Cells(12).Value = numWAZTotalSSB - numWAZcfdTotalSSB

                ' The "+Mode" choice reads the fields ending in Others. In this case column 11
                ' therefore comes from the double-suffixed numWAZOthersOthers and
                ' numWAZcfdOthersOthers pair.
                Case "+Mode"
                    .Rows(0).Cells(1).Value = numWAZ160Others
                    .Rows(0).Cells(2).Value = numWAZ80Others
                    .Rows(0).Cells(3).Value = numWAZ40Others
                    .Rows(0).Cells(4).Value = numWAZ30Others
                    .Rows(0).Cells(5).Value = numWAZ20Others
                    .Rows(0).Cells(6).Value = numWAZ17Others
                    .Rows(0).Cells(7).Value = numWAZ15Others
                    .Rows(0).Cells(8).Value = numWAZ12Others
                    .Rows(0).Cells(9).Value = numWAZ10Others
                    .Rows(0).Cells(10).Value = numWAZ6Others
                    .Rows(0).Cells(11).Value = numWAZOthersOthers
                    .Rows(0).Cells(12).Value = numWAZTotalOthers

                    .Rows(1).Cells(1).Value = numWAZcfd160Others
                    .Rows(1).Cells(2).Value = numWAZcfd80Others
                    .Rows(1).Cells(3).Value = numWAZcfd40Others
                    .Rows(1).Cells(4).Value = numWAZcfd30Others
                    .Rows(1).Cells(5).Value = numWAZcfd20Others
                    .Rows(1).Cells(6).Value = numWAZcfd17Others
                    .Rows(1).Cells(7).Value = numWAZcfd15Others
                    .Rows(1).Cells(8).Value = numWAZcfd12Others
                    .Rows(1).Cells(9).Value = numWAZcfd10Others
                    .Rows(1).Cells(10).Value = numWAZcfd6Others
                    .Rows(1).Cells(11).Value = numWAZcfdOthersOthers
                    .Rows(1).Cells(12).Value = numWAZcfdTotalOthers

                    .Rows(2).Cells(1).Value = numWAZ160Others - numWAZcfd160Others
                    .Rows(2).Cells(2).Value = numWAZ80Others - numWAZcfd80Others
                    .Rows(2).Cells(3).Value = numWAZ40Others - numWAZcfd40Others
                    .Rows(2).Cells(4).Value = numWAZ30Others - numWAZcfd30Others
                    .Rows(2).Cells(5).Value = numWAZ20Others - numWAZcfd20Others
                    .Rows(2).Cells(6).Value = numWAZ17Others - numWAZcfd17Others
                    .Rows(2).Cells(7).Value = numWAZ15Others - numWAZcfd15Others
                    .Rows(2).Cells(8).Value = numWAZ12Others - numWAZcfd12Others
                    .Rows(2).Cells(9).Value = numWAZ10Others - numWAZcfd10Others
                    .Rows(2).Cells(10).Value = numWAZ6Others - numWAZcfd6Others
                    .Rows(2).Cells(11).Value = numWAZOthersOthers - numWAZcfdOthersOthers
                    ' As in the other cases, the Total difference uses the Others-suffixed Total
                    ' pair directly rather than the cells beside it.
                    .Rows(2).Cells(12).Value = numWAZTotalOthers - numWAZcfdTotalOthers

                ' "MIX" reads the fields ending in All. This method does not combine the per-mode
                ' counters itself, so the figures shown here come entirely from those fields.
                Case "MIX"
                    .Rows(0).Cells(1).Value = numWAZ160All
                    .Rows(0).Cells(2).Value = numWAZ80All
                    .Rows(0).Cells(3).Value = numWAZ40All
                    .Rows(0).Cells(4).Value = numWAZ30All
                    .Rows(0).Cells(5).Value = numWAZ20All
                    .Rows(0).Cells(6).Value = numWAZ17All
                    .Rows(0).Cells(7).Value = numWAZ15All
                    .Rows(0).Cells(8).Value = numWAZ12All
                    .Rows(0).Cells(9).Value = numWAZ10All
                    .Rows(0).Cells(10).Value = numWAZ6All
                    .Rows(0).Cells(11).Value = numWAZOthersAll
                    .Rows(0).Cells(12).Value = numWAZTotalAll

                    .Rows(1).Cells(1).Value = numWAZcfd160All
                    .Rows(1).Cells(2).Value = numWAZcfd80All
                    .Rows(1).Cells(3).Value = numWAZcfd40All
                    .Rows(1).Cells(4).Value = numWAZcfd30All
                    .Rows(1).Cells(5).Value = numWAZcfd20All
                    .Rows(1).Cells(6).Value = numWAZcfd17All
                    .Rows(1).Cells(7).Value = numWAZcfd15All
                    .Rows(1).Cells(8).Value = numWAZcfd12All
                    .Rows(1).Cells(9).Value = numWAZcfd10All
                    .Rows(1).Cells(10).Value = numWAZcfd6All
                    .Rows(1).Cells(11).Value = numWAZcfdOthersAll
                    .Rows(1).Cells(12).Value = numWAZcfdTotalAll

                    .Rows(2).Cells(1).Value = numWAZ160All - numWAZcfd160All
                    .Rows(2).Cells(2).Value = numWAZ80All - numWAZcfd80All
                    .Rows(2).Cells(3).Value = numWAZ40All - numWAZcfd40All
                    .Rows(2).Cells(4).Value = numWAZ30All - numWAZcfd30All
                    .Rows(2).Cells(5).Value = numWAZ20All - numWAZcfd20All
                    .Rows(2).Cells(6).Value = numWAZ17All - numWAZcfd17All
                    .Rows(2).Cells(7).Value = numWAZ15All - numWAZcfd15All
                    .Rows(2).Cells(8).Value = numWAZ12All - numWAZcfd12All
                    .Rows(2).Cells(9).Value = numWAZ10All - numWAZcfd10All
                    .Rows(2).Cells(10).Value = numWAZ6All - numWAZcfd6All
                    ' Column 11's difference uses the All-suffixed pair of Others fields, the same
                    ' pair shown in rows 0 and 1 above it.
                    .Rows(2).Cells(11).Value = numWAZOthersAll - numWAZcfdOthersAll
                    .Rows(2).Cells(12).Value = numWAZTotalAll - numWAZcfdTotalAll
            End Select

            ' Only rows 0 and 1 are recoloured; row 2 and the label column keep the styles they
            ' already have. Every cell in columns 1 to 12 of those two rows gets an explicit
            ' colour on each call, so a cell left green by an earlier mode turns back to white
            ' when its new value differs.
            For i = 0 To 1
                For j = 1 To 12
                    ' The cell Value is an Object, so this comparison is late-bound, and the file
                    ' compiles only with Option Strict Off. A numeric value is compared by value,
                    ' so 40 matches while 39 or 41 do not. A cell left empty (Nothing) compares as
                    ' zero and falls to the white branch.
                    If .Rows(i).Cells(j).Value = 40 Then
                        ' Only a value of exactly 40 gets the green background; there is no
                        ' separate colour for values above 40.
                        .Rows(i).Cells(j).Style.BackColor = Color.LightGreen
                    Else
                        ' Any other value, including zero, gets white, which also overwrites any
                        ' green set by an earlier call.
                        .Rows(i).Cells(j).Style.BackColor = Color.White
                    End If
                Next j
            Next i

            ' ClearSelection runs after all values and colours are written, so no cell is left
            ' selected. Without it, a selected cell would show the selection colour instead of the
            ' green or white chosen above.
            .ClearSelection()
        End With
    End Sub
End Class
