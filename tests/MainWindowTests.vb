Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>The main window's jobs: summary, year box, charts, tooltips, theme, grids, closing.</summary>
Public Class MainWindowTests
    Inherits Form1Driver

    <Fact>
    Public Sub StartShowsThisYearsSummary()
        ' Start returns only once Timer1 has stopped, so every grid and chart below is already
        ' filled from the seventeen-record log.
        Start(WriteLog(MainLog))

        ' CW, FT4, FT8, PSK, RTTY, SSB, Others, then every record of the year. The MFSK record that
        ' is not FT4 counts under Others, in its month as in the Total row.
        Assert.Equal({"3", "1", "1", "3", "1", "1", "3", "13"}, Cells(Form.DataGridView1.Rows(12)))
        ' Others sums to 3: JT65 and FM in June, and the MFSK record whose submode is JS8.
        Assert.Equal(3.0, Values(Form.Chart1, "Others").Sum())
        ' Rows run from January at index 0 to December at 11, so index 2 is March, headed "03",
        ' and index 12 is the Total row; W1AW, K4XYZ and W1BB give March its CW count of 3.
        Assert.Equal("3", CStr(Form.DataGridView1.Rows(2).Cells(0).Value))
        Assert.Equal("03", CStr(Form.DataGridView1.Rows(2).HeaderCell.Value))
        ' Distinct DXCC per mode, and over all modes.
        Assert.Equal({"1", "1", "1", "1", "1", "1", "3", "8"}, Cells(Form.DataGridView2.Rows(0)))
        ' States: DC counts as MD.
        Assert.Equal({"2", "0", "0", "0", "0", "1", "0", "3"}, Cells(Form.DataGridView2.Rows(2)))
        ' Column 0 is skipped. The seven counts follow AF, AS, EU, NA, OC, SA, AN, and NA's 5 is
        ' the three March CW records, the July SSB record and the JS8 record.
        Assert.Equal({"1", "1", "1", "5", "3", "1", "1"}, Cells(Form.DataGridView3.Rows(0), 1))
        Assert.Equal(CStr(ThisYear), Form.Label5.Text)
        Assert.Equal("CA" & vbCrLf & "MD" & vbCrLf & "NY" & vbCrLf, Form.TextBox3.Text)
        ' The JS8 record adds to Others, yet it is not named in this label.
        Assert.Equal("Others including mode JT65 FM ", Form.Label1.Text)
        Assert.Equal(Years, Form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal("SummaryThisYear ver2.03   Total  17 records read", Form.Text)
        Assert.Equal({"CW", "FT4", "FT8", "PSK", "RTTY", "SSB", "Others"}, Form.Chart1.Series.Select(Function(s) s.Name))
        Assert.Equal(3.0, Values(Form.Chart1, "CW")(Array.IndexOf(Labels(Form.Chart1), "03")))
        Assert.Equal({1.0, 1.0, 1.0, 5.0, 3.0, 1.0, 1.0}, Values(Form.Chart3, "QSOs"))
    End Sub

    <Fact>
    Public Sub FirstStartAsksForTheLogAndReadsIt()
        Dim picked = WriteLog(MainLog)
        ' The saved path does not exist, so Form1 opens OpenFileDialog1. The driver's timer
        ' presses Open, and the preset FileName is read instead.
        Start(Path.Combine(Path.GetTempPath(), "no such log.adi"), pickedInDialog:=picked)

        Assert.Equal(picked, Form.TextBox1.Text)
        Assert.Equal(Path.GetFileName(picked), Form.TextBox2.Text)
        ' The picked log replaces the missing one in the settings, so the next start reads it.
        Assert.Equal(picked, Settings.FileADIF)
        Assert.Equal("SummaryThisYear ver2.03   Total  17 records read", Form.Text)
    End Sub

    <Fact>
    Public Sub AllTimeRowsCountTheWholeLog()
        Start(WriteLog(MainLog))

        ' Column 0 holds the row name. QSO counts all three years: CW's 5 adds the two older CW
        ' records to this year's 3, and 17 is every record.
        Assert.Equal({"QSO", "5", "1", "2", "3", "1", "2", "3", "17"}, Cells(Form.DataGridView5.Rows(1)))
        ' DXCC's 9 is this year's 8 codes plus 110 from two years back. CW's 2 is 110 and 291, and
        ' SSB's 2 is 291 and 230.
        Assert.Equal({"DXCC", "2", "1", "1", "1", "1", "2", "3", "9"}, Cells(Form.DataGridView5.Rows(2)))
    End Sub

    <Fact>
    Public Sub ChoosingAnotherYearShowsOnlyThatYear()
        Start(WriteLog(MainLog))
        ' Noted now, to check afterwards that switching years adds no rows to DataGridView2.
        Dim awardRows = Form.DataGridView2.Rows.Count

        Form.ComboBox1.SelectedItem = CStr(ThisYear - 1)
        ' Setting SelectedItem does not raise SelectionChangeCommitted, so the event is raised by
        ' hand, as a user's pick would raise it.
        Raise(Form.ComboBox1, "OnSelectionChangeCommitted", EventArgs.Empty)

        Assert.Equal(CStr(ThisYear - 1), Form.Label5.Text)
        ' Last year holds one each of 160m CW, 80m SSB and FT8, so the Total row reads 1, 0, 1, 0,
        ' 0, 1, 0, 3.
        Assert.Equal({"1", "0", "1", "0", "0", "1", "0", "3"}, Cells(Form.DataGridView1.Rows(12)))
        ' This year's December has two 160m contacts; the year before has one.
        Assert.Equal(1.0, Values(Form.Chart5, "160m")(Array.IndexOf(Labels(Form.Chart5), "12")))
        ' Last year's DXCC row: 291 for CW, 339 for FT8 and 230 for SSB, three distinct in all.
        Assert.Equal({"1", "0", "1", "0", "0", "1", "0", "3"}, Cells(Form.DataGridView2.Rows(0)))

        ' Back to this year: the grids keep the rows of the first read, and the grid square list
        ' holds this year's CW squares once each.
        Form.ComboBox1.SelectedItem = CStr(ThisYear)
        Raise(Form.ComboBox1, "OnSelectionChangeCommitted", EventArgs.Empty)
        Assert.Equal(13, Form.DataGridView1.Rows.Count)
        Assert.Equal(awardRows, Form.DataGridView2.Rows.Count)
        Assert.Equal(3, Form.DataGridView5.Rows.Count)
        ' W1BB's FN31 is not listed a second time beside W1AW's FN31pr, which is shown cut to
        ' FN31.
        Assert.Equal({"FN31 W1AW", "EM10 K4XYZ"}, Forms.Form6.ListBox4.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub EachRadioButtonShowsOnlyItsChart()
        Start(WriteLog(MainLog))
        Dim buttons = {Form.RadioButton1, Form.RadioButton2, Form.RadioButton3, Form.RadioButton4, Form.RadioButton5, Form.RadioButton6}
        ' The arrays pair by index: RadioButton2 shows Chart3 and RadioButton3 shows Chart2, while
        ' the others match by number.
        Dim charts = {Form.Chart1, Form.Chart3, Form.Chart2, Form.Chart4, Form.Chart5, Form.Chart6}

        For i = 5 To 0 Step -1
            buttons(i).PerformClick()
            ' After each click, only the paired chart may be visible.
            Assert.Equal({charts(i)}, charts.Where(Function(c) c.Visible))
        Next
    End Sub

    <Fact>
    Public Sub ChartToolTipsNameSeriesLabelAndValue()
        Start(WriteLog(MainLog))

        ' ToolTipOver calls the GetToolTipText handlers directly, so no mouse position is needed.
        ' The text reads series(label) : value.
        Assert.Equal("CW(03) : 3", ToolTipOver(Form.Chart1, "CW", "03"))
        ' 160m PSK is the PSK31 and PSK63 records of December, which is 2. The same pair gives
        ' Chart4's PSK(160m).
        Assert.Equal("160m(PSK) : 2", ToolTipOver(Form.Chart2, "160m", "PSK"))
        Assert.Equal("QSOs(NA) : 5", ToolTipOver(Form.Chart3, "QSOs", "NA"))
        Assert.Equal("PSK(160m) : 2", ToolTipOver(Form.Chart4, "PSK", "160m"))
        ' Both of this year's December 160m records fall in month 12.
        Assert.Equal("160m(12) : 2", ToolTipOver(Form.Chart5, "160m", "12"))
        ' Both 15m records are dated the 2nd of this month.
        Assert.Equal("15m(02) : 2", ToolTipOver(Form.Chart6, "15m", "02"))
    End Sub

    <Fact>
    Public Sub GrayBackcolorPaintsTheWindowAndTheNextStartKeepsIt()
        Start(WriteLog(MainLog))

        Form.GrayBackcolorToolStripMenuItem.PerformClick()
        Assert.True(Form.GrayBackcolorToolStripMenuItem.Checked)
        Assert.Equal(Color.DimGray, Form.BackColor)
        Assert.Equal(Color.DimGray, Form.Chart1.ChartAreas(0).BackColor)
        ' Closing writes the theme choice into the settings, and Restart then starts from it.
        Form.Close()
        Assert.True(Settings.GrayBackcolor)

        Restart()
        Assert.True(Form.GrayBackcolorToolStripMenuItem.Checked)
        Assert.Equal(Color.DimGray, Form.BackColor)
        ' A second click returns to white, and the charts' backgrounds follow.
        Form.GrayBackcolorToolStripMenuItem.PerformClick()
        Assert.Equal(Color.White, Form.BackColor)
        Assert.Equal(Color.White, Form.Chart6.BackColor)
    End Sub

    <Fact>
    Public Sub GridClicksLeaveNothingSelected()
        Start(WriteLog(MainLog))

        Form.DataGridView1.Rows(12).Cells(0).Selected = True
        ' The cell is selected first, so the assertion shows the click handler clearing the
        ' selection.
        Raise(Form.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(0, 12))
        Assert.Equal(0, Form.DataGridView1.SelectedCells.Count)
        For Each grid In {Form.DataGridView2, Form.DataGridView3}
            grid.Rows(0).Cells(1).Selected = True
            ' DataGridView2 and DataGridView3 are cleared on the mouse-up of a left click rather
            ' than on CellClick.
            Raise(grid, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))
            Assert.Equal(0, grid.SelectedCells.Count)
        Next
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowClosesTheOthers()
        Start(WriteLog(MainLog))
        ' Button1 opens Form2 and the QSO-by-year menu item opens Form4, both through their
        ' default instances.
        Form.Button1.PerformClick()
        Form.QSOYearToolStripMenuItem.PerformClick()
        Dim others As Form() = {Forms.Form2, Forms.Form4}
        Assert.All(others, Sub(other) Assert.True(other.Visible))

        Form.Close()

        Assert.All(others, Sub(other) Assert.True(other.IsDisposed))
    End Sub

    <Fact>
    Public Sub AMissingLogIsReportedAndTheWindowStaysAsItWas()
        Dim log = WriteLog(MainLog)
        Start(log)
        ' The window is already filled before the file is deleted, so only the menu item's read
        ' finds it missing.
        File.Delete(log)

        Form.QSOYearToolStripMenuItem.PerformClick()

        Assert.Equal({"Logbook ADIF Not found. Open correct Logbook ADIF."}, Messages)
        Assert.False(Forms.Form4.Visible)
        ' The Total cell still shows 13 from the first read.
        Assert.Equal("13", CStr(Form.DataGridView1.Rows(12).Cells(7).Value))
    End Sub

End Class
