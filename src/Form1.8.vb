' Turns an ADIF logbook into per-year summaries and charts. QSOYearChart and CummulativeDXCC each
' read the file named by FileADIF one record at a time and group records by the four-digit year of
' QSO_DATE. They write one grid row per year: mode counts go into DataGridView4, and a running
' count of distinct DXCC codes goes into Form5.DataGridView1. The Get...Data functions copy grid
' rows into single-table DataSets. The Build...Chart routines bind such a DataSet to a chart, one
' column series per value column, then apply the gray or white scheme chosen in
' GrayBackcolorToolStripMenuItem. The parsers keep their working values in form-level fields such
' as strTemp2, tempYear2, fromYear and toYear.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies DataGridView4 cell by cell into a new one-table DataSet. The column order Year, CW,
    ''' FT4, FT8, PSK, RTTY, SSB, Others matches the cells QSOYearChart writes, so the two must
    ''' change together. Every column is typed String, so counts are held as text.
    ''' </summary>
    Private Function GetYearModeData() As DataSet
        Dim ds As New DataSet
        Dim tblADIF As New DataTable

        tblADIF.Columns.Add("Year", Type.GetType("System.String"))
        tblADIF.Columns.Add("CW", Type.GetType("System.String"))
        tblADIF.Columns.Add("FT4", Type.GetType("System.String"))
        tblADIF.Columns.Add("FT8", Type.GetType("System.String"))
        tblADIF.Columns.Add("PSK", Type.GetType("System.String"))
        tblADIF.Columns.Add("RTTY", Type.GetType("System.String"))
        tblADIF.Columns.Add("SSB", Type.GetType("System.String"))
        tblADIF.Columns.Add("Others", Type.GetType("System.String"))

        ds.Tables.Add(tblADIF)

        Dim row As DataRow
        For _rowIndex = 0 To DataGridView4.Rows.Count - 1
            row = ds.Tables(0).NewRow
            row(0) = DataGridView4.Rows(_rowIndex).Cells(0).Value
            row(1) = DataGridView4.Rows(_rowIndex).Cells(1).Value
            row(2) = DataGridView4.Rows(_rowIndex).Cells(2).Value
            row(3) = DataGridView4.Rows(_rowIndex).Cells(3).Value
            row(4) = DataGridView4.Rows(_rowIndex).Cells(4).Value
            row(5) = DataGridView4.Rows(_rowIndex).Cells(5).Value
            row(6) = DataGridView4.Rows(_rowIndex).Cells(6).Value
            row(7) = DataGridView4.Rows(_rowIndex).Cells(7).Value
            ds.Tables(0).Rows.Add(row)
        Next

        Return ds
    End Function

    ''' <summary>
    ''' Rebuilds Form5.Chart1 from GetDxccData. Series.Clear runs first, so calling this again
    ''' replaces the old series instead of adding duplicates.
    ''' </summary>
    Private Sub BuildDxccChart()

        Form5.Chart1.Series.Clear()
        Dim ds As DataSet = GetDxccData()

        Form5.Chart1.DataSource = ds

        Dim yValueSeriesName As String
        Dim intCol As Integer
        ' Column 0 is the year and serves as the shared X value. Every later column becomes a
        ' column series named after its header, so here a single DXCC series is created.
        For intCol = 1 To ds.Tables(0).Columns.Count - 1
            yValueSeriesName = ds.Tables(0).Columns(intCol).ColumnName

            Form5.Chart1.Series.Add(yValueSeriesName)
            Form5.Chart1.Series(yValueSeriesName).ChartType = DataVisualization.Charting.SeriesChartType.Column

            ' An empty label template keeps values from being printed on top of the bars.
            Form5.Chart1.Series(yValueSeriesName).Label = "" '16.07.2022

            Form5.Chart1.Series(yValueSeriesName).Font = New Font("Arial", 8.0F, System.Drawing.FontStyle.Bold)

            Form5.Chart1.Series(yValueSeriesName).XValueMember = ds.Tables(0).Columns(0).ColumnName

            ' These grid settings belong to the chart area, not the series, so setting them on
            ' each pass has the same effect as setting them once.
            Form5.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Form5.Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False

            Form5.Chart1.Series(yValueSeriesName).YValueMembers = yValueSeriesName

        Next

        'Bind
        Form5.Chart1.DataBind()
        'Auto Fit BEGIN
        With Form5.Chart1.ChartAreas(0).AxisX
            ' Binding has already happened before the axes are styled. X labels are spaced 5 units
            ' apart, and auto-fit may shrink their font to 5 or grow it to 9 points.
            .Interval = 5
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or _
           DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
            .LabelAutoFitMaxFontSize = 9
            .LabelAutoFitMinFontSize = 5
            .TitleFont = New Font("Arial", 10, System.Drawing.FontStyle.Bold)
            .TitleForeColor = Color.Black
        End With

        With Form5.Chart1.ChartAreas(0).AxisY
            ' Counts are labelled in steps of 50 on both the primary and secondary Y axes.
            .Interval = 50
            .LabelAutoFitMaxFontSize = 8
            .LabelAutoFitMinFontSize = 5
        End With

        With Form5.Chart1.ChartAreas(0).AxisY2
            .Interval = 50
            .LabelAutoFitMaxFontSize = 8
            .LabelAutoFitMinFontSize = 5
        End With
        'Auto Fit END

        If GrayBackcolorToolStripMenuItem.Checked Then
            ' In the gray scheme the form, chart, plot area and legend turn DimGray, with white
            ' legend and axis-label text. The Else branch restores white with black text. The
            ' X-axis title stays black in both cases.
            With Form5
                .BackColor = Color.DimGray
                .Chart1.BackColor = Color.DimGray
                .Chart1.ChartAreas(0).BackColor = Color.DimGray
                .Chart1.Legends(0).BackColor = Color.DimGray
                .Chart1.Legends(0).ForeColor = Color.White
                .Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            End With
        Else
            With Form5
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

    ''' <summary>
    ''' Copies the first two cells of each Form5.DataGridView1 row (the year and the cumulative DXCC
    ''' count) into a two-column string table for BuildDxccChart.
    ''' </summary>
    Private Function GetDxccData() As DataSet
        Dim ds As New DataSet
        Dim tblADIF As New DataTable

        tblADIF.Columns.Add("Year", Type.GetType("System.String"))
        tblADIF.Columns.Add("DXCC", Type.GetType("System.String"))

        ds.Tables.Add(tblADIF)

        Dim row As DataRow
        For _rowIndex = 0 To Form5.DataGridView1.Rows.Count - 1
            row = ds.Tables(0).NewRow
            row(0) = Form5.DataGridView1.Rows(_rowIndex).Cells(0).Value
            row(1) = Form5.DataGridView1.Rows(_rowIndex).Cells(1).Value
            ds.Tables(0).Rows.Add(row)
        Next

        Return ds
    End Function

    ''' <summary>
    ''' Same binding steps as BuildDxccChart, but for Form7.Chart1 and GetCumulativeQsoData. The Y
    ''' axes keep whatever interval and font limits they already have.
    ''' </summary>
    Private Sub BuildCumulativeChart()

        Form7.Chart1.Series.Clear()
        Dim ds As DataSet = GetCumulativeQsoData()

        Form7.Chart1.DataSource = ds

        Dim yValueSeriesName As String
        Dim intCol As Integer
        For intCol = 1 To ds.Tables(0).Columns.Count - 1
            yValueSeriesName = ds.Tables(0).Columns(intCol).ColumnName

            Form7.Chart1.Series.Add(yValueSeriesName)
            Form7.Chart1.Series(yValueSeriesName).ChartType = DataVisualization.Charting.SeriesChartType.Column

            Form7.Chart1.Series(yValueSeriesName).Label = "" '16.07.2022

            Form7.Chart1.Series(yValueSeriesName).Font = New Font("Arial", 8.0F, System.Drawing.FontStyle.Bold)

            Form7.Chart1.Series(yValueSeriesName).XValueMember = ds.Tables(0).Columns(0).ColumnName

            Form7.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Form7.Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False

            Form7.Chart1.Series(yValueSeriesName).YValueMembers = yValueSeriesName

        Next

        'Bind
        Form7.Chart1.DataBind()
        'Auto Fit BEGIN
        With Form7.Chart1.ChartAreas(0).AxisX
            .Interval = 5
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or _
           DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
            .LabelAutoFitMaxFontSize = 9
            .LabelAutoFitMinFontSize = 5
            .TitleFont = New Font("Arial", 10, System.Drawing.FontStyle.Bold)
            .TitleForeColor = Color.Black
        End With
        'Auto Fit END

        If GrayBackcolorToolStripMenuItem.Checked Then
            With Form7
                .BackColor = Color.DimGray
                .Chart1.BackColor = Color.DimGray
                .Chart1.ChartAreas(0).BackColor = Color.DimGray
                .Chart1.Legends(0).BackColor = Color.DimGray
                .Chart1.Legends(0).ForeColor = Color.White
                .Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            End With
        Else
            With Form7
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

    ''' <summary>
    ''' Reads the year and cumulative QSO count from the first two cells of each Form7.DataGridView1
    ''' row.
    ''' </summary>
    Private Function GetCumulativeQsoData() As DataSet
        Dim ds As New DataSet
        Dim tblADIF As New DataTable

        tblADIF.Columns.Add("Year", Type.GetType("System.String"))
        tblADIF.Columns.Add("Cumulative QSOs", Type.GetType("System.String"))

        ds.Tables.Add(tblADIF)

        Dim row As DataRow
        For _rowIndex = 0 To Form7.DataGridView1.Rows.Count - 1
            row = ds.Tables(0).NewRow
            row(0) = Form7.DataGridView1.Rows(_rowIndex).Cells(0).Value
            row(1) = Form7.DataGridView1.Rows(_rowIndex).Cells(1).Value
            ds.Tables(0).Rows.Add(row)
        Next

        Return ds
    End Function

    ''' <summary>
    ''' Has no body; individual menu items respond through their own Click handlers, such as the one
    ''' below.
    ''' </summary>
    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Stores the chosen path in FileADIF and the bare file name in FileTitle, shows both, then
    ''' closes this form, as the message tells the user. A cancelled dialog changes nothing.
    ''' </summary>
    Private Sub OpenADIFFileToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenADIFFileToolStripMenuItem.Click

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            FileADIF = OpenFileDialog1.FileName
            FileTitle = System.IO.Path.GetFileName(FileADIF)

            TextBox1.Text = FileADIF
            TextBox2.Text = FileTitle

            MsgBox("Re-open SummaryThisYear+")
            Me.Close()

        Else
        End If

    End Sub

    ''' <summary>
    ''' Counts QSOs per mode for each year and shows the result in Form4. A new row is emitted
    ''' whenever a record's year differs from the previous record's year. So a year that reappears
    ''' later in the file gets a second row.
    ''' </summary>
    Private Sub QSOYearChart()

        Dim n As Integer
        DataGridView4.Rows.Clear()
        Try
            ' Uses legacy file number 1, the same number CummulativeDXCC uses; FileClose(1) near
            ' the end releases it. If the file cannot be opened, the grid stays empty and the
            ' routine returns.
            FileOpen(1, FileADIF, OpenMode.Input)
        Catch ex As Exception
            MsgBox("Logbook ADIF Not found. Open correct Logbook ADIF.")
            Exit Sub
        End Try

        tempYear2 = ""
        pCW = 0
        pFT4 = 0
        pFT8 = 0
        pPSK = 0
        pRTTY = 0
        pSSB = 0
        pOthers = 0

        ' An ADIF record can span several lines. Lines without <EOR> are appended to strTemp2, and
        ' the record is handled, as strLine, only when the line holding <EOR> arrives. Empty lines
        ' are skipped.
        Do Until EOF(1)
            strTemp = LineInput(1) 'zinfo kutije u slucaju ZZ record
            If strTemp = "" Then GoTo preskoci
            If InStr(strTemp, "<EOR>") = 0 Then
                strTemp2 = strTemp2 & strTemp
                GoTo preskoci
            Else
                strLine = strTemp2 & strTemp
                strTemp2 = ""
            End If

            ' ADIF fields have the form <NAME:len>value. Only a one-digit length is read, at
            ' posMode+6, and the value starts two characters later, past the '>'. For example,
            ' <MODE:3>SSB gives length 3 and the value SSB. The leading '<' stops this search from
            ' matching inside <SUBMODE:.
            posMode = InStr(strLine, "<MODE:")
            lenMode = Val(Mid(strLine, posMode + 6, 1))
            strMode = Mid(strLine, posMode + 8, lenMode)

            'SUBMODE 20200304
            posSubMode = InStr(strLine, "<SUBMODE:")
            If posSubMode = 0 Then
                strSubMode = ""
            Else
                ''SUBMODE 20200309
                lenSubMode = Val(Mid(strLine, posSubMode + 9, 1))
                ' <SUBMODE: is 9 characters, so the length digit sits at +9 and the value at +11.
                ' For example, <SUBMODE:3>FT4 yields FT4.
                strSubMode = Mid(strLine, posSubMode + 11, lenSubMode)
            End If

            totalYear = totalYear + 1

            posDate = InStr(strLine, "<QSO_DATE:8:D>")
            ' The tag is 14 characters and the date is YYYYMMDD, so <QSO_DATE:8:D>20210315 gives a
            ' strYear of 2021.
            strDate = Mid(strLine, posDate + 14, 8)
            strYear = Mid(strDate, 1, 4)

            ' The first record seeds the current year and fromYear; fromYear later appears in
            ' Form4's title.
            If tempYear2 = "" Then
                tempYear2 = strYear
                fromYear = tempYear2
            End If

            ' On a year change, newYear writes out the finished year and then jumps back to
            ' countMode, so this record is counted in the new year.
            If strYear <> tempYear2 Then GoTo newYear

