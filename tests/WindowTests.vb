Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>The jobs that open a file dialog or another window.</summary>
Public Class WindowTests
    Inherits Form1Driver

    <Fact>
    Public Sub OpenAdifFileSavesTheChoiceAndTheNextStartReadsIt()
        Start(WriteLog(MainLog))
        Dim other = WriteLog(Qso(0, 1, 1, "20m", "CW"), Qso(0, 1, 2, "20m", "SSB"))

        ' This is the file the menu's dialog will return once the driver's timer presses Open.
        Form.OpenFileDialog1.FileName = other
        Form.OpenADIFFileToolStripMenuItem.PerformClick()

        ' The one message asks for a restart, and Form1 closes itself after saving the new path
        ' and title.
        Assert.Equal({"Re-open SummaryThisYear+"}, Messages)
        Assert.True(Form.IsDisposed)
        Assert.Equal(other, Settings.FileADIF)
        Assert.Equal(Path.GetFileName(other), Settings.FileTitle)
        ' Restart starts from the saved path, which is now the two-record log.
        Restart()
        Assert.Equal("SummaryThisYear ver2.03   Total  2 records read", Form.Text)
    End Sub

    <Fact>
    Public Sub QsoPerYearStacksEachModeOverTheYears()
        Start(WriteLog(MainLog))

        Form.QSOYearToolStripMenuItem.PerformClick()

        Dim chart = Forms.Form4.Chart1
        Assert.True(Forms.Form4.Visible)
        Assert.Equal($"QSO by Year    from {ThisYear - 2} to {ThisYear}", Forms.Form4.Text)
        Assert.Equal({"CW", "FT4", "FT8", "PSK", "RTTY", "SSB", "Others"}, chart.Series.Select(Function(s) s.Name))
        Assert.All(chart.Series, Sub(s) Assert.Equal(SeriesChartType.StackedColumn, s.ChartType))
        Assert.Equal(Years, Labels(chart))
        ' CW per year: the 40m record two years back, the 160m record last year, and the three
        ' March records this year.
        Assert.Equal({1.0, 1.0, 3.0}, Values(chart, "CW"))
        ' SSB per year: none two years back, the 80m record last year, and the July record this
        ' year.
        Assert.Equal({0.0, 1.0, 1.0}, Values(chart, "SSB"))
        ' Others occur only this year: JT65, FM and JS8.
        Assert.Equal({0.0, 0.0, 3.0}, Values(chart, "Others"))
    End Sub

    <Fact>
    Public Sub CumulativeQsoRunsOnOverTheYears()
        Start(WriteLog(MainLog))

        Form.CumulativeQSOToolStripMenuItem.PerformClick()

        Assert.True(Forms.Form7.Visible)
        ' Each row is a year followed by its running total: 1, then 1+3 = 4, then 4+13 = 17.
        Assert.Equal({Years(0), "1", Years(1), "4", Years(2), "17"}, Forms.Form7.DataGridView1.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) Cells(r)))
        Assert.Equal({1.0, 4.0, 17.0}, Values(Forms.Form7.Chart1, "Cumulative QSOs"))
    End Sub

    <Fact>
    Public Sub CumulativeDxccCountsEachEntityOnce()
        Start(WriteLog(MainLog))

        Form.CumulativeDXCCToolStripMenuItem.PerformClick()

        Assert.True(Forms.Form5.Visible)
        ' Each entity is counted once. 110 gives 1; 339, 291 and 230 make 4; this year adds 150,
        ' 108, 13, 462 and 1 to reach 9, since 230, 291 and 339 were already counted.
        Assert.Equal({Years(0), "1", Years(1), "4", Years(2), "9"}, Forms.Form5.DataGridView1.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) Cells(r)))
        Assert.Equal({1.0, 4.0, 9.0}, Values(Forms.Form5.Chart1, "DXCC"))
    End Sub

    <Fact>
    Public Sub QslRatioShowsADashWhereNothingWasSent()
        Start(WriteLog(MainLog))

        Form.QSLRcvdSendRaioToolStripMenuItem.PerformClick()

        Dim grid = Forms.Form8.DataGridView1
        Assert.True(Forms.Form8.Visible)
        ' The first column counts QSL_RCVD and QSL_SENT flags (2 of 4), the second counts the LOTW
        ' flags (1 of 2), and the third has none.
        Assert.Equal({"Rcvd", "2", "1", "0"}, Cells(grid.Rows(0)))
        Assert.Equal({"Sent", "4", "2", "0"}, Cells(grid.Rows(1)))
        ' 2 of 4 and 1 of 2 are both 50 percent. The column with nothing sent shows "-" instead of
        ' a ratio.
        Assert.Equal({"%", " 50", " 50", "-"}, Cells(grid.Rows(2)))
        Assert.Equal({4.0, 2.0, 0.0}, Values(Forms.Form8.Chart1, "Sent"))
    End Sub

    <Fact>
    Public Sub NotWorkedListsLeaveOutThisYearsZonesStatesAndContinents()
        Start(WriteLog(MainLog))
        ' Gray is set first, to check that Form6 takes the theme when it opens.
        Form.GrayBackcolorToolStripMenuItem.PerformClick()

        Form.SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem.PerformClick()

        Dim form6 = Forms.Form6
        Assert.True(form6.Visible)
        Assert.Equal(Color.DimGray, form6.BackColor)
        Dim zones = form6.ListBox1.Items.Cast(Of String)()
        ' 32 zones remain after this year's eight (04, 05, 11, 14, 25, 30, 38, 39) are removed.
        ' Zone 31, worked only two years back, stays.
        Assert.Equal(32, zones.Count)
        Assert.DoesNotContain("05", zones)
        Assert.Contains("31", zones)
        Dim states = form6.ListBox2.Items.Cast(Of String)()
        ' 47 states remain after this year's CA, NY and MD (from DC) are removed. TX, worked only
        ' last year, stays.
        Assert.Equal(47, states.Count)
        Assert.DoesNotContain("MD", states)
        Assert.Contains("TX", states)
        ' This year reaches all seven continents, so none is left to list.
        Assert.Empty(form6.ListBox3.Items)
        Assert.Equal({"FN31 W1AW", "EM10 K4XYZ"}, form6.ListBox4.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Button1RebuildsTheContinentChartAndOpensForm2()
        Start(WriteLog(MainLog))

        Form.Button1.PerformClick()

        Assert.True(Forms.Form2.Visible)
        Assert.Equal("QSOs by year", Forms.Form2.Text)
        ' Chart3's categories are the seven continents, in DataGridView3's column order.
        Assert.Equal({"AF", "AS", "EU", "NA", "OC", "SA", "AN"}, Labels(Form.Chart3))
    End Sub

    <Fact>
    Public Sub Button3ListsThePskSubmodesAndTheOtherModes()
        Start(WriteLog(MainLog))

        Form.Button3.PerformClick()

        Assert.True(Forms.Form9.Visible)
        ' PSK63 comes only from the last December record, and each name is followed by a space.
        Assert.Equal("PSK31 PSK63 ", Forms.Form9.Label3.Text)
        Assert.Equal("JT65 FM ", Forms.Form9.Label4.Text)
    End Sub

End Class
