' Fills the form's summary grids with the year's totals per month, per mode, per award and per
' continent, all taken from form fields, then redraws the charts from them. ShowTable writes each
' grid inside its own Try block and returns at the first one that fails, so later grids, labels
' and charts keep their old contents. Chart reads the month rows back out of DataGridView1 through
' GetData, so ShowTable has to fill that grid before it calls Chart. PopulateChart2 draws
' band-by-mode counts from GetData2, and the remaining handlers control grid selection and chart
' tooltips.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes totals into DataGridView1, 2, 3 and 5 in that order, then sets labels and redraws the
    ''' charts. Every grid is addressed by fixed row numbers, so each must already hold enough rows:
    ''' DataGridView1 at least 13, DataGridView3 at least 1, DataGridView5 at least 3. A missing row
    ''' throws, shows the message box and returns before anything after it runs.
    ''' </summary>
    Private Sub ShowTable()
        Try
            With DataGridView1
                ' Rows 0 to 11 hold months 01 to 12. The header text is also the month label that
                ' GetData later copies into Chart1's category column.
                .Rows(0).HeaderCell.Value = "01"

                .Rows(0).Cells(0).Value = total01CW
                .Rows(0).Cells(1).Value = total01FT4
                .Rows(0).Cells(2).Value = total01FT8
                .Rows(0).Cells(3).Value = total01PSK
                .Rows(0).Cells(4).Value = total01RTTY
                .Rows(0).Cells(5).Value = total01SSB
                .Rows(0).Cells(6).Value = total01Others
                ' Column 7 is the sum of the seven mode columns, computed here rather than read
                ' from a field; for example 10 CW + 40 FT8 + 5 SSB with zeros elsewhere gives 55.
                .Rows(0).Cells(7).Value = total01CW + total01FT4 + total01FT8 + total01PSK + total01RTTY + total01SSB + total01Others

                ' The yellow set after the Total row replaces this red, so the corner ends yellow
                ' whenever the block completes.
                .TopLeftHeaderCell.Style.BackColor = Color.Red

                .Rows(1).HeaderCell.Value = "02"

                .Rows(1).Cells(0).Value = total02CW
                .Rows(1).Cells(1).Value = total02FT4
                .Rows(1).Cells(2).Value = total02FT8
                .Rows(1).Cells(3).Value = total02PSK
                .Rows(1).Cells(4).Value = total02RTTY
                .Rows(1).Cells(5).Value = total02SSB
                .Rows(1).Cells(6).Value = total02Others
                .Rows(1).Cells(7).Value = total02CW + total02FT4 + total02FT8 + total02PSK + total02RTTY + total02SSB + total02Others

                .Rows(2).HeaderCell.Value = "03"

                .Rows(2).Cells(0).Value = total03CW
                .Rows(2).Cells(1).Value = total03FT4
                .Rows(2).Cells(2).Value = total03FT8
                .Rows(2).Cells(3).Value = total03PSK
                .Rows(2).Cells(4).Value = total03RTTY
                .Rows(2).Cells(5).Value = total03SSB
                .Rows(2).Cells(6).Value = total03Others
                .Rows(2).Cells(7).Value = total03CW + total03FT4 + total03FT8 + total03PSK + total03RTTY + total03SSB + total03Others

                .Rows(3).HeaderCell.Value = "04"

                .Rows(3).Cells(0).Value = total04CW
                .Rows(3).Cells(1).Value = total04FT4
                .Rows(3).Cells(2).Value = total04FT8
                .Rows(3).Cells(3).Value = total04PSK
                .Rows(3).Cells(4).Value = total04RTTY
                .Rows(3).Cells(5).Value = total04SSB
                .Rows(3).Cells(6).Value = total04Others
                .Rows(3).Cells(7).Value = total04CW + total04FT4 + total04FT8 + total04PSK + total04RTTY + total04SSB + total04Others

                .Rows(4).HeaderCell.Value = "05"

                .Rows(4).Cells(0).Value = total05CW
                .Rows(4).Cells(1).Value = total05FT4
                .Rows(4).Cells(2).Value = total05FT8
                .Rows(4).Cells(3).Value = total05PSK
                .Rows(4).Cells(4).Value = total05RTTY
                .Rows(4).Cells(5).Value = total05SSB
                .Rows(4).Cells(6).Value = total05Others
                .Rows(4).Cells(7).Value = total05CW + total05FT4 + total05FT8 + total05PSK + total05RTTY + total05SSB + total05Others

                .Rows(5).HeaderCell.Value = "06"

                .Rows(5).Cells(0).Value = total06CW
                .Rows(5).Cells(1).Value = total06FT4
                .Rows(5).Cells(2).Value = total06FT8
                .Rows(5).Cells(3).Value = total06PSK
                .Rows(5).Cells(4).Value = total06RTTY
                .Rows(5).Cells(5).Value = total06SSB
                .Rows(5).Cells(6).Value = total06Others
                .Rows(5).Cells(7).Value = total06CW + total06FT4 + total06FT8 + total06PSK + total06RTTY + total06SSB + total06Others


                .Rows(6).HeaderCell.Value = "07"

                .Rows(6).Cells(0).Value = total07CW
                .Rows(6).Cells(1).Value = total07FT4
                .Rows(6).Cells(2).Value = total07FT8
                .Rows(6).Cells(3).Value = total07PSK
                .Rows(6).Cells(4).Value = total07RTTY
                .Rows(6).Cells(5).Value = total07SSB
                .Rows(6).Cells(6).Value = total07Others
                .Rows(6).Cells(7).Value = total07CW + total07FT4 + total07FT8 + total07PSK + total07RTTY + total07SSB + total07Others


                .Rows(7).HeaderCell.Value = "08"

                .Rows(7).Cells(0).Value = total08CW
                .Rows(7).Cells(1).Value = total08FT4
                .Rows(7).Cells(2).Value = total08FT8
                .Rows(7).Cells(3).Value = total08PSK
                .Rows(7).Cells(4).Value = total08RTTY
                .Rows(7).Cells(5).Value = total08SSB
                .Rows(7).Cells(6).Value = total08Others
                .Rows(7).Cells(7).Value = total08CW + total08FT4 + total08FT8 + total08PSK + total08RTTY + total08SSB + total08Others


                .Rows(8).HeaderCell.Value = "09"

                .Rows(8).Cells(0).Value = total09CW
                .Rows(8).Cells(1).Value = total09FT4
                .Rows(8).Cells(2).Value = total09FT8
                .Rows(8).Cells(3).Value = total09PSK
                .Rows(8).Cells(4).Value = total09RTTY
                .Rows(8).Cells(5).Value = total09SSB
                .Rows(8).Cells(6).Value = total09Others
                .Rows(8).Cells(7).Value = total09CW + total09FT4 + total09FT8 + total09PSK + total09RTTY + total09SSB + total09Others


                .Rows(9).HeaderCell.Value = "10"

                .Rows(9).Cells(0).Value = total10CW
                .Rows(9).Cells(1).Value = total10FT4
                .Rows(9).Cells(2).Value = total10FT8
                .Rows(9).Cells(3).Value = total10PSK
                .Rows(9).Cells(4).Value = total10RTTY
                .Rows(9).Cells(5).Value = total10SSB
                .Rows(9).Cells(6).Value = total10Others
                .Rows(9).Cells(7).Value = total10CW + total10FT4 + total10FT8 + total10PSK + total10RTTY + total10SSB + total10Others


                .Rows(10).HeaderCell.Value = "11"

                .Rows(10).Cells(0).Value = total11CW
                .Rows(10).Cells(1).Value = total11FT4
                .Rows(10).Cells(2).Value = total11FT8
                .Rows(10).Cells(3).Value = total11PSK
                .Rows(10).Cells(4).Value = total11RTTY
                .Rows(10).Cells(5).Value = total11SSB
                .Rows(10).Cells(6).Value = total11Others
                .Rows(10).Cells(7).Value = total11CW + total11FT4 + total11FT8 + total11PSK + total11RTTY + total11SSB + total11Others


                .Rows(11).HeaderCell.Value = "12"

                .Rows(11).Cells(0).Value = total12CW
                .Rows(11).Cells(1).Value = total12FT4
                .Rows(11).Cells(2).Value = total12FT8
                .Rows(11).Cells(3).Value = total12PSK
                .Rows(11).Cells(4).Value = total12RTTY
                .Rows(11).Cells(5).Value = total12SSB
                .Rows(11).Cells(6).Value = total12Others
                .Rows(11).Cells(7).Value = total12CW + total12FT4 + total12FT8 + total12PSK + total12RTTY + total12SSB + total12Others


                .Rows(12).HeaderCell.Value = "Total"

                ' The Total row copies the year-wide fields as they are. Nothing here adds up rows
                ' 0 to 11, and column 7 takes totalYear rather than a sum of this row.
                .Rows(12).Cells(0).Value = totalAllCW
                .Rows(12).Cells(1).Value = totalAllFT4
                .Rows(12).Cells(2).Value = totalAllFT8
                .Rows(12).Cells(3).Value = totalAllPSK
                .Rows(12).Cells(4).Value = totalAllRTTY
                .Rows(12).Cells(5).Value = totalAllSSB
                .Rows(12).Cells(6).Value = totalAllOthers
                .Rows(12).Cells(7).Value = totalYear

                Dim i As Integer
                ' Cells 0 to 7 cover every data column, so the whole Total row is shaded gray and
                ' stands apart from the light-yellow alternating rows.
                For i = 0 To 7
                    .Rows(12).Cells(i).Style.BackColor = Color.LightGray
                Next

                .TopLeftHeaderCell.Style.BackColor = Color.Yellow
                ' The corner cell shows the year and acts as the grid's caption.
                .TopLeftHeaderCell.Value = strThisYear


                ' Change alternate rows' color
                .AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
                ' Clearing the selection keeps the first cell from appearing highlighted after the
                ' values are written.
                .ClearSelection()
            End With
        Catch ex As Exception
            ' Return skips the remaining grids, the labels and every chart refresh, so a failure
            ' here leaves all charts as they were.
            MsgBox("Something wrong in Datagridview1.")
            Return
        End Try

        Try
            With DataGridView2

                ' Row 0 must already exist. It is reused on each call rather than appended.
                .Rows(0).HeaderCell.Value = "DXCC"
                .Rows(0).Cells(0).Value = totalDXCCCW
                .Rows(0).Cells(1).Value = totalDXCCFT4
                .Rows(0).Cells(2).Value = totalDXCCFT8
                .Rows(0).Cells(3).Value = totalDXCCPSK
                .Rows(0).Cells(4).Value = totalDXCCRTTY
                .Rows(0).Cells(5).Value = totalDXCCSSB
                .Rows(0).Cells(6).Value = totalDXCCOthers
                .Rows(0).Cells(7).Value = totalDXCCTotal


                .ClearSelection()

                ' Rows are appended before WAZ, WAS and WAC but not before Grid. The grid must
                ' therefore already hold two rows, so that index 4 exists after three Adds. Each
                ' call to ShowTable appends three more rows, which ClearTable removes before the
                ' next read.
                .Rows.Add()
                .Rows(1).HeaderCell.Value = "WAZ"
                .Rows(1).Cells(0).Value = totalWAZCW
                .Rows(1).Cells(1).Value = totalWAZFT4
                .Rows(1).Cells(2).Value = totalWAZFT8
                .Rows(1).Cells(3).Value = totalWAZPSK
                .Rows(1).Cells(4).Value = totalWAZRTTY
                .Rows(1).Cells(5).Value = totalWAZSSB
                .Rows(1).Cells(6).Value = totalWAZOthers
                .Rows(1).Cells(7).Value = totalWAZTotal

                .ClearSelection()

                .Rows.Add()

                .Rows(2).HeaderCell.Value = "WAS"
                .Rows(2).Cells(0).Value = totalWASCW
                .Rows(2).Cells(1).Value = totalWASFT4
                .Rows(2).Cells(2).Value = totalWASFT8
                .Rows(2).Cells(3).Value = totalWASPSK
                .Rows(2).Cells(4).Value = totalWASRTTY
                .Rows(2).Cells(5).Value = totalWASSSB
                .Rows(2).Cells(6).Value = totalWASOthers
                .Rows(2).Cells(7).Value = totalWASTotal

                .ClearSelection()

                .Rows.Add()

                .Rows(3).HeaderCell.Value = "WAC"
                .Rows(3).Cells(0).Value = totalWACCW
                .Rows(3).Cells(1).Value = totalWACFT4
                .Rows(3).Cells(2).Value = totalWACFT8
                .Rows(3).Cells(3).Value = totalWACPSK
                .Rows(3).Cells(4).Value = totalWACRTTY
                .Rows(3).Cells(5).Value = totalWACSSB
                .Rows(3).Cells(6).Value = totalWACOthers
                .Rows(3).Cells(7).Value = totalWACTotal

                .ClearSelection()

                .Rows(4).HeaderCell.Value = "Grid"
                .Rows(4).Cells(0).Value = totalGRIDCW
                .Rows(4).Cells(1).Value = totalGRIDFT4
                .Rows(4).Cells(2).Value = totalGRIDFT8
                .Rows(4).Cells(3).Value = totalGRIDPSK
                .Rows(4).Cells(4).Value = totalGRIDRTTY
                .Rows(4).Cells(5).Value = totalGRIDSSB
                .Rows(4).Cells(6).Value = totalGRIDOthers
                .Rows(4).Cells(7).Value = totalGRIDtotal

                .ClearSelection()

                ' Change the backcolor of Row Header
                .TopLeftHeaderCell.Style.BackColor = Color.Yellow
                .TopLeftHeaderCell.Value = strThisYear

            End With
        Catch ex As Exception
            MsgBox("Something wrong in DataGridView2")
            Return
        End Try

        Try
            With DataGridView3
                ' Column 0 is a label column here: its header carries the year and row 0 cell 0
                ' holds the word QSOs. Columns 1 to 7 take the continent totals in the order AF,
                ' AS, EU, NA, OC, SA, AN.
                .Columns(0).HeaderText = strThisYear
                .Rows(0).Cells(0).Value = "QSOs"
                .Rows(0).Cells(1).Value = totalAF
                .Rows(0).Cells(2).Value = totalAS
                .Rows(0).Cells(3).Value = totalEU
                .Rows(0).Cells(4).Value = totalNA
                .Rows(0).Cells(5).Value = totalOC
                .Rows(0).Cells(6).Value = totalSA
                .Rows(0).Cells(7).Value = totalAN

                .ClearSelection()

            End With

        Catch ex As Exception
            MsgBox("Something wrong in DataGridView3")
            Return
        End Try

        Try
            With DataGridView5

                ' Row 0 of DataGridView5 gets no values here and is only colored below. Rows 1 and
                ' 2 carry all-time QSO counts and all-time DXCC counts, and column 8 takes the
                ' overall figure from its own field rather than from a sum.
                .Rows(1).Cells(0).Value = "QSO"
                .Rows(1).Cells(1).Value = totalAllTimeCW
                .Rows(1).Cells(2).Value = totalAllTimeFT4
                .Rows(1).Cells(3).Value = totalAllTimeFT8
                .Rows(1).Cells(4).Value = totalAllTimePSK
                .Rows(1).Cells(5).Value = totalAllTimeRTTY
                .Rows(1).Cells(6).Value = totalAllTimeSSB
                .Rows(1).Cells(7).Value = totalAllTimeOthers
                .Rows(1).Cells(8).Value = totalAllTimeALL

                .Rows(2).Cells(0).Value = "DXCC"
                .Rows(2).Cells(1).Value = DXCCtotalAllTimeCW
                .Rows(2).Cells(2).Value = DXCCtotalAllTimeFT4
                .Rows(2).Cells(3).Value = DXCCtotalAllTimeFT8
                .Rows(2).Cells(4).Value = DXCCtotalAllTimePSK
                .Rows(2).Cells(5).Value = DXCCtotalAllTimeRTTY
                .Rows(2).Cells(6).Value = DXCCtotalAllTimeSSB
                .Rows(2).Cells(7).Value = DXCCtotalAllTimeOthers
                .Rows(2).Cells(8).Value = DXCCtotalAllTimeMix

                .ClearSelection()

                ' The label column is yellow in row 0 and whitesmoke in rows 1 and 2. The loop
                ' then tints row 0 columns 1 to 8 a pale blue, marking that row as a header row.
                .Rows(0).Cells(0).Style.BackColor = Color.Yellow
                .Rows(1).Cells(0).Style.BackColor = Color.WhiteSmoke
                .Rows(2).Cells(0).Style.BackColor = Color.WhiteSmoke

                Dim i As Integer
                For i = 1 To 8
                    .Rows(0).Cells(i).Style.BackColor = Color.FromArgb(192, 192, 255)
                Next
            End With

        Catch ex As Exception
            MsgBox("Something wrong in DataGridView5")
            Return
        End Try

        Label5.Text = strThisYear
        Label5.BackColor = Color.Yellow

        ' TextBox3 shows tempWASTotal, which is a separate field from the totalWASTotal written
        ' into DataGridView2.
        TextBox3.Text = tempWASTotal
        ComboBox1.BackColor = Color.Yellow

        ' Chart must run after DataGridView1 is filled, because GetData reads its month rows back
        ' out of the grid. PopulateChart2, by contrast, takes its values from fields.
        Chart()
        PopulateChart2()
        PopulateContinentChart()
        PopulateBandModeChart()
        PopulateMonthBandChart()

        Chart_QSObyDay()

        ChangeBackcolor()

        ' strThisMonth is appended to the radio button caption, so the daily-count option names
        ' the month it covers.
        RadioButton6.Text = "QSOs/Day  This month " & strThisMonth

        ' Str puts a leading space before a non-negative number, so 250 records shows as "Total
        ' 250 records read" with two spaces.
        Me.Text = "SummaryThisYear ver2.03" & "   Total " & Str(numAll) & " records read"

        ' An empty tempMode clears Label1; otherwise the label names the mode counted under
        ' Others.
        If tempMode <> "" Then Label1.Text = "Others including mode " & tempMode Else Label1.Text = ""

    End Sub

    ''' <summary>
    ''' Rebuilds Chart1 as a stacked bar chart of monthly counts per mode. Each column after the
    ''' first in GetData's table becomes one series named after that column, bound with column 0 as
    ''' the category. The seven columns CW to Others therefore give seven series of twelve points
    ''' each.
    ''' </summary>
    Private Sub Chart()


        ' Clearing first lets each call add series with the same names again.
        Chart1.Series.Clear()

        Dim myDs As DataSet = GetData()
        Chart1.DataSource = myDs


        ' Subtracting one leaves out column 0, the month label, so the loop runs from 1 to 7.
        Dim columnCount As Integer = myDs.Tables(0).Columns.Count - 1
        For Column As Integer = 1 To columnCount

            Dim seriesName As String = myDs.Tables(0).Columns(Column).ColumnName
            Chart1.Series.Add(seriesName)
            Chart1.Series(seriesName).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar
            Chart1.Series(seriesName).XValueMember = myDs.Tables(0).Columns(0).ColumnName

            ' These grid settings sit inside the loop and are applied again on every pass; the
            ' result is the same as setting them once.
            Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False

            Chart1.Series(seriesName).YValueMembers = seriesName

            Chart1.ChartAreas(0).AxisY.MajorGrid.Enabled = True

        Next
        ' DataBind pulls the bound table values into the points of every series.
        Chart1.DataBind()
        With Chart1.ChartAreas(0).AxisX
            ' Interval 1 labels every month instead of letting the axis skip some of the twelve.
            .Interval = 1
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = LabelAutoFitStyles.DecreaseFont Or LabelAutoFitStyles.IncreaseFont
            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 8
            .TitleFont = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
        End With


        With Chart1
            ' Series(0) is the first one added, the CW column, so CW bars are gold while the other
            ' series keep automatic colors.
            .Series(0).Color = Color.Gold
        End With

    End Sub


    ''' <summary>
    ''' Builds a one-table DataSet for Chart1 by reading DataGridView1 back. Column 0 takes the row
    ''' header (the month label) and columns 1 to 7 take the seven mode cells; the month total in
    ''' cell 7 and the Total row are left out. The first column is named strThisYear, which also
    ''' makes it Chart1's XValueMember.
    ''' </summary>
    Private Function GetData() As DataSet
        'データセットオブジェクトの作成
        Dim myDs As New DataSet()

        'テーブルを作成
        Dim myTable As New DataTable()

        myTable.Columns.Add(strThisYear, Type.GetType("System.String"))
        myTable.Columns.Add("CW", Type.GetType("System.Int32"))
        myTable.Columns.Add("FT4", Type.GetType("System.Int32"))
        myTable.Columns.Add("FT8", Type.GetType("System.Int32"))
        myTable.Columns.Add("PSK", Type.GetType("System.Int32"))
        myTable.Columns.Add("RTTY", Type.GetType("System.Int32"))
        myTable.Columns.Add("SSB", Type.GetType("System.Int32"))
        myTable.Columns.Add("Others", Type.GetType("System.Int32"))
        myDs.Tables.Add(myTable)

        ' Rows are read from 11 down to 0, so the table holds month 12 first and month 01 last,
        ' and this becomes the point order in every series.
        For _rowIndex = 11 To 0 Step -1

            Dim dr As DataRow = myDs.Tables(0).NewRow()
            ' Values come from the grid rather than the fields, so GetData returns whatever
            ' ShowTable last wrote there.
            dr(0) = DataGridView1.Rows(_rowIndex).HeaderCell.Value
            dr(1) = DataGridView1.Rows(_rowIndex).Cells(0).Value
            dr(2) = DataGridView1.Rows(_rowIndex).Cells(1).Value
            dr(3) = DataGridView1.Rows(_rowIndex).Cells(2).Value
            dr(4) = DataGridView1.Rows(_rowIndex).Cells(3).Value
            dr(5) = DataGridView1.Rows(_rowIndex).Cells(4).Value
            dr(6) = DataGridView1.Rows(_rowIndex).Cells(5).Value
            dr(7) = DataGridView1.Rows(_rowIndex).Cells(6).Value
            myDs.Tables(0).Rows.Add(dr)


        Next

        Return myDs

    End Function

    ''' <summary>
    ''' Rebuilds Chart2 the same way Chart rebuilds Chart1, but from GetData2. It makes one
    ''' stacked-bar series per band column, ten series from 160m to 6m, with the mode name as
    ''' category, so each bar is one mode split by band.
    ''' </summary>
    Private Sub PopulateChart2()

        '初期化
        Chart2.Series.Clear()

        'データの取得
        Dim myDs As DataSet = GetData2()
        Chart2.DataSource = myDs

        ' Column 0 is left out, so series are made for columns 1 to 10.
        Dim columnCount As Integer = myDs.Tables(0).Columns.Count - 1
        For Column As Integer = 1 To columnCount

            Dim seriesName As String = myDs.Tables(0).Columns(Column).ColumnName
            Chart2.Series.Add(seriesName)
            Chart2.Series(seriesName).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar
            Chart2.Series(seriesName).XValueMember = myDs.Tables(0).Columns(0).ColumnName

            Chart2.ChartAreas(0).AxisX.MajorGrid.Enabled = False

            Chart2.Series(seriesName).YValueMembers = seriesName

            Chart2.ChartAreas(0).AxisY.MajorGrid.Enabled = True

        Next

        ' Unlike Chart, no axis interval or series color is set after binding.
        Chart2.DataBind()


    End Sub

    ''' <summary>
    ''' Builds Chart2's table from the band-by-mode fields: seven rows (CW, FT4, FT8, PSK, RTTY, SSB
    ''' and Others), each with ten band counts in column order 160m to 6m. The first column is named
    ''' Year but holds the mode name.
    ''' </summary>
    Private Function GetData2() As DataSet
        'データセットオブジェクトの作成
        Dim myDs As New DataSet()

        'テーブルを作成
        Dim myTable As New DataTable()

        myTable.Columns.Add("Year", Type.GetType("System.String"))
        myTable.Columns.Add("160m", Type.GetType("System.Int32"))
        myTable.Columns.Add("80m", Type.GetType("System.Int32"))
        myTable.Columns.Add("40m", Type.GetType("System.Int32"))
        myTable.Columns.Add("30m", Type.GetType("System.Int32"))
        myTable.Columns.Add("20m", Type.GetType("System.Int32"))
        myTable.Columns.Add("17m", Type.GetType("System.Int32"))
        myTable.Columns.Add("15m", Type.GetType("System.Int32"))
        myTable.Columns.Add("12m", Type.GetType("System.Int32"))
        myTable.Columns.Add("10m", Type.GetType("System.Int32"))
        myTable.Columns.Add("6m", Type.GetType("System.Int32"))
        myDs.Tables.Add(myTable)


        ' The variable dr is reused for every row. NewRow gives a fresh row with this table's
        ' schema, and Rows.Add attaches it before dr is pointed at the next one.
        Dim dr As DataRow = myDs.Tables(0).NewRow()
        dr(0) = "CW"
        dr(1) = mCW160
        dr(2) = mCW80
        dr(3) = mCW40
        dr(4) = mCW30
        dr(5) = mCW20
        dr(6) = mCW17
        dr(7) = mCW15
        dr(8) = mCW12
        dr(9) = mCW10
        dr(10) = mCW6
        myDs.Tables(0).Rows.Add(dr)


        dr = myDs.Tables(0).NewRow()
        dr(0) = "FT4"
        dr(1) = mFT4160
        dr(2) = mFT480
        dr(3) = mFT440
        dr(4) = mFT430
        dr(5) = mFT420
        dr(6) = mFT417
        dr(7) = mFT415
        dr(8) = mFT412
        dr(9) = mFT410
        dr(10) = mFT46
        myDs.Tables(0).Rows.Add(dr)

        dr = myDs.Tables(0).NewRow()
        dr(0) = "FT8"
        dr(1) = mFT8160
        dr(2) = mFT880
        dr(3) = mFT840
        dr(4) = mFT830
        dr(5) = mFT820
        dr(6) = mFT817
        dr(7) = mFT815
        dr(8) = mFT812
        dr(9) = mFT810
        dr(10) = mFT86
        myDs.Tables(0).Rows.Add(dr)

        dr = myDs.Tables(0).NewRow()
        dr(0) = "PSK"
        dr(1) = mPSK160
        dr(2) = mPSK80
        dr(3) = mPSK40
        dr(4) = mPSK30
        dr(5) = mPSK20
        dr(6) = mPSK17
        dr(7) = mPSK15
        dr(8) = mPSK12
        dr(9) = mPSK10
        dr(10) = mPSK6
        myDs.Tables(0).Rows.Add(dr)


        dr = myDs.Tables(0).NewRow()
        dr(0) = "RTTY"
        dr(1) = mRTTY160
        dr(2) = mRTTY80
        dr(3) = mRTTY40
        dr(4) = mRTTY30
        dr(5) = mRTTY20
        dr(6) = mRTTY17
        dr(7) = mRTTY15
        dr(8) = mRTTY12
        dr(9) = mRTTY10
        dr(10) = mRTTY6
        myDs.Tables(0).Rows.Add(dr)

        dr = myDs.Tables(0).NewRow()
        dr(0) = "SSB"
        dr(1) = mSSB160
        dr(2) = mSSB80
        dr(3) = mSSB40
        dr(4) = mSSB30
        dr(5) = mSSB20
        dr(6) = mSSB17
        dr(7) = mSSB15
        dr(8) = mSSB12
        dr(9) = mSSB10
        dr(10) = mSSB6
        myDs.Tables(0).Rows.Add(dr)

        ' The Others row reads fields named band first (m160Others), unlike the mode-first names
        ' in the rows above, but fills the same column order.
        dr = myDs.Tables(0).NewRow()
        dr(0) = "Others"
        dr(1) = m160Others
        dr(2) = m80Others
        dr(3) = m40Others
        dr(4) = m30Others
        dr(5) = m20Others
        dr(6) = m17Others
        dr(7) = m15Others
        dr(8) = m12Others
        dr(9) = m10Others
        dr(10) = m6Others
        myDs.Tables(0).Rows.Add(dr)

        Return myDs

    End Function

    ''' <summary>
    ''' Keeps a selection only on month rows that have data, and records the clicked row in
    ''' posMonth.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        ' A negative row index means a click on a column header; the selection is cleared and
        ' nothing else changes.
        If e.RowIndex < 0 Then
            DataGridView1.ClearSelection()
            Exit Sub
        End If

        ' Row 12 is the Total row. It is never left selected, and posMonth keeps its previous
        ' value.
        If e.RowIndex = 12 Then
            DataGridView1.ClearSelection()
            Return
        End If

        ' posMonth is set before the check below, so it holds the clicked row even when the
        ' selection is then cleared.
        posMonth = DataGridView1.CurrentCell.RowIndex

        ' Months past the rows in DT1 are treated as empty. With 3 rows in DT1, clicking row 5
        ' (month 06) gives 5 > 2 and 5 < 12, so the selection is cleared, while clicking row 2
        ' keeps it.
        If posMonth > DT1.Rows.Count - 1 And posMonth < 12 Then
            DataGridView1.ClearSelection()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Builds the hover text for a Chart1 bar as series name, axis label and value. A CW bar for
    ''' month 03 with 45 QSOs gives CW(03) : 45, and hits on anything other than a data point leave
    ''' the text unchanged.
    ''' </summary>
    Private Sub Chart1_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles Chart1.GetToolTipText
        If e.HitTestResult.ChartElementType = ChartElementType.DataPoint Then
            ' PointIndex selects the hovered point within the series that was hit.
            Dim i As Integer = e.HitTestResult.PointIndex
            Dim dp As DataVisualization.Charting.DataPoint = e.HitTestResult.Series.Points(i)

            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))

        End If
    End Sub

    ''' <summary>
    ''' Uses the same format as Chart1, but here the series is a band and the label a mode, for
    ''' example 20m(FT8) : 120.
    ''' </summary>
    Private Sub Chart2_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles Chart2.GetToolTipText
        If e.HitTestResult.ChartElementType = ChartElementType.DataPoint Then
            Dim i As Integer = e.HitTestResult.PointIndex
            Dim dp As DataVisualization.Charting.DataPoint = e.HitTestResult.Series.Points(i)

            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If

    End Sub

    ''' <summary>
    ''' Applies the same format to Chart3's data points. Only YValues(0) is shown, so any further Y
    ''' values of a point are left out.
    ''' </summary>
    Private Sub Chart3_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles Chart3.GetToolTipText
        If e.HitTestResult.ChartElementType = ChartElementType.DataPoint Then
            Dim i As Integer = e.HitTestResult.PointIndex
            Dim dp As DataVisualization.Charting.DataPoint = e.HitTestResult.Series.Points(i)

            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If

    End Sub

    ''' <summary>
    ''' Applies the same format again to Chart4's data points.
    ''' </summary>
    Private Sub Chart4_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles Chart4.GetToolTipText
        If e.HitTestResult.ChartElementType = ChartElementType.DataPoint Then
            Dim i As Integer = e.HitTestResult.PointIndex
            Dim dp As DataVisualization.Charting.DataPoint = e.HitTestResult.Series.Points(i)

            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If

    End Sub


End Class