countMode:
            ' Mode names are compared exactly. Each record raises exactly one counter, so a year's
            ' seven counts add up to its number of records.
            Select Case strMode
                Case "CW"
                    pCW = pCW + 1
                Case "MFSK"
                    ' An MFSK record is counted as FT4 only when its submode is FT4. MFSK records
                    ' with any other submode go into Others.
                    If strSubMode = "FT4" Then
                        pFT4 = pFT4 + 1
                    Else
                        pOthers = pOthers + 1
                    End If
                Case "FT8"
                    pFT8 = pFT8 + 1
                Case "PSK"
                    pPSK = pPSK + 1
                Case "RTTY"
                    pRTTY = pRTTY + 1
                Case "SSB"
                    pSSB = pSSB + 1
                Case Else
                    pOthers = pOthers + 1
            End Select

            GoTo preskoci

newYear:
            ' Row n receives the finished year. The counters are then zeroed, unlike
            ' CummulativeDXCC, whose total carries across years.
            DataGridView4.Rows.Add()
            DataGridView4.Rows(n).Cells(0).Value = tempYear2
            DataGridView4.Rows(n).Cells(1).Value = pCW
            DataGridView4.Rows(n).Cells(2).Value = pFT4
            DataGridView4.Rows(n).Cells(3).Value = pFT8
            DataGridView4.Rows(n).Cells(4).Value = pPSK
            DataGridView4.Rows(n).Cells(5).Value = pRTTY
            DataGridView4.Rows(n).Cells(6).Value = pSSB
            DataGridView4.Rows(n).Cells(7).Value = pOthers

            pCW = 0
            pFT4 = 0
            pFT8 = 0
            pPSK = 0
            pRTTY = 0
            pSSB = 0
            pOthers = 0

            tempYear2 = strYear
            n = n + 1
            GoTo countMode

