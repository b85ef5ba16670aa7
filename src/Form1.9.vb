' Builds the log statistics windows from the ADIF logbook at FileADIF and routes the menu, button
' and timer events that open them. CummulativeQSO and QSL each read the file through file number 1
' and rebuild a record from its lines: lines without a "<CALL:" tag are appended to the shared
' strTemp2, and the line holding one completes the record in strLine. QSL fills Form8's grid, and
' UpdateForm8Chart then reads the chart data back out of that grid through GetQslData, so the grid
' must be filled first. Gray or white colours follow whether GrayBackcolorToolStripMenuItem is
' checked.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub CummulativeQSO()

        ' Rows are rebuilt from scratch on every call, and the local i starts at 0 to index them.
        Form7.DataGridView1.Rows.Clear()

        Dim i As Integer

        Try

            ' File number 1 is shared with the other readers, so it must be closed again before
            ' any of them runs.
            FileOpen(1, FileADIF, OpenMode.Input)
        Catch ex As Exception

            MsgBox("Logbook ADIF Not found. Open correct Logbook ADIF.")

            Exit Sub
        End Try

        tempYear2 = ""
        QSOs = 0
        totalYear = 0
        'QSO数をカウントする
        Do Until EOF(1)
            'ADIFファイル読み込み
            strTemp = LineInput(1)
            If strTemp = "" Then
                '何もしない
            ElseIf InStr(strTemp, "<CALL:") = 0 Then
                ' Any lines before a record's "<CALL:" line, including header lines ahead of the
                ' first record, become part of that record's text.
                strTemp2 = strTemp2 & strTemp
            Else
                strLine = strTemp2 & strTemp
                strTemp2 = ""

                'QSOのみカウント
                'QSODATE<QSO_DATE:8:D>の位置を検索
                posDate = InStr(strLine, "<QSO_DATE:8:D>")
                ' The date starts 14 characters after the tag, which is the tag's length. If the
                ' tag is absent, posDate is 0 and eight characters are read from position 14
                ' instead.
                strDate = Mid(strLine, posDate + 14, 8)

                strYear = Mid(strDate, 1, 4)

                If tempYear2 = "" Then
                    tempYear2 = strYear
                    ' fromYear and toYear hold the first and last year seen, and both are set
                    ' before BuildCumulativeChart runs.
                    fromYear = tempYear2
                End If
                ' A row is written only when the year changes, and totalYear is never reset, so
                ' each row is a running total. For example, with 2 QSOs in 2020 then 3 in 2021,
                ' the first 2021 record writes row 2020 = 2 and the closing row writes 2021 = 5.
                ' Records out of year order produce repeated year rows.
                If strYear <> tempYear2 Then
                    Form7.DataGridView1.Rows.Add()
                    Form7.DataGridView1.Rows(i).Cells(0).Value = tempYear2
                    Form7.DataGridView1.Rows(i).Cells(1).Value = totalYear

                    tempYear2 = strYear
                    i = i + 1
                Else
                End If

                ' The count is taken after the check, so the record that starts a new year is
                ' counted only in the new year's total.
                totalYear = totalYear + 1
            End If
        Loop
        toYear = tempYear2
        ' The last year is never followed by a year change, so its row is added here. An empty log
        ' yields one row with a blank year and 0.
        Form7.DataGridView1.Rows.Add()
        Form7.DataGridView1.Rows(i).Cells(0).Value = tempYear2
        Form7.DataGridView1.Rows(i).Cells(1).Value = totalYear

        Form7.DataGridView1.ClearSelection()

        FileClose(1)

        BuildCumulativeChart()

        Form7.Show()

    End Sub

    Private Sub QSL()

        ' Counters are reset so that repeated menu clicks do not add onto the previous totals.
        QSLr = 0
        QSLs = 0
        LoTWr = 0
        LoTWs = 0
        eQSLr = 0
        eQSLs = 0

        Try

            FileOpen(1, FileADIF, OpenMode.Input)
        Catch ex As Exception

            MsgBox("Logbook ADIF Not found. Open correct Logbook ADIF.")

            Exit Sub
        End Try

        Do Until EOF(1)
            'ADIFファイル読み込み
            strTemp = LineInput(1)

            If strTemp = "" Then
                '何もしない
            ElseIf InStr(strTemp, "<CALL:") = 0 Then
                strTemp2 = strTemp2 & strTemp
            Else
                strLine = strTemp2 & strTemp
                strTemp2 = ""

                ' A flag counts only when the tag is exactly one character long and that character
                ' is "Y". Other values, or the same tag written with another length, are not
                ' counted.
                If InStr(strLine, "<QSL_RCVD:1>Y") <> 0 Then
                    QSLr = QSLr + 1
                End If

                If InStr(strLine, "<QSL_SENT:1>Y") <> 0 Then
                    QSLs = QSLs + 1
                End If
                If InStr(strLine, "<LOTW_QSL_RCVD:1>Y") <> 0 Then
                    LoTWr = LoTWr + 1
                End If

                If InStr(strLine, "<LOTW_QSL_SENT:1>Y") <> 0 Then
                    LoTWs = LoTWs + 1
                End If

                If InStr(strLine, "<EQSL_QSL_RCVD:1>Y") <> 0 Then
                    eQSLr = eQSLr + 1
                End If

                If InStr(strLine, "<EQSL_QSL_SENT:1>Y") <> 0 Then
                    eQSLs = eQSLs + 1
                End If
            End If
        Loop

        FileClose(1)


        With Form8.DataGridView1

            ' The row order is fixed: 0 Rcvd, 1 Sent, 2 %. GetQslData reads the counts back from
            ' these positions.
            .Rows.Clear()
            .Rows.Add(3)

            .AllowUserToAddRows = False

            .Height = 70

            .Width = 232


            .Rows(0).Cells(0).Value = "Rcvd"
            .Rows(0).Cells(1).Value = QSLr
            .Rows(0).Cells(2).Value = LoTWr
            .Rows(0).Cells(3).Value = eQSLr


            .Rows(1).Cells(0).Value = "Sent"
            .Rows(1).Cells(1).Value = QSLs
            .Rows(1).Cells(2).Value = LoTWs
            .Rows(1).Cells(3).Value = eQSLs

            .Rows(2).Cells(0).Value = "%"


            ' The percentage is received divided by sent times 100. For example, 30 received
            ' against 40 sent gives 75, and Str adds a leading space for positive values. A sent
            ' count of zero shows "-" instead of dividing.
            If QSLs <> 0 Then
                .Rows(2).Cells(1).Value = Str(QSLr / QSLs * 100)

            Else
                .Rows(2).Cells(1).Value = "-"
            End If


            If LoTWs <> 0 Then
                .Rows(2).Cells(2).Value = Str(LoTWr / LoTWs * 100)

            Else
                .Rows(2).Cells(2).Value = "-"
            End If


            If eQSLs <> 0 Then
                .Rows(2).Cells(3).Value = Str(eQSLr / eQSLs * 100)

            Else
                .Rows(2).Cells(3).Value = "-"
            End If

            .ClearSelection()

        End With

        ' The chart must be built after the grid cells above are set, because GetQslData reads its
        ' values from them.
        UpdateForm8Chart()

        Form8.Show()

    End Sub
    Private Sub UpdateForm8Chart()

        Form8.Chart1.Series.Clear()

        Dim ds As DataSet = GetQslData()
        Form8.Chart1.DataSource = ds

        ' Column 0 is the category label used as the X value. Every later column, Sent then Rcvd,
        ' becomes its own bar series bound by column name.
        For i As Integer = 1 To ds.Tables(0).Columns.Count - 1

            Dim s As String = ds.Tables(0).Columns(i).ColumnName


            Form8.Chart1.Series.Add(s)
            Form8.Chart1.Series(s).ChartType = DataVisualization.Charting.SeriesChartType.Bar
            Form8.Chart1.Series(s).XValueMember = ds.Tables(0).Columns(0).ColumnName

            Form8.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Form8.Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False


            Form8.Chart1.Series(s).YValueMembers = s
        Next

        ' With an interval of 10000, small logs show only the axis line at zero.
        Form8.Chart1.ChartAreas(0).AxisY.Interval = 10000

        Form8.Chart1.DataBind()


        If GrayBackcolorToolStripMenuItem.Checked Then
            With Form8
                .BackColor = Color.DimGray
                .Chart1.BackColor = Color.DimGray

                .Chart1.ChartAreas(0).BackColor = Color.DimGray

                .Chart1.Legends(0).BackColor = Color.DimGray
                .Chart1.Legends(0).ForeColor = Color.White

                .Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            End With
        Else
            With Form8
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

    Private Function GetQslData() As DataSet

        Dim ds As New DataSet
        Dim dt As New DataTable

        ' Column names double as series names in UpdateForm8Chart, so renaming one renames the
        ' series and its legend entry.
        dt.Columns.Add("月", System.Type.GetType("System.String"))
        dt.Columns.Add("Sent", System.Type.GetType("System.Int32"))
        dt.Columns.Add("Rcvd", System.Type.GetType("System.Int32"))

        ds.Tables.Add(dt)

        Dim dr As DataRow
        dr = ds.Tables(0).NewRow
        dr(0) = "QSL"
        ' Sent comes from grid row 1 and Rcvd from grid row 0. Grid columns 1, 2 and 3 map to the
        ' QSL, LoTW and eQSL rows in that order.
        dr(1) = Form8.DataGridView1.Rows(1).Cells(1).Value
        dr(2) = Form8.DataGridView1.Rows(0).Cells(1).Value
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow
        dr(0) = "LoTW"
        dr(1) = Form8.DataGridView1.Rows(1).Cells(2).Value
        dr(2) = Form8.DataGridView1.Rows(0).Cells(2).Value
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow
        dr(0) = "eQSL"
        dr(1) = Form8.DataGridView1.Rows(1).Cells(3).Value
        dr(2) = Form8.DataGridView1.Rows(0).Cells(3).Value
        ds.Tables(0).Rows.Add(dr)

        GetQslData = ds
    End Function

    Private Sub QSOYearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSOYearToolStripMenuItem.Click

        QSOYearChart()

    End Sub

    Private Sub CumulativeQSOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CumulativeQSOToolStripMenuItem.Click

        CummulativeQSO()

    End Sub

    Private Sub CumulativeDXCCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CumulativeDXCCToolStripMenuItem.Click

        CummulativeDXCC()
    End Sub

    Private Sub QSLRcvdSendRaioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSLRcvdSendRaioToolStripMenuItem.Click

        QSL()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled before reading, so ReadADIF runs once each time the timer is
        ' enabled.
        Timer1.Enabled = False
        ReadADIF()
    End Sub

    Private Sub DataGridView5_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The two labels show the values held in tempPSK and tempMode at the moment of the click.
        ' They do not update while Form9 stays open.
        Form9.Label3.Text = tempPSK
        Form9.Label4.Text = tempMode

        With Form9
            If GrayBackcolorToolStripMenuItem.Checked Then
                .BackColor = Color.DimGray
                .Label1.BackColor = Color.DimGray
                .Label2.BackColor = Color.DimGray
                .Label3.BackColor = Color.DimGray
                .Label4.BackColor = Color.DimGray

                .Label1.ForeColor = Color.LightSkyBlue
                .Label2.ForeColor = Color.LightSkyBlue
                .Label3.ForeColor = Color.White
                .Label4.ForeColor = Color.White
            Else
                .BackColor = Color.White
                .Label1.BackColor = Color.White
                .Label2.BackColor = Color.White
                .Label3.BackColor = Color.White
                .Label4.BackColor = Color.White
                .Label1.ForeColor = Color.Blue
                .Label2.ForeColor = Color.Blue
                .Label3.ForeColor = Color.Black
                .Label4.ForeColor = Color.Black
            End If
        End With
        Form9.Show()
    End Sub
    Private Sub GrayBackcolorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GrayBackcolorToolStripMenuItem.Click
        ChangeBackcolor()
    End Sub

End Class
