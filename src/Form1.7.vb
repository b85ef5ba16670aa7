' Builds the in-memory tables behind several bar and column charts and handles the form events
' that drive them. Each Populate or Update method takes a DataSet from its matching Get function,
' binds it as the chart's DataSource, and adds one series per column after the first, using the
' first column as the X value. The Get functions read form-level counters, or the first row of
' DataGridView3, at call time, so a chart shows whatever those values hold when its method runs.
' The radio buttons pick which of six charts is visible, and choosing a year reloads the data.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the hover text for a data point as "series(axis label) : first Y value"; for a point
    ''' in series "20m" with axis label "03" and Y value 15 this gives "20m(03) : 15".
    ''' </summary>
    Private Sub Chart5_GetToolTipText(sender As Object, e As DataVisualization.Charting.ToolTipEventArgs) Handles Chart5.GetToolTipText

        ' Check selected chart element and set tooltip text
        If (e.HitTestResult.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint) Then
        ' Only data points get text; for axes, legend or plot area e.Text is left as the chart
        ' supplied it.
        Dim i As Integer
        i = e.HitTestResult.PointIndex
        Dim dp As DataPoint
        ' PointIndex is the point's position within the series that was hit, so it indexes that
        ' series' Points, not another series.
        dp = e.HitTestResult.Series.Points(i)
        e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If
    End Sub

    ''' <summary>
    ''' Same format as the Chart5 handler, applied to whatever series Chart6 holds when the pointer
    ''' is over one of its points.
    ''' </summary>
    Private Sub Chart6_GetToolTipText(sender As Object, e As DataVisualization.Charting.ToolTipEventArgs) Handles Chart6.GetToolTipText

        ' Check selected chart element and set tooltip text
        If (e.HitTestResult.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint) Then
            Dim i As Integer
            i = e.HitTestResult.PointIndex
            Dim dp As DataPoint
            dp = e.HitTestResult.Series.Points(i)
            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If
    End Sub
    Private Sub OpenADIFFileToolStripMenuItem_Click(sender As Object, e As EventArgs)


    End Sub


    Private Sub ComboBox1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only when the user commits a choice, so setting the combo
    ''' box from code does not start a reload.
    ''' </summary>
    Private Sub ComboBox1_Selectonchangecommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted

        ' The table is cleared before the year is changed and ReadADIF runs, so the reload does
        ' not start on top of rows from the previous year.
        ClearTable()
        ' SelectedItem is an Object and is converted implicitly when it is assigned to
        ' strThisYear.
        strThisYear = ComboBox1.SelectedItem
        ReadADIF()
        ' Clearing ActiveControl takes focus off the combo box, so arrow keys or the mouse wheel
        ' cannot go on to change the year and trigger another reload.
        Me.ActiveControl = Nothing
    End Sub

    Private Sub DataGridView2_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseUp
        ' Clears the highlight as soon as the mouse is released, so a click never leaves a cell
        ' looking selected.
        DataGridView2.ClearSelection()
    End Sub

    Private Sub DataGridView3_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseUp
        DataGridView3.ClearSelection()
    End Sub


    ''' <summary>
    ''' Sets Form2's caption, rebuilds Chart3 from the current grid values, then shows Form2.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form2.Text = "QSOs by year"
        PopulateContinentChart()
        Form2.Show()

    End Sub

    ''' <summary>
    ''' GetData3 always has two columns, so the loop runs once and adds a single Bar series named
    ''' "QSOs", with one bar per continent row and its X values taken from the "Continent" column.
    ''' </summary>
    Private Sub PopulateContinentChart()
        ' Data binding to DataTable
        Chart3.Series.Clear()
        ' Create DataSet from this DataTable
        Dim set3 As DataSet = GetData3()
        ' Bind the DataSet to the chart
        Chart3.DataSource = set3

        '   Add series to the chart. 
        For I = 1 To set3.Tables(0).Columns.Count - 1
            Dim n = set3.Tables(0).Columns(I).ColumnName
            Chart3.Series.Add(n)
            Chart3.Series(n).ChartType = SeriesChartType.Bar
            Chart3.Series(n).XValueMember = set3.Tables(0).Columns(0).ColumnName
            ' The grid settings are on the chart area, not the series, so they are set again on
            ' each pass to the same value.
            Chart3.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            Chart3.Series(n).YValueMembers = n
            Chart3.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        Next

        ' Item(0) is the only series here, so this colors every bar. It can't fail for lack of a
        ' series, because the loop always adds one.
        Chart3.Series.Item(0).Color = Color.Gold

        With Chart3.ChartAreas(0).AxisX
            ' Interval 1 puts a label on every category, so all seven continent names are shown
            ' rather than every other one.
            .Interval = 1
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = (LabelAutoFitStyles.IncreaseFont Or LabelAutoFitStyles.DecreaseFont)
            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 6
            .TitleFont = New Font("Arial", 10, FontStyle.Regular)
            .TitleForeColor = Color.Blue
        End With

        ' DataBind copies the DataSource rows into the series just set up; the series members must
        ' be assigned before this call or the points have nothing to map to.
        Chart3.DataBind()

    End Sub

    ''' <summary>
    ''' Makes a seven-row table of continent totals from row 0 of DataGridView3, cells 1 to 7 in
    ''' order. The grid must have at least one row and eight columns, or the indexing throws. A cell
    ''' value that cannot be converted to Int32 makes its assignment throw.
    ''' </summary>
    Private Function GetData3() As DataSet

        Dim tempSet As DataSet = New DataSet()
        Dim tempTable As DataTable = New DataTable()

        tempTable.Columns.Add("Continent", Type.GetType("System.String"))
        tempTable.Columns.Add("QSOs", Type.GetType("System.Int32"))
        tempSet.Tables.Add(tempTable)

        Dim Row As DataRow

        Row = tempSet.Tables(0).NewRow
        ' The first label comes from the grid's column header, while the other six are fixed
        ' strings, so the bar order follows the grid's column order.
        Row(0) = DataGridView3.Columns(1).HeaderText
        Row(1) = DataGridView3.Rows(0).Cells(1).Value
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "AS"
        Row(1) = DataGridView3.Rows(0).Cells(2).Value
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "EU"
        Row(1) = DataGridView3.Rows(0).Cells(3).Value
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "NA"
        Row(1) = DataGridView3.Rows(0).Cells(4).Value
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "OC"
        Row(1) = DataGridView3.Rows(0).Cells(5).Value
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "SA"
        Row(1) = DataGridView3.Rows(0).Cells(6).Value
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "AN"
        Row(1) = DataGridView3.Rows(0).Cells(7).Value
        tempSet.Tables(0).Rows.Add(Row)

        Return (tempSet)

    End Function

    ''' <summary>
    ''' GetData4 has eight columns, so seven StackedBar series (CW, FT4, FT8, PSK, RTTY, SSB,
    ''' Others) are stacked on each band. A bar's length is the sum of its band's mode counts.
    ''' </summary>
    Private Sub PopulateBandModeChart()
        ' Data binding to DataTable
        Chart4.Series.Clear()
        ' Create DataSet from this DataTable
        Dim set4 As DataSet = GetData4()

        ' Bind the DataSet to the chart
        Chart4.DataSource = set4

        '   Add series to the chart. 
        For I = 1 To set4.Tables(0).Columns.Count - 1
            Dim n = set4.Tables(0).Columns(I).ColumnName
            Chart4.Series.Add(n)
            Chart4.Series(n).ChartType = SeriesChartType.StackedBar
            Chart4.Series(n).XValueMember = set4.Tables(0).Columns(0).ColumnName
            Chart4.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            Chart4.Series(n).YValueMembers = n
            Chart4.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        Next

        ' Only the first series, CW, is given a fixed color; the other modes keep the chart's
        ' palette colors.
        Chart4.Series.Item(0).Color = Color.Gold

        With Chart4.ChartAreas(0).AxisX
            ' Interval 1 labels each of the eleven band rows.
            .Interval = 1
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = (LabelAutoFitStyles.IncreaseFont Or LabelAutoFitStyles.DecreaseFont)
            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 8
            .TitleFont = New Font("Arial", 10, FontStyle.Regular)
        End With

        Chart4.DataBind()

    End Sub

    ''' <summary>
    ''' Makes one row per band from the mode counters. Row positions 1 to 7 follow the order in
    ''' which the columns are added, so adding a mode means adding a column here and filling that
    ''' position in every row.
    ''' </summary>
    Private Function GetData4() As DataSet

        Dim tempSet As DataSet = New DataSet()
        Dim tempTable As DataTable = New DataTable()

        tempTable.Columns.Add("Band", Type.GetType("System.String"))
        tempTable.Columns.Add("CW", Type.GetType("System.Int32"))
        tempTable.Columns.Add("FT4", Type.GetType("System.Int32"))
        tempTable.Columns.Add("FT8", Type.GetType("System.Int32"))
        tempTable.Columns.Add("PSK", Type.GetType("System.Int32"))
        tempTable.Columns.Add("RTTY", Type.GetType("System.Int32"))
        tempTable.Columns.Add("SSB", Type.GetType("System.Int32"))
        tempTable.Columns.Add("Others", Type.GetType("System.Int32"))

        tempSet.Tables.Add(tempTable)

        Dim Row As DataRow

        ' Rows are added from 160m down to 6m and then "+", and a bar chart draws categories in
        ' that order along its vertical axis.
        Row = tempSet.Tables(0).NewRow
        Row(0) = "160m"
        Row(1) = m160CW
        Row(2) = m160FT4
        Row(3) = m160FT8
        Row(4) = m160PSK
        Row(5) = m160RTTY
        Row(6) = m160SSB
        Row(7) = m160Others
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "80m"
        Row(1) = m80CW
        Row(2) = m80FT4
        Row(3) = m80FT8
        Row(4) = m80PSK
        Row(5) = m80RTTY
        Row(6) = m80SSB
        Row(7) = m80Others
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "40m"
        Row(1) = m40CW
        Row(2) = m40FT4
        Row(3) = m40FT8
        Row(4) = m40PSK
        Row(5) = m40RTTY
        Row(6) = m40SSB
        Row(7) = m40Others
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "30m"
        Row(1) = m30CW
        Row(2) = m30FT4
        Row(3) = m30FT8
        Row(4) = m30PSK
        Row(5) = m30RTTY
        Row(6) = m30SSB
        Row(7) = m30Others
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "20m"
        Row(1) = m20CW
        Row(2) = m20FT4
        Row(3) = m20FT8
        Row(4) = m20PSK
        Row(5) = m20RTTY
        Row(6) = m20SSB
        Row(7) = m20Others
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "17m"
        Row(1) = m17CW
        Row(2) = m17FT4
        Row(3) = m17FT8
        Row(4) = m17PSK
        Row(5) = m17RTTY
        Row(6) = m17SSB
        Row(7) = m17Others
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "15m"
        Row(1) = m15CW
        Row(2) = m15FT4
        Row(3) = m15FT8
        Row(4) = m15PSK
        Row(5) = m15RTTY
        Row(6) = m15SSB
        Row(7) = m15Others
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "12m"
        Row(1) = m12CW
        Row(2) = m12FT4
        Row(3) = m12FT8
        Row(4) = m12PSK
        Row(5) = m12RTTY
        Row(6) = m12SSB
        Row(7) = m12Others
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "10m"
        Row(1) = m10CW
        Row(2) = m10FT4
        Row(3) = m10FT8
        Row(4) = m10PSK
        Row(5) = m10RTTY
        Row(6) = m10SSB
        Row(7) = m10Others
        tempSet.Tables(0).Rows.Add(Row)

        Row = tempSet.Tables(0).NewRow
        Row(0) = "6m"
        Row(1) = m6CW
        Row(2) = m6FT4
        Row(3) = m6FT8
        Row(4) = m6PSK
        Row(5) = m6RTTY
        Row(6) = m6SSB
        Row(7) = m6Others
        tempSet.Tables(0).Rows.Add(Row)

        ' The "+" row never sets position 7 (Others), so that cell stays DBNull, as the columns
        ' have no default value.
        Row = tempSet.Tables(0).NewRow
        Row(0) = "+"
        Row(1) = mOthersCW
        Row(2) = mOthersFT4
        Row(3) = mOthersFT8
        Row(4) = mOthersPSK
        Row(5) = mOthersRTTY
        Row(6) = mOthersSSB
        tempSet.Tables(0).Rows.Add(Row)

        Return (tempSet)

    End Function

    ''' <summary>
    ''' Builds ten StackedBar series, one per band from 160m to 6m, so each month's bar is split by
    ''' band. No series color is forced, so all bands take palette colors.
    ''' </summary>
    Private Sub PopulateMonthBandChart()
        ' Data binding to DataTable
        Chart5.Series.Clear()
        ' Create DataSet from this DataTable
        Dim set5 As DataSet = GetMonthBandData()

        ' Bind the DataSet to the chart
        Chart5.DataSource = set5

        '   Add series to the chart. 
        For I = 1 To set5.Tables(0).Columns.Count - 1
            Dim n = set5.Tables(0).Columns(I).ColumnName

            Chart5.Series.Add(n)
            Chart5.Series(n).ChartType = SeriesChartType.StackedBar
            Chart5.Series(n).XValueMember = set5.Tables(0).Columns(0).ColumnName
            Chart5.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            Chart5.Series(n).YValueMembers = n
            Chart5.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        Next

        With Chart5.ChartAreas(0).AxisX
            .Interval = 1
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = (LabelAutoFitStyles.IncreaseFont Or LabelAutoFitStyles.DecreaseFont)
            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 8
            .TitleFont = New Font("Arial", 10, FontStyle.Regular)
        End With

        Chart5.DataBind()

    End Sub

    ''' <summary>
    ''' Makes twelve month rows whose columns hold per-band counts. Each counter's suffix is the
    ''' month and its prefix is the band, as in m20_03 for the 20m count in month "03".
    ''' </summary>
    Private Function GetMonthBandData() As DataSet

        Dim tempSet As DataSet = New DataSet()
        Dim tempTable As DataTable = New DataTable()

        tempTable.Columns.Add("Month", Type.GetType("System.String"))
        tempTable.Columns.Add("160m", Type.GetType("System.Int32"))
        tempTable.Columns.Add("80m", Type.GetType("System.Int32"))
        tempTable.Columns.Add("40m", Type.GetType("System.Int32"))
        tempTable.Columns.Add("30m", Type.GetType("System.Int32"))
        tempTable.Columns.Add("20m", Type.GetType("System.Int32"))
        tempTable.Columns.Add("17m", Type.GetType("System.Int32"))
        tempTable.Columns.Add("15m", Type.GetType("System.Int32"))
        tempTable.Columns.Add("12m", Type.GetType("System.Int32"))
        tempTable.Columns.Add("10m", Type.GetType("System.Int32"))
        tempTable.Columns.Add("6m", Type.GetType("System.Int32"))

        tempSet.Tables.Add(tempTable)

        Dim Row As DataRow
        '12
        Row = tempSet.Tables(0).NewRow
        ' Months are added from "12" down to "01". In a bar chart the first category sits at the
        ' bottom of the vertical axis, so "01" ends up at the top. The labels are two-digit
        ' strings, so they sort and display as text, not numbers.
        Row(0) = "12"
        Row(1) = m160_12
        Row(2) = m80_12
        Row(3) = m40_12
        Row(4) = m30_12
        Row(5) = m20_12
        Row(6) = m17_12
        Row(7) = m15_12
        Row(8) = m12_12
        Row(9) = m10_12
        Row(10) = m6_12
        tempSet.Tables(0).Rows.Add(Row)
        '11
        Row = tempSet.Tables(0).NewRow
        Row(0) = "11"
        Row(1) = m160_11
        Row(2) = m80_11
        Row(3) = m40_11
        Row(4) = m30_11
        Row(5) = m20_11
        Row(6) = m17_11
        Row(7) = m15_11
        Row(8) = m12_11
        Row(9) = m10_11
        Row(10) = m6_11
        tempSet.Tables(0).Rows.Add(Row)
        '10
        Row = tempSet.Tables(0).NewRow
        Row(0) = "10"
        Row(1) = m160_10
        Row(2) = m80_10
        Row(3) = m40_10
        Row(4) = m30_10
        Row(5) = m20_10
        Row(6) = m17_10
        Row(7) = m15_10
        Row(8) = m12_10
        Row(9) = m10_10
        Row(10) = m6_10
        tempSet.Tables(0).Rows.Add(Row)
        '09
        Row = tempSet.Tables(0).NewRow
        Row(0) = "09"
        Row(1) = m160_09
        Row(2) = m80_09
        Row(3) = m40_09
        Row(4) = m30_09
        Row(5) = m20_09
        Row(6) = m17_09
        Row(7) = m15_09
        Row(8) = m12_09
        Row(9) = m10_09
        Row(10) = m6_09
        tempSet.Tables(0).Rows.Add(Row)
        '08
        Row = tempSet.Tables(0).NewRow
        Row(0) = "08"
        Row(1) = m160_08
        Row(2) = m80_08
        Row(3) = m40_08
        Row(4) = m30_08
        Row(5) = m20_08
        Row(6) = m17_08
        Row(7) = m15_08
        Row(8) = m12_08
        Row(9) = m10_08
        Row(10) = m6_08
        tempSet.Tables(0).Rows.Add(Row)
        '07
        Row = tempSet.Tables(0).NewRow
        Row(0) = "07"
        Row(1) = m160_07
        Row(2) = m80_07
        Row(3) = m40_07
        Row(4) = m30_07
        Row(5) = m20_07
        Row(6) = m17_07
        Row(7) = m15_07
        Row(8) = m12_07
        Row(9) = m10_07
        Row(10) = m6_07
        tempSet.Tables(0).Rows.Add(Row)
        '06
        Row = tempSet.Tables(0).NewRow
        Row(0) = "06"
        Row(1) = m160_06
        Row(2) = m80_06
        Row(3) = m40_06
        Row(4) = m30_06
        Row(5) = m20_06
        Row(6) = m17_06
        Row(7) = m15_06
        Row(8) = m12_06
        Row(9) = m10_06
        Row(10) = m6_06
        tempSet.Tables(0).Rows.Add(Row)
        '05
        Row = tempSet.Tables(0).NewRow
        Row(0) = "05"
        Row(1) = m160_05
        Row(2) = m80_05
        Row(3) = m40_05
        Row(4) = m30_05
        Row(5) = m20_05
        Row(6) = m17_05
        Row(7) = m15_05
        Row(8) = m12_05
        Row(9) = m10_05
        Row(10) = m6_05
        tempSet.Tables(0).Rows.Add(Row)
        '04
        Row = tempSet.Tables(0).NewRow
        Row(0) = "04"
        Row(1) = m160_04
        Row(2) = m80_04
        Row(3) = m40_04
        Row(4) = m30_04
        Row(5) = m20_04
        Row(6) = m17_04
        Row(7) = m15_04
        Row(8) = m12_04
        Row(9) = m10_04
        Row(10) = m6_04
        tempSet.Tables(0).Rows.Add(Row)
        '03
        Row = tempSet.Tables(0).NewRow
        Row(0) = "03"
        Row(1) = m160_03
        Row(2) = m80_03
        Row(3) = m40_03
        Row(4) = m30_03
        Row(5) = m20_03
        Row(6) = m17_03
        Row(7) = m15_03
        Row(8) = m12_03
        Row(9) = m10_03
        Row(10) = m6_03
        tempSet.Tables(0).Rows.Add(Row)
        '02
        Row = tempSet.Tables(0).NewRow
        Row(0) = "02"
        Row(1) = m160_02
        Row(2) = m80_02
        Row(3) = m40_02
        Row(4) = m30_02
        Row(5) = m20_02
        Row(6) = m17_02
        Row(7) = m15_02
        Row(8) = m12_02
        Row(9) = m10_02
        Row(10) = m6_02
        tempSet.Tables(0).Rows.Add(Row)
        '01
        Row = tempSet.Tables(0).NewRow
        Row(0) = "01"
        Row(1) = m160_01
        Row(2) = m80_01
        Row(3) = m40_01
        Row(4) = m30_01
        Row(5) = m20_01
        Row(6) = m17_01
        Row(7) = m15_01
        Row(8) = m12_01
        Row(9) = m10_01
        Row(10) = m6_01
        tempSet.Tables(0).Rows.Add(Row)

        Return (tempSet)

    End Function


    ''' <summary>
    ''' Closes the secondary forms along with the main form, then stores the gray-background menu's
    ''' checked state in the GrayBackcolor user setting.
    ''' </summary>
    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

        Form2.Close()
        Form4.Close()
        Form5.Close()
        Form6.Close()
        Form7.Close()
        Form8.Close()

        My.Settings.GrayBackcolor = GrayBackcolorToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' Each radio handler makes one chart visible and hides the other five, so at most one chart
    ''' shows at a time. None of them test Checked, so a handler also runs when its button loses the
    ''' check. Which chart stays visible then depends on the order in which the two buttons raise
    ''' CheckedChanged.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Chart3.Visible = True
        Chart1.Visible = False
        Chart2.Visible = False
        Chart4.Visible = False
        Chart5.Visible = False
        Chart6.Visible = False
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Chart1.Visible = True
        Chart2.Visible = False
        Chart3.Visible = False
        Chart4.Visible = False
        Chart5.Visible = False
        Chart6.Visible = False
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Chart2.Visible = True
        Chart1.Visible = False
        Chart3.Visible = False
        Chart4.Visible = False
        Chart5.Visible = False
        Chart6.Visible = False
    End Sub
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Chart4.Visible = True
        Chart1.Visible = False
        Chart2.Visible = False
        Chart3.Visible = False
        Chart5.Visible = False
        Chart6.Visible = False
    End Sub
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        Chart5.Visible = True
        Chart1.Visible = False
        Chart2.Visible = False
        Chart3.Visible = False
        Chart4.Visible = False
        Chart6.Visible = False
    End Sub
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        Chart6.Visible = True
        Chart1.Visible = False
        Chart2.Visible = False
        Chart3.Visible = False
        Chart4.Visible = False
        Chart5.Visible = False
    End Sub
    Private Sub Label5_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Rebuilds Form4's chart from GetYearModeData, with one StackedColumn series per column after
    ''' the first. Using Form4 here creates its default instance if it doesn't exist yet. Unlike the
    ''' other chart builders, it binds before setting up the axes; the axis settings take effect
    ''' when the chart is drawn.
    ''' </summary>
    Private Sub UpdateForm4Chart()
        ' Data binding to DataTable
        Form4.Chart1.Series.Clear()
        ' Create DataSet from this DataTable
        Dim set5 As DataSet = GetYearModeData()
        ' Bind the DataSet to the chart
        Form4.Chart1.DataSource = set5

        '   Add series to the chart. 
        For I = 1 To set5.Tables(0).Columns.Count - 1
            Dim n = set5.Tables(0).Columns(I).ColumnName
            Form4.Chart1.Series.Add(n)
            Form4.Chart1.Series(n).ChartType = SeriesChartType.StackedColumn
            ' Setting Label to an empty string means the columns carry no value labels, so stacked
            ' segments are not cluttered with numbers.
            Form4.Chart1.Series(n).Label = ""
            Form4.Chart1.Series(n).Font = New Font("Arial", 8, FontStyle.Bold)

            Form4.Chart1.Series(n).XValueMember = set5.Tables(0).Columns(0).ColumnName
            Form4.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Form4.Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False
            Form4.Chart1.Series(n).YValueMembers = n
        Next

        Form4.Chart1.DataBind()

        With Form4.Chart1.ChartAreas(0).AxisX
            ' Interval 5 places an X label on every fifth category, which keeps a long run of
            ' columns readable. With auto-fit, label fonts may then scale between 5 and 9 points.
            .Interval = 5
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = (LabelAutoFitStyles.IncreaseFont Or LabelAutoFitStyles.DecreaseFont)
            .LabelAutoFitMaxFontSize = 9
            .LabelAutoFitMinFontSize = 5
            .TitleFont = New Font("Arial", 10, FontStyle.Bold)
            .TitleForeColor = Color.Black

        End With

        With Form4.Chart1.ChartAreas(0).AxisY
            ' The left and right Y axes both step by 1000, so their gridlines and labels line up.
            ' A total far below 1000 shows only the zero label.
            .Interval = 1000
            .LabelAutoFitMaxFontSize = 8
            .LabelAutoFitMinFontSize = 5
        End With

        With Form4.Chart1.ChartAreas(0).AxisY2
            .Interval = 1000
            .LabelAutoFitMaxFontSize = 8
            .LabelAutoFitMinFontSize = 5
        End With

        ' Both branches set the same seven properties, so switching the gray option on and off
        ' always sets every one of them to the chosen theme. The right Y axis label color is not
        ' touched by either branch.
        If GrayBackcolorToolStripMenuItem.Checked = True Then
            With Form4
                .BackColor = Color.DimGray
                .Chart1.BackColor = Color.DimGray
                .Chart1.ChartAreas(0).BackColor = Color.DimGray
                .Chart1.Legends(0).BackColor = Color.DimGray
                .Chart1.Legends(0).ForeColor = Color.White
                .Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White

            End With
        Else
            With Form4
                .BackColor = Color.White
                .Chart1.BackColor = Color.White
                .Chart1.ChartAreas(0).BackColor = Color.White
                .Chart1.Legends(0).BackColor = Color.White
                .Chart1.Legends(0).ForeColor = Color.Black
                .Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            End With
        End If
    End Sub


End Class
