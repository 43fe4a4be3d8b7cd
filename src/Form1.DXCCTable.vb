Imports System.IO
Imports System.IO.Directory 'used for directory utility
Imports System.IO.Path 'used for drive utility
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills DataGridView2 with one mode's country counts: row 0 is worked, row 1 is confirmed, row
    ''' 2 is worked minus confirmed. Column 0 holds the row label. Columns 1 to 12 hold the bands,
    ''' so the grid must already have at least 13 columns.
    ''' </summary>
    Private Sub ShowDXCCTable()
        ' The grid is filled cell by cell rather than through a data source. Setting RowCount
        ' throws when DataSource is set, so the grid has to stay unbound for this method to run.
        Dim dg As DataGridView = DataGridView2
        ' Setting RowCount keeps rows that already exist, so values and styles from an earlier
        ' call stay until they are overwritten below.
        dg.RowCount = 3
        ' The three labels are written on every call. A grid that starts with no rows, or with
        ' fewer than three, still gets its labels once RowCount has grown it.
        dg.Rows(0).Cells(0).Value = "Worked"
        ' The confirmed row takes its figures from the ...cfd... variables in every case below,
        ' while the worked row reads the same names without cfd.
        dg.Rows(1).Cells(0).Value = "Cfmd"
        ' Column 0 holds text, and the colouring loop at the end never visits it. Its column loop
        ' starts at 1, so these labels are never compared with a number.
        dg.Rows(2).Cells(0).Value = "Not cfmd"


        ' Column 0 is the label column and gets the same tint on all three rows, which keeps it
        ' apart from the count cells that are recoloured further down.
        For r As Integer = 0 To 2
            ' This tint is set again on each call, so a changed colour shows on the next refresh.
            ' Column 0 lies outside the colouring loop below, so nothing later overwrites it with
            ' white or green.
            dg.Rows(r).Cells(0).Style.BackColor = Color.FromArgb(192, 192, 255)
        Next


        ' An empty selection falls back to MIX. The default is written into the combo itself, so
        ' the user sees which mode the figures belong to.
        If ComboBox1.Text = "" Then ComboBox1.Text = "MIX"
        ' The match is on exact text. Text that matches no case, such as lowercase "cw", changes
        ' no count cells, so the grid keeps the figures from the previous call.
        Select Case ComboBox1.Text
            ' Each case writes the same 36 cells, 12 in each of the three rows across columns 1 to
            ' 12. The cases differ only in the suffix of the variables they read, which here is
            ' CW.
            Case "CW"
                ' The column order is the same in every case. Columns 1 to 10 are 160, 80, 40, 30,
                ' 20, 17, 15, 12, 10 and 6, column 11 is Others and column 12 is Total. Reordering
                ' one case without the others would mislabel its bands.
                dg.Rows(0).Cells(1).Value = numDXCC160CW
                ' Row 0 receives the worked counts in every case. The colouring loop later
                ' compares these same cells with 99.
                dg.Rows(0).Cells(2).Value = numDXCC80CW
                dg.Rows(0).Cells(3).Value = numDXCC40CW
                dg.Rows(0).Cells(4).Value = numDXCC30CW
                dg.Rows(0).Cells(5).Value = numDXCC20CW
                dg.Rows(0).Cells(6).Value = numDXCC17CW
                dg.Rows(0).Cells(7).Value = numDXCC15CW
                dg.Rows(0).Cells(8).Value = numDXCC12CW
                dg.Rows(0).Cells(9).Value = numDXCC10CW
                dg.Rows(0).Cells(10).Value = numDXCC6CW
                dg.Rows(0).Cells(11).Value = numDXCCOthersCW
                ' The Total cell takes its own variable instead of adding up columns 1 to 11, so
                ' it need not equal the sum of the band cells to its left.
                dg.Rows(0).Cells(12).Value = numDXCCTotalCW

                ' Row 1 keeps the column order of row 0. Column n of row 1 is the confirmed figure
                ' for the band whose worked figure sits above it in column n, and row 2 depends on
                ' that pairing.
                dg.Rows(1).Cells(1).Value = numDXCCcfd160CW
                dg.Rows(1).Cells(2).Value = numDXCCcfd80CW
                dg.Rows(1).Cells(3).Value = numDXCCcfd40CW
                dg.Rows(1).Cells(4).Value = numDXCCcfd30CW
                dg.Rows(1).Cells(5).Value = numDXCCcfd20CW
                dg.Rows(1).Cells(6).Value = numDXCCcfd17CW
                dg.Rows(1).Cells(7).Value = numDXCCcfd15CW
                dg.Rows(1).Cells(8).Value = numDXCCcfd12CW
                dg.Rows(1).Cells(9).Value = numDXCCcfd10CW
                dg.Rows(1).Cells(10).Value = numDXCCcfd6CW
                dg.Rows(1).Cells(11).Value = numDXCCcfdOthersCW
                ' The Total cells of rows 0 and 1 are coloured by the same rule as the band cells.
                ' A total of 100 or more turns green even when every band cell in that row stays
                ' white.
                dg.Rows(1).Cells(12).Value = numDXCCcfdTotalCW

                ' Row 2 is worked minus confirmed for each band. For example, 120 worked and 95
                ' confirmed on 80 gives 25 still to confirm. A confirmed figure larger than its
                ' worked figure would show here as a negative number.
                dg.Rows(2).Cells(1).Value = numDXCC160CW - numDXCCcfd160CW
                ' Each difference is computed from the variables and not read back from rows 0 and
                ' 1. If a user edits a cell above, the difference still reflects the variables.
                dg.Rows(2).Cells(2).Value = numDXCC80CW - numDXCCcfd80CW
                dg.Rows(2).Cells(3).Value = numDXCC40CW - numDXCCcfd40CW
                dg.Rows(2).Cells(4).Value = numDXCC30CW - numDXCCcfd30CW
                dg.Rows(2).Cells(5).Value = numDXCC20CW - numDXCCcfd20CW
                dg.Rows(2).Cells(6).Value = numDXCC17CW - numDXCCcfd17CW
                dg.Rows(2).Cells(7).Value = numDXCC15CW - numDXCCcfd15CW
                dg.Rows(2).Cells(8).Value = numDXCC12CW - numDXCCcfd12CW
                dg.Rows(2).Cells(9).Value = numDXCC10CW - numDXCCcfd10CW
                dg.Rows(2).Cells(10).Value = numDXCC6CW - numDXCCcfd6CW
                ' Column 11 is the difference for the Others band. For example, 7 worked and 3
                ' confirmed give 4.
                dg.Rows(2).Cells(11).Value = numDXCCOthersCW - numDXCCcfdOthersCW
                ' The Total column is the total worked minus the total confirmed. It is not the
                ' sum of the band differences in columns 1 to 11.
                dg.Rows(2).Cells(12).Value = numDXCCTotalCW - numDXCCcfdTotalCW

            ' FT4 fills the same 36 cells as CW, using the FT4 variables, so the row labels and
            ' band columns line up exactly as they do for CW.
            Case "FT4"
                dg.Rows(0).Cells(1).Value = numDXCC160FT4
                dg.Rows(0).Cells(2).Value = numDXCC80FT4
                dg.Rows(0).Cells(3).Value = numDXCC40FT4
                dg.Rows(0).Cells(4).Value = numDXCC30FT4
                dg.Rows(0).Cells(5).Value = numDXCC20FT4
                dg.Rows(0).Cells(6).Value = numDXCC17FT4
                dg.Rows(0).Cells(7).Value = numDXCC15FT4
                dg.Rows(0).Cells(8).Value = numDXCC12FT4
                dg.Rows(0).Cells(9).Value = numDXCC10FT4
                dg.Rows(0).Cells(10).Value = numDXCC6FT4
                dg.Rows(0).Cells(11).Value = numDXCCOthersFT4
                ' The FT4 worked total goes into column 12, the last column the colouring loop
                ' visits.
                dg.Rows(0).Cells(12).Value = numDXCCTotalFT4

                ' These are the FT4 confirmed counts, with the same band in each column as the
                ' worked row above.
                dg.Rows(1).Cells(1).Value = numDXCCcfd160FT4
                dg.Rows(1).Cells(2).Value = numDXCCcfd80FT4
                dg.Rows(1).Cells(3).Value = numDXCCcfd40FT4
                dg.Rows(1).Cells(4).Value = numDXCCcfd30FT4
                dg.Rows(1).Cells(5).Value = numDXCCcfd20FT4
                dg.Rows(1).Cells(6).Value = numDXCCcfd17FT4
                dg.Rows(1).Cells(7).Value = numDXCCcfd15FT4
                dg.Rows(1).Cells(8).Value = numDXCCcfd12FT4
                dg.Rows(1).Cells(9).Value = numDXCCcfd10FT4
                dg.Rows(1).Cells(10).Value = numDXCCcfd6FT4
                dg.Rows(1).Cells(11).Value = numDXCCcfdOthersFT4
                dg.Rows(1).Cells(12).Value = numDXCCcfdTotalFT4

                ' These are the FT4 differences. For example, 30 worked and 30 confirmed on 20
                ' give 0, which is written as a value, so the cell shows 0 and is not left empty.
                dg.Rows(2).Cells(1).Value = numDXCC160FT4 - numDXCCcfd160FT4
                dg.Rows(2).Cells(2).Value = numDXCC80FT4 - numDXCCcfd80FT4
                dg.Rows(2).Cells(3).Value = numDXCC40FT4 - numDXCCcfd40FT4
                dg.Rows(2).Cells(4).Value = numDXCC30FT4 - numDXCCcfd30FT4
                dg.Rows(2).Cells(5).Value = numDXCC20FT4 - numDXCCcfd20FT4
                dg.Rows(2).Cells(6).Value = numDXCC17FT4 - numDXCCcfd17FT4
                dg.Rows(2).Cells(7).Value = numDXCC15FT4 - numDXCCcfd15FT4
                dg.Rows(2).Cells(8).Value = numDXCC12FT4 - numDXCCcfd12FT4
                dg.Rows(2).Cells(9).Value = numDXCC10FT4 - numDXCCcfd10FT4
                dg.Rows(2).Cells(10).Value = numDXCC6FT4 - numDXCCcfd6FT4
                dg.Rows(2).Cells(11).Value = numDXCCOthersFT4 - numDXCCcfdOthersFT4
                ' The FT4 Total difference comes from the two totals, just as in the CW case, and
                ' not from adding the band differences.
                dg.Rows(2).Cells(12).Value = numDXCCTotalFT4 - numDXCCcfdTotalFT4

            ' FT8 repeats the layout with the FT8 variables. Changing a column here without
            ' changing every other case would put an FT8 figure under a different band than the
            ' other modes use.
            Case "FT8"
                dg.Rows(0).Cells(1).Value = numDXCC160FT8
                dg.Rows(0).Cells(2).Value = numDXCC80FT8
                dg.Rows(0).Cells(3).Value = numDXCC40FT8
                dg.Rows(0).Cells(4).Value = numDXCC30FT8
                dg.Rows(0).Cells(5).Value = numDXCC20FT8
                dg.Rows(0).Cells(6).Value = numDXCC17FT8
                dg.Rows(0).Cells(7).Value = numDXCC15FT8
                dg.Rows(0).Cells(8).Value = numDXCC12FT8
                dg.Rows(0).Cells(9).Value = numDXCC10FT8
                dg.Rows(0).Cells(10).Value = numDXCC6FT8
                dg.Rows(0).Cells(11).Value = numDXCCOthersFT8
                dg.Rows(0).Cells(12).Value = numDXCCTotalFT8

                ' These are the FT8 confirmed counts. Column 12 is the confirmed total, which the
                ' colouring loop also checks against 99.
                dg.Rows(1).Cells(1).Value = numDXCCcfd160FT8
                dg.Rows(1).Cells(2).Value = numDXCCcfd80FT8
                dg.Rows(1).Cells(3).Value = numDXCCcfd40FT8
                dg.Rows(1).Cells(4).Value = numDXCCcfd30FT8
                dg.Rows(1).Cells(5).Value = numDXCCcfd20FT8
                dg.Rows(1).Cells(6).Value = numDXCCcfd17FT8
                dg.Rows(1).Cells(7).Value = numDXCCcfd15FT8
                dg.Rows(1).Cells(8).Value = numDXCCcfd12FT8
                dg.Rows(1).Cells(9).Value = numDXCCcfd10FT8
                dg.Rows(1).Cells(10).Value = numDXCCcfd6FT8
                dg.Rows(1).Cells(11).Value = numDXCCcfdOthersFT8
                dg.Rows(1).Cells(12).Value = numDXCCcfdTotalFT8

                ' These are the FT8 differences, one per band. Equal worked and confirmed counts
                ' give 0 in that column.
                dg.Rows(2).Cells(1).Value = numDXCC160FT8 - numDXCCcfd160FT8
                dg.Rows(2).Cells(2).Value = numDXCC80FT8 - numDXCCcfd80FT8
                dg.Rows(2).Cells(3).Value = numDXCC40FT8 - numDXCCcfd40FT8
                dg.Rows(2).Cells(4).Value = numDXCC30FT8 - numDXCCcfd30FT8
                dg.Rows(2).Cells(5).Value = numDXCC20FT8 - numDXCCcfd20FT8
                dg.Rows(2).Cells(6).Value = numDXCC17FT8 - numDXCCcfd17FT8
                dg.Rows(2).Cells(7).Value = numDXCC15FT8 - numDXCCcfd15FT8
                dg.Rows(2).Cells(8).Value = numDXCC12FT8 - numDXCCcfd12FT8
                dg.Rows(2).Cells(9).Value = numDXCC10FT8 - numDXCCcfd10FT8
                dg.Rows(2).Cells(10).Value = numDXCC6FT8 - numDXCCcfd6FT8
                dg.Rows(2).Cells(11).Value = numDXCCOthersFT8 - numDXCCcfdOthersFT8
                ' The FT8 Total difference is the worked total minus the confirmed total. For
                ' example, 180 and 150 give 30.
                dg.Rows(2).Cells(12).Value = numDXCCTotalFT8 - numDXCCcfdTotalFT8

            ' PSK uses the PSK-suffixed variables in the same 36 cells and the same column order.
            Case "PSK"
                dg.Rows(0).Cells(1).Value = numDXCC160PSK
                dg.Rows(0).Cells(2).Value = numDXCC80PSK
                dg.Rows(0).Cells(3).Value = numDXCC40PSK
                dg.Rows(0).Cells(4).Value = numDXCC30PSK
                dg.Rows(0).Cells(5).Value = numDXCC20PSK
                dg.Rows(0).Cells(6).Value = numDXCC17PSK
                dg.Rows(0).Cells(7).Value = numDXCC15PSK
                dg.Rows(0).Cells(8).Value = numDXCC12PSK
                dg.Rows(0).Cells(9).Value = numDXCC10PSK
                dg.Rows(0).Cells(10).Value = numDXCC6PSK
                dg.Rows(0).Cells(11).Value = numDXCCOthersPSK
                dg.Rows(0).Cells(12).Value = numDXCCTotalPSK

                ' These are the PSK confirmed counts, which pair column by column with the worked
                ' counts in row 0.
                dg.Rows(1).Cells(1).Value = numDXCCcfd160PSK
                dg.Rows(1).Cells(2).Value = numDXCCcfd80PSK
                dg.Rows(1).Cells(3).Value = numDXCCcfd40PSK
                dg.Rows(1).Cells(4).Value = numDXCCcfd30PSK
                dg.Rows(1).Cells(5).Value = numDXCCcfd20PSK
                dg.Rows(1).Cells(6).Value = numDXCCcfd17PSK
                dg.Rows(1).Cells(7).Value = numDXCCcfd15PSK
                dg.Rows(1).Cells(8).Value = numDXCCcfd12PSK
                dg.Rows(1).Cells(9).Value = numDXCCcfd10PSK
                dg.Rows(1).Cells(10).Value = numDXCCcfd6PSK
                dg.Rows(1).Cells(11).Value = numDXCCcfdOthersPSK
                dg.Rows(1).Cells(12).Value = numDXCCcfdTotalPSK

                ' These are the PSK differences. For example, 12 worked and 9 confirmed on 40 give
                ' 3 in column 3.
                dg.Rows(2).Cells(1).Value = numDXCC160PSK - numDXCCcfd160PSK
                dg.Rows(2).Cells(2).Value = numDXCC80PSK - numDXCCcfd80PSK
                dg.Rows(2).Cells(3).Value = numDXCC40PSK - numDXCCcfd40PSK
                dg.Rows(2).Cells(4).Value = numDXCC30PSK - numDXCCcfd30PSK
                dg.Rows(2).Cells(5).Value = numDXCC20PSK - numDXCCcfd20PSK
                dg.Rows(2).Cells(6).Value = numDXCC17PSK - numDXCCcfd17PSK
                dg.Rows(2).Cells(7).Value = numDXCC15PSK - numDXCCcfd15PSK
                dg.Rows(2).Cells(8).Value = numDXCC12PSK - numDXCCcfd12PSK
                dg.Rows(2).Cells(9).Value = numDXCC10PSK - numDXCCcfd10PSK
                dg.Rows(2).Cells(10).Value = numDXCC6PSK - numDXCCcfd6PSK
                dg.Rows(2).Cells(11).Value = numDXCCOthersPSK - numDXCCcfdOthersPSK
                dg.Rows(2).Cells(12).Value = numDXCCTotalPSK - numDXCCcfdTotalPSK


            ' RTTY follows the same pattern with the RTTY-suffixed variables.
            Case "RTTY"
                dg.Rows(0).Cells(1).Value = numDXCC160RTTY
                dg.Rows(0).Cells(2).Value = numDXCC80RTTY
                dg.Rows(0).Cells(3).Value = numDXCC40RTTY
                dg.Rows(0).Cells(4).Value = numDXCC30RTTY
                dg.Rows(0).Cells(5).Value = numDXCC20RTTY
                dg.Rows(0).Cells(6).Value = numDXCC17RTTY
                dg.Rows(0).Cells(7).Value = numDXCC15RTTY
                dg.Rows(0).Cells(8).Value = numDXCC12RTTY
                dg.Rows(0).Cells(9).Value = numDXCC10RTTY
                dg.Rows(0).Cells(10).Value = numDXCC6RTTY
                dg.Rows(0).Cells(11).Value = numDXCCOthersRTTY
                dg.Rows(0).Cells(12).Value = numDXCCTotalRTTY

                ' These are the RTTY confirmed counts, which later go through the green-or-white
                ' check like every other row 1 cell.
                dg.Rows(1).Cells(1).Value = numDXCCcfd160RTTY
                dg.Rows(1).Cells(2).Value = numDXCCcfd80RTTY
                dg.Rows(1).Cells(3).Value = numDXCCcfd40RTTY
                dg.Rows(1).Cells(4).Value = numDXCCcfd30RTTY
                dg.Rows(1).Cells(5).Value = numDXCCcfd20RTTY
                dg.Rows(1).Cells(6).Value = numDXCCcfd17RTTY
                dg.Rows(1).Cells(7).Value = numDXCCcfd15RTTY
                dg.Rows(1).Cells(8).Value = numDXCCcfd12RTTY
                dg.Rows(1).Cells(9).Value = numDXCCcfd10RTTY
                dg.Rows(1).Cells(10).Value = numDXCCcfd6RTTY
                dg.Rows(1).Cells(11).Value = numDXCCcfdOthersRTTY
                dg.Rows(1).Cells(12).Value = numDXCCcfdTotalRTTY

                ' These are the RTTY differences. Row 2 is left out of the colouring loop, so
                ' these cells are never turned green, however large they are.
                dg.Rows(2).Cells(1).Value = numDXCC160RTTY - numDXCCcfd160RTTY
                dg.Rows(2).Cells(2).Value = numDXCC80RTTY - numDXCCcfd80RTTY
                dg.Rows(2).Cells(3).Value = numDXCC40RTTY - numDXCCcfd40RTTY
                dg.Rows(2).Cells(4).Value = numDXCC30RTTY - numDXCCcfd30RTTY
                dg.Rows(2).Cells(5).Value = numDXCC20RTTY - numDXCCcfd20RTTY
                dg.Rows(2).Cells(6).Value = numDXCC17RTTY - numDXCCcfd17RTTY
                dg.Rows(2).Cells(7).Value = numDXCC15RTTY - numDXCCcfd15RTTY
                dg.Rows(2).Cells(8).Value = numDXCC12RTTY - numDXCCcfd12RTTY
                dg.Rows(2).Cells(9).Value = numDXCC10RTTY - numDXCCcfd10RTTY
                dg.Rows(2).Cells(10).Value = numDXCC6RTTY - numDXCCcfd6RTTY
                dg.Rows(2).Cells(11).Value = numDXCCOthersRTTY - numDXCCcfdOthersRTTY
                dg.Rows(2).Cells(12).Value = numDXCCTotalRTTY - numDXCCcfdTotalRTTY

            ' SSB fills the grid from the SSB-suffixed variables, with the band columns unchanged.
            Case "SSB"
                dg.Rows(0).Cells(1).Value = numDXCC160SSB
                dg.Rows(0).Cells(2).Value = numDXCC80SSB
                dg.Rows(0).Cells(3).Value = numDXCC40SSB
                dg.Rows(0).Cells(4).Value = numDXCC30SSB
                dg.Rows(0).Cells(5).Value = numDXCC20SSB
                dg.Rows(0).Cells(6).Value = numDXCC17SSB
                dg.Rows(0).Cells(7).Value = numDXCC15SSB
                dg.Rows(0).Cells(8).Value = numDXCC12SSB
                dg.Rows(0).Cells(9).Value = numDXCC10SSB
                dg.Rows(0).Cells(10).Value = numDXCC6SSB
                dg.Rows(0).Cells(11).Value = numDXCCOthersSSB
                dg.Rows(0).Cells(12).Value = numDXCCTotalSSB

                ' These are the SSB confirmed counts. A count of exactly 100 here turns its cell
                ' green, and 99 leaves it white.
                dg.Rows(1).Cells(1).Value = numDXCCcfd160SSB
                dg.Rows(1).Cells(2).Value = numDXCCcfd80SSB
                dg.Rows(1).Cells(3).Value = numDXCCcfd40SSB
                dg.Rows(1).Cells(4).Value = numDXCCcfd30SSB
                dg.Rows(1).Cells(5).Value = numDXCCcfd20SSB
                dg.Rows(1).Cells(6).Value = numDXCCcfd17SSB
                dg.Rows(1).Cells(7).Value = numDXCCcfd15SSB
                dg.Rows(1).Cells(8).Value = numDXCCcfd12SSB
                dg.Rows(1).Cells(9).Value = numDXCCcfd10SSB
                dg.Rows(1).Cells(10).Value = numDXCCcfd6SSB
                dg.Rows(1).Cells(11).Value = numDXCCcfdOthersSSB
                dg.Rows(1).Cells(12).Value = numDXCCcfdTotalSSB

                ' These are the SSB differences, computed one band at a time from the worked and
                ' confirmed variables.
                dg.Rows(2).Cells(1).Value = numDXCC160SSB - numDXCCcfd160SSB
                dg.Rows(2).Cells(2).Value = numDXCC80SSB - numDXCCcfd80SSB
                dg.Rows(2).Cells(3).Value = numDXCC40SSB - numDXCCcfd40SSB
                dg.Rows(2).Cells(4).Value = numDXCC30SSB - numDXCCcfd30SSB
                dg.Rows(2).Cells(5).Value = numDXCC20SSB - numDXCCcfd20SSB
                dg.Rows(2).Cells(6).Value = numDXCC17SSB - numDXCCcfd17SSB
                dg.Rows(2).Cells(7).Value = numDXCC15SSB - numDXCCcfd15SSB
                dg.Rows(2).Cells(8).Value = numDXCC12SSB - numDXCCcfd12SSB
                dg.Rows(2).Cells(9).Value = numDXCC10SSB - numDXCCcfd10SSB
                dg.Rows(2).Cells(10).Value = numDXCC6SSB - numDXCCcfd6SSB
                dg.Rows(2).Cells(11).Value = numDXCCOthersSSB - numDXCCcfdOthersSSB
                ' The SSB Total difference uses the two SSB totals. For example, 250 worked and
                ' 230 confirmed give 20.
                dg.Rows(2).Cells(12).Value = numDXCCTotalSSB - numDXCCcfdTotalSSB

            ' "+Mode" reads the ...Others variables. In this case column 11 is
            ' numDXCCOthersOthers, which is Others in both band and mode.
            Case "+Mode"
                ' In this case columns 1 to 10 read the band variables ending in Others, and
                ' column 12 reads numDXCCTotalOthers. The layout is otherwise the same as in the
                ' named modes.
                dg.Rows(0).Cells(1).Value = numDXCC160Others
                dg.Rows(0).Cells(2).Value = numDXCC80Others
                dg.Rows(0).Cells(3).Value = numDXCC40Others
                dg.Rows(0).Cells(4).Value = numDXCC30Others
                dg.Rows(0).Cells(5).Value = numDXCC20Others
                dg.Rows(0).Cells(6).Value = numDXCC17Others
                dg.Rows(0).Cells(7).Value = numDXCC15Others
                dg.Rows(0).Cells(8).Value = numDXCC12Others
                dg.Rows(0).Cells(9).Value = numDXCC10Others
                dg.Rows(0).Cells(10).Value = numDXCC6Others
                dg.Rows(0).Cells(11).Value = numDXCCOthersOthers
                dg.Rows(0).Cells(12).Value = numDXCCTotalOthers

                ' These are the confirmed counts for the Others-suffixed variables. They keep the
                ' band order of row 0, so each column pairs with the worked figure above it.
                dg.Rows(1).Cells(1).Value = numDXCCcfd160Others
                dg.Rows(1).Cells(2).Value = numDXCCcfd80Others
                dg.Rows(1).Cells(3).Value = numDXCCcfd40Others
                dg.Rows(1).Cells(4).Value = numDXCCcfd30Others
                dg.Rows(1).Cells(5).Value = numDXCCcfd20Others
                dg.Rows(1).Cells(6).Value = numDXCCcfd17Others
                dg.Rows(1).Cells(7).Value = numDXCCcfd15Others
                dg.Rows(1).Cells(8).Value = numDXCCcfd12Others
                dg.Rows(1).Cells(9).Value = numDXCCcfd10Others
                dg.Rows(1).Cells(10).Value = numDXCCcfd6Others
                dg.Rows(1).Cells(11).Value = numDXCCcfdOthersOthers
                dg.Rows(1).Cells(12).Value = numDXCCcfdTotalOthers

                ' These are the differences for the Others-suffixed variables, with the same
                ' subtraction per band as in the other cases.
                dg.Rows(2).Cells(1).Value = numDXCC160Others - numDXCCcfd160Others
                dg.Rows(2).Cells(2).Value = numDXCC80Others - numDXCCcfd80Others
                dg.Rows(2).Cells(3).Value = numDXCC40Others - numDXCCcfd40Others
                dg.Rows(2).Cells(4).Value = numDXCC30Others - numDXCCcfd30Others
                dg.Rows(2).Cells(5).Value = numDXCC20Others - numDXCCcfd20Others
                dg.Rows(2).Cells(6).Value = numDXCC17Others - numDXCCcfd17Others
                dg.Rows(2).Cells(7).Value = numDXCC15Others - numDXCCcfd15Others
                dg.Rows(2).Cells(8).Value = numDXCC12Others - numDXCCcfd12Others
                dg.Rows(2).Cells(9).Value = numDXCC10Others - numDXCCcfd10Others
                dg.Rows(2).Cells(10).Value = numDXCC6Others - numDXCCcfd6Others
                ' Column 11 subtracts numDXCCcfdOthersOthers from numDXCCOthersOthers. For
                ' example, 5 and 2 give 3.
                dg.Rows(2).Cells(11).Value = numDXCCOthersOthers - numDXCCcfdOthersOthers
                dg.Rows(2).Cells(12).Value = numDXCCTotalOthers - numDXCCcfdTotalOthers

            ' MIX reads the ...All variables, which is also the fallback chosen above when nothing
            ' is selected.
            Case "MIX"
                ' This case is reached both by choosing MIX and by an empty selection, because the
                ' fallback above writes MIX into the combo before the Select Case runs.
                dg.Rows(0).Cells(1).Value = numDXCC160All
                dg.Rows(0).Cells(2).Value = numDXCC80All
                dg.Rows(0).Cells(3).Value = numDXCC40All
                dg.Rows(0).Cells(4).Value = numDXCC30All
                dg.Rows(0).Cells(5).Value = numDXCC20All
                dg.Rows(0).Cells(6).Value = numDXCC17All
                dg.Rows(0).Cells(7).Value = numDXCC15All
                dg.Rows(0).Cells(8).Value = numDXCC12All
                dg.Rows(0).Cells(9).Value = numDXCC10All
                dg.Rows(0).Cells(10).Value = numDXCC6All
                dg.Rows(0).Cells(11).Value = numDXCCOthersAll
                dg.Rows(0).Cells(12).Value = numDXCCTotalAll

                ' These are the confirmed counts from the ...All variables, using the same column
                ' order as every mode case.
                dg.Rows(1).Cells(1).Value = numDXCCcfd160All
                dg.Rows(1).Cells(2).Value = numDXCCcfd80All
                dg.Rows(1).Cells(3).Value = numDXCCcfd40All
                dg.Rows(1).Cells(4).Value = numDXCCcfd30All
                dg.Rows(1).Cells(5).Value = numDXCCcfd20All
                dg.Rows(1).Cells(6).Value = numDXCCcfd17All
                dg.Rows(1).Cells(7).Value = numDXCCcfd15All
                dg.Rows(1).Cells(8).Value = numDXCCcfd12All
                dg.Rows(1).Cells(9).Value = numDXCCcfd10All
                dg.Rows(1).Cells(10).Value = numDXCCcfd6All
                dg.Rows(1).Cells(11).Value = numDXCCcfdOthersAll
                dg.Rows(1).Cells(12).Value = numDXCCcfdTotalAll

                ' These are the differences from the ...All variables. As in the other cases, each
                ' band cell is worked minus confirmed for that band.
                dg.Rows(2).Cells(1).Value = numDXCC160All - numDXCCcfd160All
                dg.Rows(2).Cells(2).Value = numDXCC80All - numDXCCcfd80All
                dg.Rows(2).Cells(3).Value = numDXCC40All - numDXCCcfd40All
                dg.Rows(2).Cells(4).Value = numDXCC30All - numDXCCcfd30All
                dg.Rows(2).Cells(5).Value = numDXCC20All - numDXCCcfd20All
                dg.Rows(2).Cells(6).Value = numDXCC17All - numDXCCcfd17All
                dg.Rows(2).Cells(7).Value = numDXCC15All - numDXCCcfd15All
                dg.Rows(2).Cells(8).Value = numDXCC12All - numDXCCcfd12All
                dg.Rows(2).Cells(9).Value = numDXCC10All - numDXCCcfd10All
                dg.Rows(2).Cells(10).Value = numDXCC6All - numDXCCcfd6All
                dg.Rows(2).Cells(11).Value = numDXCCOthersAll - numDXCCcfdOthersAll
                ' The MIX Total difference is numDXCCTotalAll minus numDXCCcfdTotalAll, and is not
                ' the sum of columns 1 to 11.
                dg.Rows(2).Cells(12).Value = numDXCCTotalAll - numDXCCcfdTotalAll

        End Select

        ' Only the worked and confirmed rows are recoloured. Row 2 keeps whatever back colour it
        ' already has, so the highlight never applies to unconfirmed counts.
        For r As Integer = 0 To 1
            ' The loop covers columns 1 to 12 only. Column 0 holds the text labels, and comparing
            ' text such as "Worked" with 99 would mean converting that text to a number. The
            ' late-bound comparison inside compiles only with Option Strict Off.
            For c As Integer = 1 To 12
                ' The cell Value is an Object, so this comparison is late-bound. An empty cell
                ' compares as zero and is painted white. The threshold is strict: 99 stays white
                ' and 100 turns green.
                If dg.Rows(r).Cells(c).Value > 99 Then
                    ' For example, with 112 worked and 97 confirmed on 20 in the chosen mode, the
                    ' worked cell turns green and the confirmed cell stays white. The difference
                    ' cell, 15, keeps its existing colour. When the mode text matched no case, the
                    ' loop recolours the figures left from the previous call.
                    dg.Rows(r).Cells(c).Style.BackColor = Color.LightGreen
                Else
                    ' The reset is needed because cell styles persist between calls. Without it, a
                    ' cell that was green under one mode would stay green after switching to a
                    ' mode where its count is lower.
                    dg.Rows(r).Cells(c).Style.BackColor = Color.White
                End If
            Next
        Next

        ' Without clearing the selection, a selected cell would draw in the selection colour
        ' instead of its own back colour, which would hide the highlight on that cell.
        dg.ClearSelection()

    End Sub

End Class