preskoci:
        Loop
        toYear = tempYear2

        ' The last year never triggers newYear, so its row is written here. If the file holds no
        ' complete record, this still adds one row with an empty year and zero counts.
        DataGridView4.Rows.Add()
        DataGridView4.Rows(n).Cells(0).Value = tempYear2
        DataGridView4.Rows(n).Cells(1).Value = pCW
        DataGridView4.Rows(n).Cells(2).Value = pFT4
        DataGridView4.Rows(n).Cells(3).Value = pFT8
        DataGridView4.Rows(n).Cells(4).Value = pPSK
        DataGridView4.Rows(n).Cells(5).Value = pRTTY
        DataGridView4.Rows(n).Cells(6).Value = pSSB
        DataGridView4.Rows(n).Cells(7).Value = pOthers

        FileClose(1)

        Call UpdateForm4Chart()

        Form4.Show()
        Form4.Text = "QSO by Year    from " & fromYear & " to " & toYear

    End Sub

    ''' <summary>
    ''' Builds a running total of distinct DXCC codes per year in Form5.DataGridView1, then charts
    ''' it. cumulativeDXCC is never reset between years, so each row counts all codes seen up to the
    ''' end of that year. For example, 2019 with 001 and 014 gives 2, and 2020 with 014 and 291 then
    ''' gives 3.
    ''' </summary>
    Private Sub CummulativeDXCC()

        Form5.DataGridView1.Rows.Clear()
        Dim n As Integer
        Try
            FileOpen(1, FileADIF, OpenMode.Input)
        Catch ex As Exception
            MsgBox("Logbook ADIF Not found. Open correct Logbook ADIF.")
            Exit Sub
        End Try

        tempYear2 = ""
        cumulativeDXCC = 0
        tempDXCC = 0
        strCumulativeDXCC = ""
        strTempDXCC = ""

        Do Until EOF(1)
            strTemp = LineInput(1) 'zinfo kutije u slucaju ZZ record
            If strTemp = "" Then GoTo preskoci
            If InStr(strTemp, "<EOR>") = 0 Then
                strTemp2 = strTemp2 & strTemp
                GoTo preskoci
            Else
                strLine = strTemp2 & strTemp
                strTemp2 = ""
            End If

            'DXCC
            posDXCC = InStr(strLine, "<DXCC:")

            ' Uses the same one-digit length parse as the mode field, so <DXCC:2>14 gives 14.
            lenDXCC = Val(Mid(strLine, posDXCC + 6, 1))
            strDXCC = Mid(strLine, posDXCC + 8, lenDXCC)
            ' Codes are padded to three digits (14 becomes 014, 1 becomes 001), so every entry in
            ' strCumulativeDXCC has the same width. A three-digit search then cannot match part of
            ' a different code. A bare 0 is left as it is.
            If lenDXCC = 1 And strDXCC <> "0" Then
                strDXCC = "00" & strDXCC
            ElseIf lenDXCC = 2 Then
                strDXCC = "0" & strDXCC
            End If

            totalYear = totalYear + 1

            posDate = InStr(strLine, "<QSO_DATE:8:D>")
            strDate = Mid(strLine, posDate + 14, 8)
            strYear = Mid(strDate, 1, 4)

            If tempYear2 = "" Then
                tempYear2 = strYear
                fromYear = tempYear2
            End If

            If strYear <> tempYear2 Then GoTo newYear

