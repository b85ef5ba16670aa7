' Applies a gray or white color theme across this form's labels, radio buttons, six charts and
' three grids, and shades the same theme onto Form6 before showing it. The theme is chosen by the
' checked state of GrayBackcolorToolStripMenuItem. ChangeBackcolor first paints the theme and then
' marks DataGridView2 cells that hit fixed target values in dark green. Chart_QSObyDay rebuilds
' Chart6 as a stacked column chart from the DataSet returned by GetData_QSObyDay, turning each
' column after the first into its own series.
Imports System.Data.OleDb
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both branches set the same list of properties, so switching themes fully overwrites the
    ''' previous one. The dark green highlight pass runs after either branch because the theme loops
    ''' repaint DataGridView2 rows 0 to 4, which covers the highlighted rows 0 to 3. Doing it the
    ''' other way round would wipe the highlights.
    ''' </summary>
    Private Sub ChangeBackcolor()
        If GrayBackcolorToolStripMenuItem.Checked = True Then
            Me.BackColor = Color.DimGray
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            RadioButton1.ForeColor = Color.White
            RadioButton2.ForeColor = Color.White
            RadioButton3.ForeColor = Color.White
            RadioButton4.ForeColor = Color.White
            RadioButton5.ForeColor = Color.White
            RadioButton6.ForeColor = Color.White
            ' Each chart is reached through ChartAreas(0) and Legends(0), so every chart must have
            ' at least one chart area and one legend, or these lines throw an index error.
            Chart1.BackColor = Color.DimGray
            Chart1.ChartAreas(0).BackColor = Color.DimGray
            Chart1.Legends(0).BackColor = Color.DimGray
            Chart1.Legends(0).ForeColor = Color.White
            Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
            Chart1.ChartAreas(0).AxisX.TitleForeColor = Color.White
            Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            ' Chart2 is the only chart whose AxisX.TitleForeColor is not set, in this branch and
            ' in the white one, so its X-axis title keeps whatever color it already had.
            Chart2.BackColor = Color.DimGray
            Chart2.ChartAreas(0).BackColor = Color.DimGray
            Chart2.Legends(0).BackColor = Color.DimGray
            Chart2.Legends(0).ForeColor = Color.White
            Chart2.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
            Chart2.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            Chart3.BackColor = Color.DimGray
            Chart3.ChartAreas(0).BackColor = Color.DimGray
            Chart3.Legends(0).BackColor = Color.DimGray
            Chart3.Legends(0).ForeColor = Color.White
            Chart3.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
            Chart3.ChartAreas(0).AxisX.TitleForeColor = Color.White
            Chart3.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            Chart4.BackColor = Color.DimGray
            Chart4.ChartAreas(0).BackColor = Color.DimGray
            Chart4.Legends(0).BackColor = Color.DimGray
            Chart4.Legends(0).ForeColor = Color.White
            Chart4.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
            Chart4.ChartAreas(0).AxisX.TitleForeColor = Color.White
            Chart4.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            Chart5.BackColor = Color.DimGray
            Chart5.ChartAreas(0).BackColor = Color.DimGray
            Chart5.Legends(0).BackColor = Color.DimGray
            Chart5.Legends(0).ForeColor = Color.White
            Chart5.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
            Chart5.ChartAreas(0).AxisX.TitleForeColor = Color.White
            Chart5.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            Chart6.BackColor = Color.DimGray
            Chart6.ChartAreas(0).BackColor = Color.DimGray
            Chart6.Legends(0).BackColor = Color.DimGray
            Chart6.Legends(0).ForeColor = Color.White
            Chart6.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
            Chart6.ChartAreas(0).AxisX.TitleForeColor = Color.White
            Chart6.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            ' The loop bounds are fixed, so DataGridView1 must already hold at least 12 rows and 8
            ' columns. Otherwise Rows(i) or Cells(j) throws ArgumentOutOfRangeException. Extra
            ' rows or columns are left unstyled.
            With DataGridView1
                For _rowIndex = 0 To 11
                    For j = 0 To 7
                        .Rows(_rowIndex).Cells(j).Style.BackColor = Color.DimGray
                        .Rows(_rowIndex).Cells(j).Style.ForeColor = Color.White
                    Next
                Next
            End With
            ' Rows 0 to 4 of DataGridView2 are reset here, which also clears any earlier green
            ' highlight in rows 0 to 3. The highlight pass below then reapplies it only to cells
            ' that still match.
            With DataGridView2
                For _rowIndex = 0 To 4
                    For j = 0 To 7
                        .Rows(_rowIndex).Cells(j).Style.BackColor = Color.DimGray
                        .Rows(_rowIndex).Cells(j).Style.ForeColor = Color.White
                    Next
                Next
            End With
            ' Starts at row 1 and column 1, so row 0 and column 0 of DataGridView5 keep their own
            ' styling. The grid needs at least 3 rows and 9 columns.
            With DataGridView5
                For _rowIndex = 1 To 2
                    For j = 1 To 8
                        .Rows(_rowIndex).Cells(j).Style.BackColor = Color.DimGray
                        .Rows(_rowIndex).Cells(j).Style.ForeColor = Color.White
                    Next
                Next
            End With
        Else
            ' In the white theme, labels and X-axis titles turn blue while radio buttons, legends
            ' and axis labels turn black, so the two themes are not simple inverses of each other.
            Me.BackColor = Color.White
            Label1.ForeColor = Color.Blue
            Label2.ForeColor = Color.Blue
            RadioButton1.ForeColor = Color.Black
            RadioButton2.ForeColor = Color.Black
            RadioButton3.ForeColor = Color.Black
            RadioButton4.ForeColor = Color.Black
            RadioButton5.ForeColor = Color.Black
            RadioButton6.ForeColor = Color.Black
            Chart1.BackColor = Color.White
            Chart1.ChartAreas(0).BackColor = Color.White
            Chart1.Legends(0).BackColor = Color.White
            Chart1.Legends(0).ForeColor = Color.Black
            Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
            Chart1.ChartAreas(0).AxisX.TitleForeColor = Color.Blue
            Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            Chart2.BackColor = Color.White
            Chart2.ChartAreas(0).BackColor = Color.White
            Chart2.Legends(0).BackColor = Color.White
            Chart2.Legends(0).ForeColor = Color.Black
            Chart2.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
            Chart2.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            Chart3.BackColor = Color.White
            Chart3.ChartAreas(0).BackColor = Color.White
            Chart3.Legends(0).BackColor = Color.White
            Chart3.Legends(0).ForeColor = Color.Black
            Chart3.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
            Chart3.ChartAreas(0).AxisX.TitleForeColor = Color.Blue
            Chart3.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            Chart4.BackColor = Color.White
            Chart4.ChartAreas(0).BackColor = Color.White
            Chart4.Legends(0).BackColor = Color.White
            Chart4.Legends(0).ForeColor = Color.Black
            Chart4.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
            Chart4.ChartAreas(0).AxisX.TitleForeColor = Color.Blue
            Chart4.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            Chart5.BackColor = Color.White
            Chart5.ChartAreas(0).BackColor = Color.White
            Chart5.Legends(0).BackColor = Color.White
            Chart5.Legends(0).ForeColor = Color.Black
            Chart5.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
            Chart5.ChartAreas(0).AxisX.TitleForeColor = Color.Blue
            Chart5.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            Chart6.BackColor = Color.White
            Chart6.ChartAreas(0).BackColor = Color.White
            Chart6.Legends(0).BackColor = Color.White
            Chart6.Legends(0).ForeColor = Color.Black
            Chart6.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
            Chart6.ChartAreas(0).AxisX.TitleForeColor = Color.Blue
            Chart6.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            With DataGridView1
                For _rowIndex = 0 To 11
                    For j = 0 To 7
                        .Rows(_rowIndex).Cells(j).Style.BackColor = Color.White
                        .Rows(_rowIndex).Cells(j).Style.ForeColor = Color.Black
                    Next
                Next
            End With
            With DataGridView2
                For _rowIndex = 0 To 4
                    For j = 0 To 7
                        .Rows(_rowIndex).Cells(j).Style.BackColor = Color.White
                        .Rows(_rowIndex).Cells(j).Style.ForeColor = Color.Black
                    Next
                Next
            End With
            With DataGridView5
                For _rowIndex = 1 To 2
                    For j = 1 To 8
                        .Rows(_rowIndex).Cells(j).Style.BackColor = Color.White
                        .Rows(_rowIndex).Cells(j).Style.ForeColor = Color.Black
                    Next
                Next
            End With
        End If


        'Change Background color and text color of DatagridView2
        With Me.DataGridView2
            'QSOs, nQSOs, nDXCC, zDXCC, nWAS, zWAS, cont, zWAZ, VUCC available
            For j = 0 To 7
                ' Cell values are Objects compared through late binding, and the test is strictly
                ' greater. A cell holding 120 turns dark green, while one holding exactly 100
                ' keeps the theme colors.
                If .Rows(0).Cells(j).Value > 100 Then
                    .Rows(0).Cells(j).Style.BackColor = Color.DarkGreen
                    .Rows(0).Cells(j).Style.ForeColor = Color.White

                End If
            Next
            'CQs, DXCC, WAS, WAZ available
            For j = 0 To 7
                ' Rows 1 to 3 use exact equality instead of a threshold. For example, 40 in row 1
                ' is highlighted but 39 or 41 is not.
                If .Rows(1).Cells(j).Value = 40 Then
                    .Rows(1).Cells(j).Style.BackColor = Color.DarkGreen
                    .Rows(1).Cells(j).Style.ForeColor = Color.White

                End If
            Next
            'ITUs, VUCC available
            For j = 0 To 7
                ' Row 2 is highlighted only where the value equals 50.
                If .Rows(2).Cells(j).Value = 50 Then
                    .Rows(2).Cells(j).Style.BackColor = Color.DarkGreen
                    .Rows(2).Cells(j).Style.ForeColor = Color.White

                End If
            Next
            'Continents available
            For j = 0 To 7
                ' Row 3 is highlighted only where the value equals 6. Only rows 0 to 3 are
                ' checked, so row 4 never gets a highlight.
                If .Rows(3).Cells(j).Value = 6 Then
                    .Rows(3).Cells(j).Style.BackColor = Color.DarkGreen
                    .Rows(3).Cells(j).Style.ForeColor = Color.White

                End If
            Next

        End With
    End Sub

    Private Sub Form1_DockChanged(sender As Object, e As EventArgs) Handles Me.DockChanged

    End Sub

    ''' <summary>
    ''' Themes the default Form6 instance before calling Show, so it first appears in the same color
    ''' scheme as this form. Calling it again while Form6 is open re-applies the colors from the
    ''' menu's current checked state.
    ''' </summary>
    Private Sub SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem.Click
        With Form6
            If GrayBackcolorToolStripMenuItem.Checked = True Then
                ' The labels get an explicit BackColor as well as ForeColor, so they blend with
                ' Form6's background in either theme.
                .BackColor = Color.DimGray
                .Label1.BackColor = Color.DimGray
                .Label1.ForeColor = Color.White
                .Label2.BackColor = Color.DimGray
                .Label2.ForeColor = Color.White
                .Label3.BackColor = Color.DimGray
                .Label3.ForeColor = Color.White
            Else
                .BackColor = Color.White
                .Label1.BackColor = Color.White
                .Label1.ForeColor = Color.Blue
                .Label2.BackColor = Color.White
                .Label2.ForeColor = Color.Blue
                .Label3.BackColor = Color.White
                .Label3.ForeColor = Color.Blue
            End If
        End With
        Form6.Show()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Clears both series and titles first so a repeat call starts from an empty chart. Series.Add
    ''' with a name that already exists would throw ArgumentException.
    ''' </summary>
    Private Sub Chart_QSObyDay()

        Chart6.Series.Clear()
        Chart6.Titles.Clear()

        ' Only Tables(0) of the returned DataSet is read below, so the data must be in the first
        ' table, with the X values in its first column.
        Dim ds As DataSet = GetData_QSObyDay()

        Chart6.DataSource = ds
        ' This is the index of the last column, not the column count. For a table with 4 columns
        ' the value is 3, and the loop creates series from columns 1, 2 and 3. A table with only
        ' one column gives 0, so no series are added and the chart stays empty.
        Dim iColumnCount As Integer = ds.Tables(0).Columns.Count - 1

        For chartColumnCounter = 1 To iColumnCount
            Dim ColumnName As String = ds.Tables(0).Columns(chartColumnCounter).ColumnName
            Chart6.Series.Add(ColumnName)
            ' StackedColumn puts every series for the same X value in one bar. Each bar's height
            ' is therefore the total across all columns for that day.
            Chart6.Series(ColumnName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
            ' Every series binds its X values to column 0, so all series share the same X
            ' positions and stack together correctly.
            Chart6.Series(ColumnName).XValueMember = ds.Tables(0).Columns(0).ColumnName
            Chart6.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            Chart6.Series(ColumnName).YValueMembers = ColumnName
            Chart6.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        Next

        ' DataBind reads DataSource using the XValueMember and YValueMembers set in the loop, so
        ' it must run after every series is configured. Calling it earlier would bind series that
        ' have no members yet.
        Chart6.DataBind()

    End Sub

End Class
