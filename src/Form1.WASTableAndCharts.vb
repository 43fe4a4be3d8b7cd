' Fills the WAS counter grid and the two stacked-bar charts on the form from count fields kept
' elsewhere in Form1, and handles choosing a new ADIF file. ShowWASTable reads the mode picked in
' ComboBox1, copies that mode's worked and confirmed counts into DataGridView4, derives a third
' row as their difference, and tints cells that equal 50. ShowModeChart gets a one-row DataSet of
' per-mode totals from BuildModeTotalsData and binds it so that each column after the first
' becomes one stacked series; ShowBandChart does the same for Chart2 with BuildBandTotalsData.
' None of these methods computes counts, so the fields must be filled before they run, or the grid
' and charts show whatever the fields hold. The menu handler stores the chosen file's path and
' name, asks the user to reopen, and closes the form.
Imports System.Data
Imports System.Resources
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Imports System.IO
Imports System.ComponentModel
Imports SummaryBandMode.Form1
Imports System.Net.Mail
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.VisualBasic.Logging

Partial Public Class Form1

    ''' <summary>
    ''' Rebuilds the counter grid for whichever mode ComboBox1 shows, so it can be called again
    ''' after the selection changes; each call rewrites the labels, the values and the tint of rows
    ''' 0 and 1.
    ''' </summary>
    Private Sub ShowWASTable()
        ' The grid must already have at least 13 columns, because cells 0 to 12 are written on
        ' every row; setting RowCount to 3 adds or removes rows only, never columns.
        With DataGridView4
            'WAS Counter
            .RowCount = 3
            ' Row order is fixed: row 0 holds worked counts, row 1 confirmed counts, and row 2 the
            ' difference. The coloring loop below depends on this order.
            .Rows(0).Cells(0).Value = "Worked"
            .Rows(1).Cells(0).Value = "Cfmd"
            .Rows(2).Cells(0).Value = "Not cfmd"

            ' The label column is tinted on all three rows.
            For q = 0 To 2
                .Rows(q).Cells(0).Style.BackColor = Color.FromArgb(192, 192, 255)
            Next

            ' Every case writes the same layout: columns 1 to 10 take the fields suffixed 160, 80,
            ' 40, 30, 20, 17, 15, 12, 10 and 6 in that order, column 11 the Others field and
            ' column 12 the Total field. Text that matches none of the eight cases writes nothing,
            ' so cells 1 to 12 keep the values from the previous call while the labels in column 0
            ' are still reset.
            Select Case ComboBox1.Text
                ' Row 2 is never stored. It is worked minus confirmed for the same column, so with
                ' numWAS20CW = 45 and numWAScfd20CW = 38, cell (2,5) shows 7.
                Case "CW"
                    .Rows(0).Cells(1).Value = numWAS160CW
                    .Rows(0).Cells(2).Value = numWAS80CW
                    .Rows(0).Cells(3).Value = numWAS40CW
                    .Rows(0).Cells(4).Value = numWAS30CW
                    .Rows(0).Cells(5).Value = numWAS20CW
                    .Rows(0).Cells(6).Value = numWAS17CW
                    .Rows(0).Cells(7).Value = numWAS15CW
                    .Rows(0).Cells(8).Value = numWAS12CW
                    .Rows(0).Cells(9).Value = numWAS10CW
                    .Rows(0).Cells(10).Value = numWAS6CW
                    .Rows(0).Cells(11).Value = numWASOthersCW
                    .Rows(0).Cells(12).Value = numWASTotalCW
                    .Rows(1).Cells(1).Value = numWAScfd160CW
                    .Rows(1).Cells(2).Value = numWAScfd80CW
                    .Rows(1).Cells(3).Value = numWAScfd40CW
                    .Rows(1).Cells(4).Value = numWAScfd30CW
                    .Rows(1).Cells(5).Value = numWAScfd20CW
                    .Rows(1).Cells(6).Value = numWAScfd17CW
                    .Rows(1).Cells(7).Value = numWAScfd15CW
                    .Rows(1).Cells(8).Value = numWAScfd12CW
                    .Rows(1).Cells(9).Value = numWAScfd10CW
                    .Rows(1).Cells(10).Value = numWAScfd6CW
                    .Rows(1).Cells(11).Value = numWAScfdOthersCW
                    .Rows(1).Cells(12).Value = numWAScfdTotalCW
                    ' The subtraction repeats the same column order as rows 0 and 1. A field
                    ' placed in the wrong column above would make this row disagree with the two
                    ' rows it is derived from.
                    .Rows(2).Cells(1).Value = numWAS160CW - numWAScfd160CW
                    .Rows(2).Cells(2).Value = numWAS80CW - numWAScfd80CW
                    .Rows(2).Cells(3).Value = numWAS40CW - numWAScfd40CW
                    .Rows(2).Cells(4).Value = numWAS30CW - numWAScfd30CW
                    .Rows(2).Cells(5).Value = numWAS20CW - numWAScfd20CW
                    .Rows(2).Cells(6).Value = numWAS17CW - numWAScfd17CW
                    .Rows(2).Cells(7).Value = numWAS15CW - numWAScfd15CW
                    .Rows(2).Cells(8).Value = numWAS12CW - numWAScfd12CW
                    .Rows(2).Cells(9).Value = numWAS10CW - numWAScfd10CW
                    .Rows(2).Cells(10).Value = numWAS6CW - numWAScfd6CW
                    .Rows(2).Cells(11).Value = numWASOthersCW - numWAScfdOthersCW
                    .Rows(2).Cells(12).Value = numWASTotalCW - numWAScfdTotalCW
                ' Same layout as the CW case, read from the fields suffixed FT4.
                Case "FT4"
                    .Rows(0).Cells(1).Value = numWAS160FT4
                    .Rows(0).Cells(2).Value = numWAS80FT4
                    .Rows(0).Cells(3).Value = numWAS40FT4
                    .Rows(0).Cells(4).Value = numWAS30FT4
                    .Rows(0).Cells(5).Value = numWAS20FT4
                    .Rows(0).Cells(6).Value = numWAS17FT4
                    .Rows(0).Cells(7).Value = numWAS15FT4
                    .Rows(0).Cells(8).Value = numWAS12FT4
                    .Rows(0).Cells(9).Value = numWAS10FT4
                    .Rows(0).Cells(10).Value = numWAS6FT4
                    .Rows(0).Cells(11).Value = numWASOthersFT4
                    .Rows(0).Cells(12).Value = numWASTotalFT4
                    .Rows(1).Cells(1).Value = numWAScfd160FT4
                    .Rows(1).Cells(2).Value = numWAScfd80FT4
                    .Rows(1).Cells(3).Value = numWAScfd40FT4
                    .Rows(1).Cells(4).Value = numWAScfd30FT4
                    .Rows(1).Cells(5).Value = numWAScfd20FT4
                    .Rows(1).Cells(6).Value = numWAScfd17FT4
                    .Rows(1).Cells(7).Value = numWAScfd15FT4
                    .Rows(1).Cells(8).Value = numWAScfd12FT4
                    .Rows(1).Cells(9).Value = numWAScfd10FT4
                    .Rows(1).Cells(10).Value = numWAScfd6FT4
                    .Rows(1).Cells(11).Value = numWAScfdOthersFT4
                    .Rows(1).Cells(12).Value = numWAScfdTotalFT4
                    .Rows(2).Cells(1).Value = numWAS160FT4 - numWAScfd160FT4
                    .Rows(2).Cells(2).Value = numWAS80FT4 - numWAScfd80FT4
                    .Rows(2).Cells(3).Value = numWAS40FT4 - numWAScfd40FT4
                    .Rows(2).Cells(4).Value = numWAS30FT4 - numWAScfd30FT4
                    .Rows(2).Cells(5).Value = numWAS20FT4 - numWAScfd20FT4
                    .Rows(2).Cells(6).Value = numWAS17FT4 - numWAScfd17FT4
                    .Rows(2).Cells(7).Value = numWAS15FT4 - numWAScfd15FT4
                    .Rows(2).Cells(8).Value = numWAS12FT4 - numWAScfd12FT4
                    .Rows(2).Cells(9).Value = numWAS10FT4 - numWAScfd10FT4
                    .Rows(2).Cells(10).Value = numWAS6FT4 - numWAScfd6FT4
                    .Rows(2).Cells(11).Value = numWASOthersFT4 - numWAScfdOthersFT4
                    .Rows(2).Cells(12).Value = numWASTotalFT4 - numWAScfdTotalFT4
                ' Same layout, read from the fields suffixed FT8.
                Case "FT8"
                    .Rows(0).Cells(1).Value = numWAS160FT8
                    .Rows(0).Cells(2).Value = numWAS80FT8
                    .Rows(0).Cells(3).Value = numWAS40FT8
                    .Rows(0).Cells(4).Value = numWAS30FT8
                    .Rows(0).Cells(5).Value = numWAS20FT8
                    .Rows(0).Cells(6).Value = numWAS17FT8
                    .Rows(0).Cells(7).Value = numWAS15FT8
                    .Rows(0).Cells(8).Value = numWAS12FT8
                    .Rows(0).Cells(9).Value = numWAS10FT8
                    .Rows(0).Cells(10).Value = numWAS6FT8
                    .Rows(0).Cells(11).Value = numWASOthersFT8
                    .Rows(0).Cells(12).Value = numWASTotalFT8
                    .Rows(1).Cells(1).Value = numWAScfd160FT8
                    .Rows(1).Cells(2).Value = numWAScfd80FT8
                    .Rows(1).Cells(3).Value = numWAScfd40FT8
                    .Rows(1).Cells(4).Value = numWAScfd30FT8
                    .Rows(1).Cells(5).Value = numWAScfd20FT8
                    .Rows(1).Cells(6).Value = numWAScfd17FT8
                    .Rows(1).Cells(7).Value = numWAScfd15FT8
                    .Rows(1).Cells(8).Value = numWAScfd12FT8
                    .Rows(1).Cells(9).Value = numWAScfd10FT8
                    .Rows(1).Cells(10).Value = numWAScfd6FT8
                    .Rows(1).Cells(11).Value = numWAScfdOthersFT8
                    .Rows(1).Cells(12).Value = numWAScfdTotalFT8
                    .Rows(2).Cells(1).Value = numWAS160FT8 - numWAScfd160FT8
                    .Rows(2).Cells(2).Value = numWAS80FT8 - numWAScfd80FT8
                    .Rows(2).Cells(3).Value = numWAS40FT8 - numWAScfd40FT8
                    .Rows(2).Cells(4).Value = numWAS30FT8 - numWAScfd30FT8
                    .Rows(2).Cells(5).Value = numWAS20FT8 - numWAScfd20FT8
                    .Rows(2).Cells(6).Value = numWAS17FT8 - numWAScfd17FT8
                    .Rows(2).Cells(7).Value = numWAS15FT8 - numWAScfd15FT8
                    .Rows(2).Cells(8).Value = numWAS12FT8 - numWAScfd12FT8
                    .Rows(2).Cells(9).Value = numWAS10FT8 - numWAScfd10FT8
                    .Rows(2).Cells(10).Value = numWAS6FT8 - numWAScfd6FT8
                    .Rows(2).Cells(11).Value = numWASOthersFT8 - numWAScfdOthersFT8
                    .Rows(2).Cells(12).Value = numWASTotalFT8 - numWAScfdTotalFT8
                ' Same layout, read from the fields suffixed PSK.
                Case "PSK"
                    .Rows(0).Cells(1).Value = numWAS160PSK
                    .Rows(0).Cells(2).Value = numWAS80PSK
                    .Rows(0).Cells(3).Value = numWAS40PSK
                    .Rows(0).Cells(4).Value = numWAS30PSK
                    .Rows(0).Cells(5).Value = numWAS20PSK
                    .Rows(0).Cells(6).Value = numWAS17PSK
                    .Rows(0).Cells(7).Value = numWAS15PSK
                    .Rows(0).Cells(8).Value = numWAS12PSK
                    .Rows(0).Cells(9).Value = numWAS10PSK
                    .Rows(0).Cells(10).Value = numWAS6PSK
                    .Rows(0).Cells(11).Value = numWASOthersPSK
                    .Rows(0).Cells(12).Value = numWASTotalPSK
                    .Rows(1).Cells(1).Value = numWAScfd160PSK
                    .Rows(1).Cells(2).Value = numWAScfd80PSK
                    .Rows(1).Cells(3).Value = numWAScfd40PSK
                    .Rows(1).Cells(4).Value = numWAScfd30PSK
                    .Rows(1).Cells(5).Value = numWAScfd20PSK
                    .Rows(1).Cells(6).Value = numWAScfd17PSK
                    .Rows(1).Cells(7).Value = numWAScfd15PSK
                    .Rows(1).Cells(8).Value = numWAScfd12PSK
                    .Rows(1).Cells(9).Value = numWAScfd10PSK
                    .Rows(1).Cells(10).Value = numWAScfd6PSK
                    .Rows(1).Cells(11).Value = numWAScfdOthersPSK
                    .Rows(1).Cells(12).Value = numWAScfdTotalPSK
                    .Rows(2).Cells(1).Value = numWAS160PSK - numWAScfd160PSK
                    .Rows(2).Cells(2).Value = numWAS80PSK - numWAScfd80PSK
                    .Rows(2).Cells(3).Value = numWAS40PSK - numWAScfd40PSK
                    .Rows(2).Cells(4).Value = numWAS30PSK - numWAScfd30PSK
                    .Rows(2).Cells(5).Value = numWAS20PSK - numWAScfd20PSK
                    .Rows(2).Cells(6).Value = numWAS17PSK - numWAScfd17PSK
                    .Rows(2).Cells(7).Value = numWAS15PSK - numWAScfd15PSK
                    .Rows(2).Cells(8).Value = numWAS12PSK - numWAScfd12PSK
                    .Rows(2).Cells(9).Value = numWAS10PSK - numWAScfd10PSK
                    .Rows(2).Cells(10).Value = numWAS6PSK - numWAScfd6PSK
                    .Rows(2).Cells(11).Value = numWASOthersPSK - numWAScfdOthersPSK
                    .Rows(2).Cells(12).Value = numWASTotalPSK - numWAScfdTotalPSK
                ' Same layout, read from the fields suffixed RTTY.
                Case "RTTY"
                    .Rows(0).Cells(1).Value = numWAS160RTTY
                    .Rows(0).Cells(2).Value = numWAS80RTTY
                    .Rows(0).Cells(3).Value = numWAS40RTTY
                    .Rows(0).Cells(4).Value = numWAS30RTTY
                    .Rows(0).Cells(5).Value = numWAS20RTTY
                    .Rows(0).Cells(6).Value = numWAS17RTTY
                    .Rows(0).Cells(7).Value = numWAS15RTTY
                    .Rows(0).Cells(8).Value = numWAS12RTTY
                    .Rows(0).Cells(9).Value = numWAS10RTTY
                    .Rows(0).Cells(10).Value = numWAS6RTTY
                    .Rows(0).Cells(11).Value = numWASOthersRTTY
                    .Rows(0).Cells(12).Value = numWASTotalRTTY
                    .Rows(1).Cells(1).Value = numWAScfd160RTTY
                    .Rows(1).Cells(2).Value = numWAScfd80RTTY
                    .Rows(1).Cells(3).Value = numWAScfd40RTTY
                    .Rows(1).Cells(4).Value = numWAScfd30RTTY
                    .Rows(1).Cells(5).Value = numWAScfd20RTTY
                    .Rows(1).Cells(6).Value = numWAScfd17RTTY
                    .Rows(1).Cells(7).Value = numWAScfd15RTTY
                    .Rows(1).Cells(8).Value = numWAScfd12RTTY
                    .Rows(1).Cells(9).Value = numWAScfd10RTTY
                    .Rows(1).Cells(10).Value = numWAScfd6RTTY
                    .Rows(1).Cells(11).Value = numWAScfdOthersRTTY
                    .Rows(1).Cells(12).Value = numWAScfdTotalRTTY
                    .Rows(2).Cells(1).Value = numWAS160RTTY - numWAScfd160RTTY
                    .Rows(2).Cells(2).Value = numWAS80RTTY - numWAScfd80RTTY
                    .Rows(2).Cells(3).Value = numWAS40RTTY - numWAScfd40RTTY
                    .Rows(2).Cells(4).Value = numWAS30RTTY - numWAScfd30RTTY
                    .Rows(2).Cells(5).Value = numWAS20RTTY - numWAScfd20RTTY
                    .Rows(2).Cells(6).Value = numWAS17RTTY - numWAScfd17RTTY
                    .Rows(2).Cells(7).Value = numWAS15RTTY - numWAScfd15RTTY
                    .Rows(2).Cells(8).Value = numWAS12RTTY - numWAScfd12RTTY
                    .Rows(2).Cells(9).Value = numWAS10RTTY - numWAScfd10RTTY
                    .Rows(2).Cells(10).Value = numWAS6RTTY - numWAScfd6RTTY
                    .Rows(2).Cells(11).Value = numWASOthersRTTY - numWAScfdOthersRTTY
                    .Rows(2).Cells(12).Value = numWASTotalRTTY - numWAScfdTotalRTTY
                ' Same layout, read from the fields suffixed SSB.
                Case "SSB"
                    .Rows(0).Cells(1).Value = numWAS160SSB
                    .Rows(0).Cells(2).Value = numWAS80SSB
                    .Rows(0).Cells(3).Value = numWAS40SSB
                    .Rows(0).Cells(4).Value = numWAS30SSB
                    .Rows(0).Cells(5).Value = numWAS20SSB
                    .Rows(0).Cells(6).Value = numWAS17SSB
                    .Rows(0).Cells(7).Value = numWAS15SSB
                    .Rows(0).Cells(8).Value = numWAS12SSB
                    .Rows(0).Cells(9).Value = numWAS10SSB
                    .Rows(0).Cells(10).Value = numWAS6SSB
                    .Rows(0).Cells(11).Value = numWASOthersSSB
                    .Rows(0).Cells(12).Value = numWASTotalSSB
                    .Rows(1).Cells(1).Value = numWAScfd160SSB
                    .Rows(1).Cells(2).Value = numWAScfd80SSB
                    .Rows(1).Cells(3).Value = numWAScfd40SSB
                    .Rows(1).Cells(4).Value = numWAScfd30SSB
                    .Rows(1).Cells(5).Value = numWAScfd20SSB
                    .Rows(1).Cells(6).Value = numWAScfd17SSB
                    .Rows(1).Cells(7).Value = numWAScfd15SSB
                    .Rows(1).Cells(8).Value = numWAScfd12SSB
                    .Rows(1).Cells(9).Value = numWAScfd10SSB
                    .Rows(1).Cells(10).Value = numWAScfd6SSB
                    .Rows(1).Cells(11).Value = numWAScfdOthersSSB
                    .Rows(1).Cells(12).Value = numWAScfdTotalSSB
                    .Rows(2).Cells(1).Value = numWAS160SSB - numWAScfd160SSB
                    .Rows(2).Cells(2).Value = numWAS80SSB - numWAScfd80SSB
                    .Rows(2).Cells(3).Value = numWAS40SSB - numWAScfd40SSB
                    .Rows(2).Cells(4).Value = numWAS30SSB - numWAScfd30SSB
                    .Rows(2).Cells(5).Value = numWAS20SSB - numWAScfd20SSB
                    .Rows(2).Cells(6).Value = numWAS17SSB - numWAScfd17SSB
                    .Rows(2).Cells(7).Value = numWAS15SSB - numWAScfd15SSB
                    .Rows(2).Cells(8).Value = numWAS12SSB - numWAScfd12SSB
                    .Rows(2).Cells(9).Value = numWAS10SSB - numWAScfd10SSB
                    .Rows(2).Cells(10).Value = numWAS6SSB - numWAScfd6SSB
                    .Rows(2).Cells(11).Value = numWASOthersSSB - numWAScfdOthersSSB
                    .Rows(2).Cells(12).Value = numWASTotalSSB - numWAScfdTotalSSB
                ' The combo text "+Mode" maps to fields suffixed Others. In this case column 11
                ' reads numWASOthersOthers, the Others column of the Others family. This also
                ' matches the "+Mode" series in BuildModeTotalsData, which is fed from
                ' numTotalOthers.
                Case "+Mode"
                    .Rows(0).Cells(1).Value = numWAS160Others
                    .Rows(0).Cells(2).Value = numWAS80Others
                    .Rows(0).Cells(3).Value = numWAS40Others
                    .Rows(0).Cells(4).Value = numWAS30Others
                    .Rows(0).Cells(5).Value = numWAS20Others
                    .Rows(0).Cells(6).Value = numWAS17Others
                    .Rows(0).Cells(7).Value = numWAS15Others
                    .Rows(0).Cells(8).Value = numWAS12Others
                    .Rows(0).Cells(9).Value = numWAS10Others
                    .Rows(0).Cells(10).Value = numWAS6Others
                    .Rows(0).Cells(11).Value = numWASOthersOthers
                    .Rows(0).Cells(12).Value = numWASTotalOthers
                    .Rows(1).Cells(1).Value = numWAScfd160Others
                    .Rows(1).Cells(2).Value = numWAScfd80Others
                    .Rows(1).Cells(3).Value = numWAScfd40Others
                    .Rows(1).Cells(4).Value = numWAScfd30Others
                    .Rows(1).Cells(5).Value = numWAScfd20Others
                    .Rows(1).Cells(6).Value = numWAScfd17Others
                    .Rows(1).Cells(7).Value = numWAScfd15Others
                    .Rows(1).Cells(8).Value = numWAScfd12Others
                    .Rows(1).Cells(9).Value = numWAScfd10Others
                    .Rows(1).Cells(10).Value = numWAScfd6Others
                    .Rows(1).Cells(11).Value = numWAScfdOthersOthers
                    .Rows(1).Cells(12).Value = numWAScfdTotalOthers
                    .Rows(2).Cells(1).Value = numWAS160Others - numWAScfd160Others
                    .Rows(2).Cells(2).Value = numWAS80Others - numWAScfd80Others
                    .Rows(2).Cells(3).Value = numWAS40Others - numWAScfd40Others
                    .Rows(2).Cells(4).Value = numWAS30Others - numWAScfd30Others
                    .Rows(2).Cells(5).Value = numWAS20Others - numWAScfd20Others
                    .Rows(2).Cells(6).Value = numWAS17Others - numWAScfd17Others
                    .Rows(2).Cells(7).Value = numWAS15Others - numWAScfd15Others
                    .Rows(2).Cells(8).Value = numWAS12Others - numWAScfd12Others
                    .Rows(2).Cells(9).Value = numWAS10Others - numWAScfd10Others
                    .Rows(2).Cells(10).Value = numWAS6Others - numWAScfd6Others
                    .Rows(2).Cells(11).Value = numWASOthersOthers - numWAScfdOthersOthers
                    .Rows(2).Cells(12).Value = numWASTotalOthers - numWAScfdTotalOthers
                ' The combo text "MIX" maps to fields suffixed All, using the same column layout
                ' as the other cases.
                Case "MIX"
                    .Rows(0).Cells(1).Value = numWAS160All
                    .Rows(0).Cells(2).Value = numWAS80All
                    .Rows(0).Cells(3).Value = numWAS40All
                    .Rows(0).Cells(4).Value = numWAS30All
                    .Rows(0).Cells(5).Value = numWAS20All
                    .Rows(0).Cells(6).Value = numWAS17All
                    .Rows(0).Cells(7).Value = numWAS15All
                    .Rows(0).Cells(8).Value = numWAS12All
                    .Rows(0).Cells(9).Value = numWAS10All
                    .Rows(0).Cells(10).Value = numWAS6All
                    .Rows(0).Cells(11).Value = numWASOthersAll
                    .Rows(0).Cells(12).Value = numWASTotalAll
                    .Rows(1).Cells(1).Value = numWAScfd160All
                    .Rows(1).Cells(2).Value = numWAScfd80All
                    .Rows(1).Cells(3).Value = numWAScfd40All
                    .Rows(1).Cells(4).Value = numWAScfd30All
                    .Rows(1).Cells(5).Value = numWAScfd20All
                    .Rows(1).Cells(6).Value = numWAScfd17All
                    .Rows(1).Cells(7).Value = numWAScfd15All
                    .Rows(1).Cells(8).Value = numWAScfd12All
                    .Rows(1).Cells(9).Value = numWAScfd10All
                    .Rows(1).Cells(10).Value = numWAScfd6All
                    .Rows(1).Cells(11).Value = numWAScfdOthersAll
                    .Rows(1).Cells(12).Value = numWAScfdTotalAll
                    .Rows(2).Cells(1).Value = numWAS160All - numWAScfd160All
                    .Rows(2).Cells(2).Value = numWAS80All - numWAScfd80All
                    .Rows(2).Cells(3).Value = numWAS40All - numWAScfd40All
                    .Rows(2).Cells(4).Value = numWAS30All - numWAScfd30All
                    .Rows(2).Cells(5).Value = numWAS20All - numWAScfd20All
                    .Rows(2).Cells(6).Value = numWAS17All - numWAScfd17All
                    .Rows(2).Cells(7).Value = numWAS15All - numWAScfd15All
                    .Rows(2).Cells(8).Value = numWAS12All - numWAScfd12All
                    .Rows(2).Cells(9).Value = numWAS10All - numWAScfd10All
                    .Rows(2).Cells(10).Value = numWAS6All - numWAScfd6All
                    .Rows(2).Cells(11).Value = numWASOthersAll - numWAScfdOthersAll
                    .Rows(2).Cells(12).Value = numWASTotalAll - numWAScfdTotalAll
            End Select

            ' Only the worked and confirmed rows are tested. The not-confirmed row is skipped, so
            ' its cells keep the style they already have.
            For r = 0 To 1
                For c = 1 To 12
                    ' Value is an Object, and it is compared with 50 as a number. Only a count of
                    ' exactly 50 turns green: worked 50 in column 5 goes green, while confirmed 48
                    ' or any count of 51 stays white.
                    If .Rows(r).Cells(c).Value = 50 Then
                        .Rows(r).Cells(c).Style.BackColor = Color.LightGreen
                    Else
                        ' White is set explicitly rather than left alone, so a cell that was green
                        ' for the previous mode loses its tint when the new mode's count is not
                        ' 50.
                        .Rows(r).Cells(c).Style.BackColor = Color.White
                    End If
                Next
            Next

            ' Clears the grid's selection after the refresh, so no cell is left drawn as selected
            ' over the tint.
            .ClearSelection()

        End With
    End Sub

    ''' <summary>
    ''' Only records which file was picked. Nothing here opens or parses it; the values are left in
    ''' FileName, FileTitle and the two text boxes for code that runs on the next start.
    ''' </summary>
    Private Sub OpenADIFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenADIFToolStripMenuItem.Click

        ' Cancelling the dialog skips the whole block, so the current file, the text boxes and the
        ' form stay as they are.
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            FileName = OpenFileDialog1.FileName
            ' Path.GetFileName keeps only the last segment of the path, for example
            ' "logs\station.adi" gives "station.adi", which is what TextBox2 shows.
            FileTitle = Path.GetFileName(FileName)
            TextBox1.Text = FileName
            TextBox2.Text = FileTitle
            ' The user is told to reopen before the form closes, because the newly chosen file is
            ' not loaded into the current session.
            MsgBox("Re-open SummaryQSObyMode")
            Me.Close()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Draws the per-mode totals as one horizontal stacked bar. Each mode is a segment whose length
    ''' is its total, so the whole bar's length is the sum of all seven mode totals.
    ''' </summary>
    Private Sub ShowModeChart()

        ' Series are cleared first because the chart's series collection rejects a second series
        ' with an existing name. Without this, a second call would fail at Series.Add for "CW".
        Chart1.Series.Clear()

        Dim ds As DataSet

        ' The DataSet holds one table with a string category column and seven Int32 mode columns.
        ' The loop below turns columns 1 to 7 into series, and column 0 supplies the bar's label.
        ds = BuildModeTotalsData()
        ' Setting DataSource only attaches the data. No points exist until DataBind runs after
        ' every series has its members set.
        Chart1.DataSource = ds

        ' chart has only one table
        For i As Integer = 1 To ds.Tables(0).Columns.Count - 1
            'get series name
            '   Series.ColumnName The name of the Series.
            Dim strSeriesName As String = ds.Tables(0).Columns(i).ColumnName
            ' Each series is named after its column, so the column names from BuildModeTotalsData
            ' ("CW" through "+Mode") become the legend entries and the YValueMembers keys.
            Chart1.Series.Add(strSeriesName)

            'set series chart type
            '  ChartType The type of Chart.
            Chart1.Series(strSeriesName).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar

            'set x and y values
            '  XValueMember The values to represent the X axis.
            Chart1.Series(strSeriesName).XValueMember = ds.Tables(0).Columns(0).ColumnName
            '  YValueMembers The values to represent the Y axis.
            Chart1.Series(strSeriesName).YValueMembers = strSeriesName
        Next

        ' DataBind reads each series' XValueMember and YValueMembers, so it has to come after the
        ' loop. Called before the loop, it would bind series that have no members set and produce
        ' no points.
        Chart1.DataBind()

    End Sub

    ''' <summary>
    ''' Builds the one-row table that ShowModeChart binds. Column 0 is the category, and every later
    ''' column is one mode, whose name becomes a series name in the chart.
    ''' </summary>
    Private Function BuildModeTotalsData() As DataSet
        '  Make Dataset
        Dim dsData As New DataSet

        ' make table
        Dim tblData As New DataTable

        '  Make Columns & add to table

        'Category is column on x axis
        tblData.Columns.Add("Year", Type.GetType("System.String"))
        'should add a column for each series
        tblData.Columns.Add("CW", Type.GetType("System.Int32"))
        ' Column positions matter: the newRow indices below fill these columns by position, so
        ' adding or reordering a mode column here needs the same change in the row values.
        tblData.Columns.Add("FT4", Type.GetType("System.Int32"))
        tblData.Columns.Add("FT8", Type.GetType("System.Int32"))
        tblData.Columns.Add("PSK", Type.GetType("System.Int32"))
        tblData.Columns.Add("RTTY", Type.GetType("System.Int32"))
        tblData.Columns.Add("SSB", Type.GetType("System.Int32"))
        ' This column's "+Mode" name matches the ComboBox1 text that ShowWASTable uses for the
        ' Others fields, and it is filled from numTotalOthers.
        tblData.Columns.Add("+Mode", Type.GetType("System.Int32"))

        ' Add tables to dataset
        dsData.Tables.Add(tblData)

        '  Make rows & add to datatable
        Dim newRow As DataRow

        ' First column value is category
        newRow = dsData.Tables(0).NewRow()

        ' The single category label. Because there is only one row, the chart shows a single bar
        ' with this text on its axis.
        newRow(0) = "Total QSO by Mode"

        'then add a value for each series
        newRow(1) = numTotalCW
        ' Values are stored into Int32 columns, so each total is converted on assignment. With
        ' numTotalCW = 120 and numTotalFT8 = 300, the CW and FT8 segments span 120 and 300 of the
        ' bar.
        newRow(2) = numTotalFT4
        newRow(3) = numTotalFT8
        newRow(4) = numTotalPSK
        newRow(5) = numTotalRTTY
        newRow(6) = numTotalSSB
        newRow(7) = numTotalOthers

        ' The row built by NewRow is not part of the table until it is added here; without this
        ' line the chart would bind an empty table and draw no bar.
        dsData.Tables(0).Rows.Add(newRow)

        ' A new DataSet is returned on every call, so each chart refresh binds fresh values rather
        ' than an earlier snapshot.
        Return dsData

    End Function

    ''' <summary>
    ''' Same pattern as ShowModeChart, bound to the DataSet from BuildBandTotalsData. Its first table's column 0
    ''' is the category and each later column becomes one stacked series, so that DataSet needs at
    ''' least one table with a category column.
    ''' </summary>
    Private Sub ShowBandChart()

        ' Cleared first for the same duplicate-name reason as in ShowModeChart.
        Chart2.Series.Clear()

        Dim ds As DataSet

        ' The number of series shown equals the number of columns after the first in the table
        ' BuildBandTotalsData returns, and their names come from its column names.
        ds = BuildBandTotalsData()
        ' As with Chart1, attaching the DataSource draws nothing by itself; the points appear only
        ' at DataBind.
        Chart2.DataSource = ds

        ' chart has only one table
        For i As Integer = 1 To ds.Tables(0).Columns.Count - 1
            'get series name
            '   Series.ColumnName The name of the Series.
            Dim strSeriesName As String = ds.Tables(0).Columns(i).ColumnName
            ' One series is added per column after the category column, and it is named after that
            ' column, which is why the collection is cleared at the start.
            Chart2.Series.Add(strSeriesName)

            'set series chart type
            '  ChartType The type of Chart.
            Chart2.Series(strSeriesName).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar

            'set x and y values
            '  XValueMember The values to represent the X axis.
            Chart2.Series(strSeriesName).XValueMember = ds.Tables(0).Columns(0).ColumnName
            '  YValueMembers The values to represent the Y axis.
            Chart2.Series(strSeriesName).YValueMembers = strSeriesName
        Next

        ' Bound only after all series members are set, as in ShowModeChart.
        Chart2.DataBind()

    End Sub

End Class
