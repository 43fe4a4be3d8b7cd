' Builds the data behind two charts on the form and draws one of them, the stacked
' confirmed/not-confirmed award chart on Chart3. BuildBandTotalsData turns the form's per-band
' total fields into a one-row table. RefreshCfmdChart gets a table from BuildAwardData and adds
' one stacked-column series for each count column, then data-binds Chart3. BuildAwardData chooses
' a grid by the text in ComboBox3 and copies that grid's second and third rows, one band per
' column, into table rows. A checkbox handler makes the enabled state of ComboBox2 follow
' CheckBox1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Band chart"

    ''' <summary>
    ''' Returns a DataSet holding one table with one row: a string label and eleven Int32 counts,
    ''' read in order from the num...All fields of the form. Each row(n) assignment below fills the
    ''' column added at that same position, so a column that is added or moved needs its index
    ''' changed to match.
    ''' </summary>
    Private Function BuildBandTotalsData() As DataSet
        Dim ds As New DataSet
        Dim dt As New DataTable

        ' Column 0 is the only string column and takes the row's caption; each later column is a
        ' band whose count is stored as Int32.
        dt.Columns.Add("Year", Type.GetType("System.String"))
        dt.Columns.Add("160m", Type.GetType("System.Int32"))
        dt.Columns.Add("80m", Type.GetType("System.Int32"))
        dt.Columns.Add("40m", Type.GetType("System.Int32"))
        dt.Columns.Add("30m", Type.GetType("System.Int32"))
        dt.Columns.Add("20m", Type.GetType("System.Int32"))
        dt.Columns.Add("17m", Type.GetType("System.Int32"))
        dt.Columns.Add("15m", Type.GetType("System.Int32"))
        dt.Columns.Add("12m", Type.GetType("System.Int32"))
        dt.Columns.Add("10m", Type.GetType("System.Int32"))
        dt.Columns.Add("6m", Type.GetType("System.Int32"))
        dt.Columns.Add("+Band", Type.GetType("System.Int32"))
        ds.Tables.Add(dt)

        ' The row is typed by the table's columns, so an assigned value that cannot convert to
        ' Int32 makes that assignment throw.
        Dim row As DataRow = ds.Tables(0).NewRow()
        row(0) = "Total QSO by Band"
        row(1) = num160All
        row(2) = num80All
        row(3) = num40All
        row(4) = num30All
        row(5) = num20All
        row(6) = num17All
        row(7) = num15All
        row(8) = num12All
        row(9) = num10All
        row(10) = num6All
        row(11) = numOthersAll
        ds.Tables(0).Rows.Add(row)

        Return ds
    End Function

#End Region