countDXCC:
            ' strCumulativeDXCC is a CRLF-separated list of codes already seen. A code is counted
            ' only when the substring search finds no earlier occurrence of it.
            If InStr(strCumulativeDXCC, strDXCC) = 0 Then
                cumulativeDXCC = cumulativeDXCC + 1
                strCumulativeDXCC = strCumulativeDXCC & strDXCC & vbCrLf
            End If

            GoTo preskoci

newYear:
            ' The finished year's row is written before the current record is tested. A code first
            ' seen in the new year is therefore counted there, not in the old year.
            Form5.DataGridView1.Rows.Add()
            Form5.DataGridView1.Rows(n).Cells(0).Value = tempYear2
            Form5.DataGridView1.Rows(n).Cells(1).Value = cumulativeDXCC

            tempYear2 = strYear
            n = n + 1
            GoTo countDXCC

preskoci:
        Loop
        toYear = tempYear2

        ' Writes the final year's total, which newYear never reaches.
        Form5.DataGridView1.Rows.Add()
        Form5.DataGridView1.Rows(n).Cells(0).Value = tempYear2
        Form5.DataGridView1.Rows(n).Cells(1).Value = cumulativeDXCC
        Form5.DataGridView1.ClearSelection()

        FileClose(1)

        ' Rebinds Form5.Chart1 from the rows just written, then shows the form.
        Call BuildDxccChart()

        Form5.Show()

    End Sub

End Class