#Region "Award chart"

    ''' <summary>
    ''' Rebuilds Chart3 on each call. The series are cleared first because series names must be
    ''' unique in the chart, so adding "Cfmd" a second time without clearing would fail.
    ''' </summary>
    Private Sub RefreshCfmdChart()
        Chart3.Series.Clear()

        Dim ds As DataSet = BuildAwardData()
        Chart3.DataSource = ds

        ' Starts at 1 because column 0 holds the band labels for the X axis. Each later column
        ' becomes a series of the same name whose Y values come from that column. With
        ' BuildAwardData's table this gives two series, "Cfmd" at index 0 and "Not cfmd" at index
        ' 1, stacked in one column per band.
        For i = 1 To ds.Tables(0).Columns.Count - 1
            Dim strSeriesName = ds.Tables(0).Columns(i).ColumnName

            Chart3.Series.Add(strSeriesName)
            Chart3.Series(strSeriesName).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
            Chart3.Series(strSeriesName).Label = ""
            Chart3.Series(strSeriesName).XValueMember = ds.Tables(0).Columns(0).ColumnName
            Chart3.Series(strSeriesName).YValueMembers = strSeriesName
        Next

        ' These indexes assume the two count columns that BuildAwardData always creates. "Not
        ' cfmd" gets the contrasting colour, and DrawingStyle is a custom property that
        ' column-type series read to draw each bar as a cylinder.
        Chart3.Series(1).Color = Color.OrangeRed
        Chart3.Series(0).Item("DrawingStyle") = "Cylinder"
        Chart3.Series(1).Item("DrawingStyle") = "Cylinder"

        ' Binding runs last so every series already has its X and Y member names when the rows are
        ' read.
        Chart3.DataBind()

    End Sub

    ''' <summary>
    ''' Declared without an As clause, so its return type is Object, and the DataSet assignment in
    ''' RefreshCfmdChart converts it implicitly. The table has a Band label column and the two Int32
    ''' count columns, with one row per band.
    ''' </summary>
    Private Function BuildAwardData()
        Dim ds As New DataSet
        Dim dt As New DataTable

        dt.Columns.Add("Band", Type.GetType("System.String"))
        dt.Columns.Add("Cfmd", Type.GetType("System.Int32"))
        dt.Columns.Add("Not cfmd", Type.GetType("System.Int32"))
        ds.Tables.Add(dt)

        Dim row As DataRow

        ' The selected award decides which grid is read: DXCC reads DataGridView2, WAZ reads
        ' DataGridView3 and WAS reads DataGridView4. Any other text, including an empty box,
        ' matches no case, so the table comes back with its columns but no rows and the chart
        ' binds empty series.
        Select Case ComboBox3.Text
            Case "DXCC"
                ' In every case, grid row 1 gives the Cfmd count and grid row 2 gives Not cfmd,
                ' while grid columns 1 to 12 map in order to 160, 80, 40, 30, 20, 17, 15, 12, 10,
                ' 6, +Band and All Band. For example, the 40m bar is Rows(1).Cells(3) stacked
                ' under Rows(2).Cells(3). Grid row 0 and grid column 0 are never read. The grid
                ' needs at least three rows and thirteen columns, or the indexer throws.
                row = ds.Tables(0).NewRow()
                row(0) = "160m"
                row(1) = DataGridView2.Rows(1).Cells(1).Value
                row(2) = DataGridView2.Rows(2).Cells(1).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "80m"
                row(1) = DataGridView2.Rows(1).Cells(2).Value
                row(2) = DataGridView2.Rows(2).Cells(2).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "40m"
                row(1) = DataGridView2.Rows(1).Cells(3).Value
                row(2) = DataGridView2.Rows(2).Cells(3).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "30m"
                row(1) = DataGridView2.Rows(1).Cells(4).Value
                row(2) = DataGridView2.Rows(2).Cells(4).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "20m"
                row(1) = DataGridView2.Rows(1).Cells(5).Value
                row(2) = DataGridView2.Rows(2).Cells(5).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "17m"
                row(1) = DataGridView2.Rows(1).Cells(6).Value
                row(2) = DataGridView2.Rows(2).Cells(6).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "15m"
                row(1) = DataGridView2.Rows(1).Cells(7).Value
                row(2) = DataGridView2.Rows(2).Cells(7).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "12m"
                row(1) = DataGridView2.Rows(1).Cells(8).Value
                row(2) = DataGridView2.Rows(2).Cells(8).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "10m"
                row(1) = DataGridView2.Rows(1).Cells(9).Value
                row(2) = DataGridView2.Rows(2).Cells(9).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "6m"
                row(1) = DataGridView2.Rows(1).Cells(10).Value
                row(2) = DataGridView2.Rows(2).Cells(10).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "+Band"
                row(1) = DataGridView2.Rows(1).Cells(11).Value
                row(2) = DataGridView2.Rows(2).Cells(11).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                ' "All Band" comes from grid column 12 and is plotted as one more category beside
                ' the single bands, so its stacked bar sits on the same axis as the per-band bars.
                row(0) = "All Band"
                row(1) = DataGridView2.Rows(1).Cells(12).Value
                row(2) = DataGridView2.Rows(2).Cells(12).Value
                ds.Tables(0).Rows.Add(row)
            ' Same layout as DXCC but read from DataGridView3. The band labels here have no "m"
            ' suffix, so the X axis text differs between awards.
            Case "WAZ"
                row = ds.Tables(0).NewRow()
                row(0) = "160"
                row(1) = DataGridView3.Rows(1).Cells(1).Value
                row(2) = DataGridView3.Rows(2).Cells(1).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "80"
                row(1) = DataGridView3.Rows(1).Cells(2).Value
                row(2) = DataGridView3.Rows(2).Cells(2).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "40"
                row(1) = DataGridView3.Rows(1).Cells(3).Value
                row(2) = DataGridView3.Rows(2).Cells(3).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "30"
                row(1) = DataGridView3.Rows(1).Cells(4).Value
                row(2) = DataGridView3.Rows(2).Cells(4).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "20"
                row(1) = DataGridView3.Rows(1).Cells(5).Value
                row(2) = DataGridView3.Rows(2).Cells(5).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "17"
                row(1) = DataGridView3.Rows(1).Cells(6).Value
                row(2) = DataGridView3.Rows(2).Cells(6).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "15"
                row(1) = DataGridView3.Rows(1).Cells(7).Value
                row(2) = DataGridView3.Rows(2).Cells(7).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "12"
                row(1) = DataGridView3.Rows(1).Cells(8).Value
                row(2) = DataGridView3.Rows(2).Cells(8).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "10"
                row(1) = DataGridView3.Rows(1).Cells(9).Value
                row(2) = DataGridView3.Rows(2).Cells(9).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "6"
                row(1) = DataGridView3.Rows(1).Cells(10).Value
                row(2) = DataGridView3.Rows(2).Cells(10).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "+Band"
                row(1) = DataGridView3.Rows(1).Cells(11).Value
                row(2) = DataGridView3.Rows(2).Cells(11).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "All Band"
                row(1) = DataGridView3.Rows(1).Cells(12).Value
                row(2) = DataGridView3.Rows(2).Cells(12).Value
                ds.Tables(0).Rows.Add(row)
            ' Same row and column mapping again, read from DataGridView4, with the same labels as
            ' WAZ.
            Case "WAS"
                row = ds.Tables(0).NewRow()
                row(0) = "160"
                row(1) = DataGridView4.Rows(1).Cells(1).Value
                row(2) = DataGridView4.Rows(2).Cells(1).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "80"
                row(1) = DataGridView4.Rows(1).Cells(2).Value
                row(2) = DataGridView4.Rows(2).Cells(2).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "40"
                row(1) = DataGridView4.Rows(1).Cells(3).Value
                row(2) = DataGridView4.Rows(2).Cells(3).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "30"
                row(1) = DataGridView4.Rows(1).Cells(4).Value
                row(2) = DataGridView4.Rows(2).Cells(4).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "20"
                row(1) = DataGridView4.Rows(1).Cells(5).Value
                row(2) = DataGridView4.Rows(2).Cells(5).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "17"
                row(1) = DataGridView4.Rows(1).Cells(6).Value
                row(2) = DataGridView4.Rows(2).Cells(6).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "15"
                row(1) = DataGridView4.Rows(1).Cells(7).Value
                row(2) = DataGridView4.Rows(2).Cells(7).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "12"
                row(1) = DataGridView4.Rows(1).Cells(8).Value
                row(2) = DataGridView4.Rows(2).Cells(8).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "10"
                row(1) = DataGridView4.Rows(1).Cells(9).Value
                row(2) = DataGridView4.Rows(2).Cells(9).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "6"
                row(1) = DataGridView4.Rows(1).Cells(10).Value
                row(2) = DataGridView4.Rows(2).Cells(10).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "+Band"
                row(1) = DataGridView4.Rows(1).Cells(11).Value
                row(2) = DataGridView4.Rows(2).Cells(11).Value
                ds.Tables(0).Rows.Add(row)
                row = ds.Tables(0).NewRow()
                row(0) = "All Band"
                row(1) = DataGridView4.Rows(1).Cells(12).Value
                row(2) = DataGridView4.Rows(2).Cells(12).Value
                ds.Tables(0).Rows.Add(row)
        End Select
        ' A match on any case gives twelve rows, one for each of grid columns 1 to 12.
        Return ds
    End Function

#End Region

    ''' <summary>
    ''' ComboBox2 is enabled only while CheckBox1 is checked, which gives the same result as
    ''' assigning CheckBox1.Checked to ComboBox2.Enabled.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox1.Checked Then
            ComboBox2.Enabled = True
        Else
            ComboBox2.Enabled = False
        End If
    End Sub

End Class
