' Turns an ADIF logbook into the statistics shown on this form and on Form6. ReadADIF reads the
' file line by line and cuts out each record at its <EOR> marker. It pulls call, date, DXCC, mode,
' submode, band, zone, state, continent and grid out of fixed tag offsets, then adds to
' class-level counters and to vbCrLf-separated key lists. CountAllTime is its helper for the
' all-time per-mode and mixed DXCC tallies. For each qualifying record of the chosen year, Form6's
' zone, state and continent lists lose the values just worked, and Check and CountBandMonth are
' called. After the last line ReadADIF closes the file, resets ComboBox1 to strThisYear and calls
' ShowTable.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the logbook named by FileADIF one physical line at a time, rebuilds each record up to
    ''' its &lt;EOR&gt; marker, and tallies it. Every complete record adds to numAll, the year list
    ''' and the all-time tallies. Only records of strThisYear go on to the band, mode and award
    ''' tallies. Only those also in strThisMonth feed the per-day tables. Only numAll, tempMode and
    ''' tempPSK are reset here. Every other counter and temp list is added to from the value it
    ''' holds on entry, so those must already be zero or empty if the results are to cover a single
    ''' pass over the file.
    ''' </summary>
    Private Sub ReadADIF()

        ' tempMode and tempPSK start empty so that they list only the modes found in this pass.
        tempMode = ""
        ' Both lists are filled again further down, from this year's records only. tempMode is
        ' filled by the mode check after the CALL/QSO_DATE guard, and tempPSK by the PSK branch of
        ' the mode summary. They are cleared before the file is opened, so they are also left
        ' empty when the open fails and the method returns early.
        tempPSK = ""

        'read WSJT ADIF
        Try
            ' File number 1 is used by every EOF, LineInput and FileClose call below, so the read
            ' loop and the close must stay paired with this open and use the same number. The file
            ' is opened for Input, so it is only read here and never written.
            FileOpen(1, FileADIF, OpenMode.Input)
        Catch ex As Exception
            ' Any exception raised by FileOpen lands here, not only a missing file. A path that
            ' cannot be opened, or file number 1 still being open, shows the same message, and the
            ' user is told only to pick another logbook.
            MsgBox("Logbook ADIF Not found. Open correct Logbook ADIF.")
            ' Returning here skips the numAll reset, the read loop, the ComboBox1 update and
            ' ShowTable. Every counter and list keeps whatever it held before the call, except
            ' tempMode and tempPSK, which were already cleared above.
            Exit Sub
        End Try

        ' numAll is reset only after a successful open. It then counts every complete record of
        ' every year, including ones without a CALL or QSO_DATE tag, because it rises before both
        ' the year filter and the CALL/QSO_DATE guard.
        numAll = 0
        'get information
        While Not EOF(1)
            ' LineInput returns one physical line without its line break, and the loop ends when
            ' EOF reports the end of file number 1. A record may span several lines. Each line is
            ' therefore either held back in strTemp2 or, when it holds <EOR>, joined with what was
            ' held and processed as one record.
            strTemp = LineInput(1)
            'skip line is no data
            If strTemp = "" Then GoTo NextLine
            ''check <eor> exist
            If InStr(strTemp, "<EOR>") = 0 Then
                ' Lines are joined with nothing between them, so a tag split across two lines is
                ' rejoined exactly. Text before the first <EOR>, any file header included, is
                ' gathered the same way and becomes the start of the first record's text. strTemp2
                ' is not cleared on entry, so text held after the last <EOR> of one call is still
                ' there when the next call starts.
                strTemp2 = strTemp2 + strTemp
                ' Nothing is tallied until a line containing <EOR> arrives. If a file ends without
                ' a final <EOR>, its last partial record stays in strTemp2 and adds to no counter.
                GoTo NextLine
            End If
            ' strLine is the whole record: the lines gathered so far plus this one, including any
            ' text after <EOR> on the same line. Every tag below is found with InStr, which
            ' returns the first match. If one line holds two records, only the first record's
            ' values are used, and numAll still rises once.
            strLine = strTemp2 + strTemp
            ' Emptying the buffer here starts the next record fresh. Without this, every later
            ' record would also carry this record's text, and its tags would be found first.
            strTemp2 = ""

            ' These award keys and the submode are cleared for each record so that a record without
            ' a STATE, CQZ, GRIDSQUARE, CONT or SUBMODE tag does not reuse the previous record's value.
            strWAS = ""
            strWAZ = ""
            strGRID = ""
            strWAC = ""
            strWAC2 = ""
            strSubMode = ""
            numAll = numAll + 1

            'get call sign
            posCall = InStr(strLine, "<CALL:")
            ' "<CALL:" is six characters, so the length digits start at posCall+6. If the
            ' character after one digit is '>', the length has one digit and the call begins at
            ' posCall+8. Otherwise two digits are read and the call begins at posCall+9. For
            ' example <CALL:5> gives lenCall 5 and takes the five characters after '>', while
            ' <CALL:10> gives Val("10") = 10, read from one position later.
            If Mid(strLine, posCall + 7, 1) = ">" Then
                ' Val turns the digit text into a number. A non-digit gives 0, and Mid with a
                ' length of 0 returns an empty call.
                lenCall = Val(Mid(strLine, posCall + 6, 1))
                strCall = Mid(strLine, posCall + 8, lenCall)
            Else
                lenCall = Val(Mid(strLine, posCall + 6, 2))
                strCall = Mid(strLine, posCall + 9, lenCall)
            End If

            'get date
            posDate = InStr(strLine, "<QSO_DATE:8:D>")
            ' "<QSO_DATE:8:D>" is fourteen characters, so the eight date digits start at
            ' posDate+14 and are laid out YYYYMMDD. Characters 1 to 4 give strYear here, and 5 to
            ' 6 and 7 to 8 give the month and day further down. Only this exact tag form is
            ' searched for, so a QSO_DATE tag written without the :D type is not found and posDate
            ' is 0.
            strDate = Mid(strLine, posDate + 14, 8)
            strYear = Mid(strDate, 1, 4)

            'get year
            If InStr(tempYear, strYear) = 0 Then
                ' tempYear holds each year seen, followed by vbCrLf, and is not cleared in this
                ' method. A year listed by an earlier call is therefore not added to ComboBox1
                ' again. The test is a plain InStr on the joined text, so a year is added only
                ' when its four digits do not already appear anywhere in tempYear.
                tempYear = tempYear + strYear + vbCrLf
                ' Years go into ComboBox1 in the order their first record appears in the file;
                ' they are not sorted here. Every complete record reaches this point, whatever its
                ' year or tags, so the box offers each year that occurs in the logbook.
                ComboBox1.Items.Add(strYear)
            End If

            'get DXCC
            posDXCC = InStr(strLine, "<DXCC:")
            ' "<DXCC:" is six characters, so one length digit is read at posDXCC+6 and the value
            ' starts two places later, at posDXCC+8, after the digit and '>'. Only one length
            ' digit is read, which covers values of up to nine characters.
            lenDXCC = Val(Mid(strLine, posDXCC + 6, 1))
            strDXCC = Mid(strLine, posDXCC + 8, lenDXCC)
            ' Keys are padded to three digits so that every DXCC list entry has the same width.
            ' <DXCC:1>7 becomes "007" and <DXCC:2>42 becomes "042", while a three-digit value is
            ' kept as read. A one-digit value of "0" is the one case left unpadded.
            If lenDXCC = 1 And strDXCC <> "0" Then
                strDXCC = "00" + strDXCC
            ElseIf lenDXCC = 2 Then
                strDXCC = "0" + strDXCC
            End If

            'get Mode and Submode
            posMode = InStr(strLine, "<MODE:")
            ' MODE is read the same way as DXCC: one length digit at posMode+6 and the value at
            ' posMode+8, so <MODE:4>RTTY gives "RTTY". The value is later compared against the
            ' exact strings CW, MFSK, FT8, PSK, RTTY and SSB. Any other text is treated as another
            ' mode.
            lenMode = Val(Mid(strLine, posMode + 6, 1))
            strMode = Mid(strLine, posMode + 8, lenMode)

            ' SUBMODE is optional. When posSubMode is 0 the reads below are skipped and strSubMode
            ' keeps the empty value set for this record. Any MFSK record without a submode is
            ' therefore counted under Others in both the all-time and the yearly tallies.
            posSubMode = InStr(strLine, "<SUBMODE:")

            If posSubMode <> 0 Then
                ' "<SUBMODE:" is nine characters, so the length digit sits at posSubMode+9 and the
                ' value begins at posSubMode+11. For example, <SUBMODE:3>FT4 gives "FT4", the only
                ' submode value the code tests for.
                lenSubMode = Val(Mid(strLine, posSubMode + 9, 1))

                strSubMode = Mid(strLine, posSubMode + 11, lenSubMode)
            End If

            'All time
            ' Every record of every year counts here, with the mode rules of the year tallies below.
            totalAllTimeALL = totalAllTimeALL + 1
            ' Each call passes the mode's QSO counter, its DXCC key list and its DXCC count ByRef,
            ' so CountAllTime changes these fields directly. Its DXCC lists are kept apart from
            ' the yearly tempDXCC lists, and none of them is reset in this method.
            Select Case strMode
                Case "CW"
                    CountAllTime(totalAllTimeCW, DXCCtempCW, DXCCtotalAllTimeCW)
                Case "MFSK"
                    ' MFSK is split by submode. A record with SUBMODE FT4 counts as FT4. An MFSK
                    ' record with any other submode, or with none, is counted under Others rather
                    ' than FT4.
                    If strSubMode = "FT4" Then CountAllTime(totalAllTimeFT4, DXCCtempFT4, DXCCtotalAllTimeFT4) Else CountAllTime(totalAllTimeOthers, DXCCtempOthers, DXCCtotalAllTimeOthers)
                Case "FT8"
                    CountAllTime(totalAllTimeFT8, DXCCtempFT8, DXCCtotalAllTimeFT8)
                Case "PSK"
                    CountAllTime(totalAllTimePSK, DXCCtempPSK, DXCCtotalAllTimePSK)
                Case "RTTY"
                    CountAllTime(totalAllTimeRTTY, DXCCtempRTTY, DXCCtotalAllTimeRTTY)
                Case "SSB"
                    CountAllTime(totalAllTimeSSB, DXCCtempSSB, DXCCtotalAllTimeSSB)
                Case Else
                    ' Any mode text not named in the cases above lands in the Others bucket,
                    ' together with the MFSK records that are not FT4.
                    CountAllTime(totalAllTimeOthers, DXCCtempOthers, DXCCtotalAllTimeOthers)
            End Select

            'jump for search this year
            If strYear <> strThisYear Then GoTo NextLine
            ' Only records whose year equals strThisYear get this far. Month and day stay
            ' two-character strings such as "04" and "15" and are compared as text, so
            ' strThisMonth must be two-digit text with a leading zero to match.
            strMonth = Mid(strDate, 5, 2)
            strDay = Mid(strDate, 7, 2)

            'get band
            posBand = InStr(strLine, "<BAND:")
            ' BAND also uses one length digit at posBand+6 and the value at posBand+8, so
            ' <BAND:4>160m gives "160m". The value keeps its ADIF text and is compared below with
            ' strings such as "20m". A band written any other way matches no band case.
            lenBand = Val(Mid(strLine, posBand + 6, 1))
            strBand = Mid(strLine, posBand + 8, lenBand)

            'get total of band of each day
            If strMonth = strThisMonth Then
                ' Per-day tallies cover only the month strThisMonth of the year strThisYear. Each
                ' dayNN counts all of that day's records. The inner Select then adds one to the
                ' matching dayNN_<band> counter. A band outside the ten listed raises dayNN but no
                ' band counter, so a day's band counters can add up to less than its dayNN.
                Select Case strDay
                    Case "01"
                        day01 = day01 + 1
                        Select Case strBand
                            Case "160m"
                                day01_160 = day01_160 + 1
                            Case "80m"
                                day01_80 = day01_80 + 1
                            Case "40m"
                                day01_40 = day01_40 + 1
                            Case "30m"
                                day01_30 = day01_30 + 1
                            Case "20m"
                                day01_20 = day01_20 + 1
                            Case "17m"
                                day01_17 = day01_17 + 1
                            Case "15m"
                                day01_15 = day01_15 + 1
                            Case "12m"
                                day01_12 = day01_12 + 1
                            Case "10m"
                                day01_10 = day01_10 + 1
                            Case "6m"
                                day01_6 = day01_6 + 1
                        End Select
                    ' Each day block has the same shape, and only the day number in the counter
                    ' names changes. Adding or removing a band therefore means editing all
                    ' thirty-one blocks, and the band and mode summaries further down as well.
                    Case "02"
                        day02 = day02 + 1
                        Select Case strBand
                            Case "160m"
                                day02_160 = day02_160 + 1
                            Case "80m"
                                day02_80 = day02_80 + 1
                            Case "40m"
                                day02_40 = day02_40 + 1
                            Case "30m"
                                day02_30 = day02_30 + 1
                            Case "20m"
                                day02_20 = day02_20 + 1
                            Case "17m"
                                day02_17 = day02_17 + 1
                            Case "15m"
                                day02_15 = day02_15 + 1
                            Case "12m"
                                day02_12 = day02_12 + 1
                            Case "10m"
                                day02_10 = day02_10 + 1
                            Case "6m"
                                day02_6 = day02_6 + 1
                        End Select
                    Case "03"
                        day03 = day03 + 1
                        Select Case strBand
                            Case "160m"
                                day03_160 = day03_160 + 1
                            Case "80m"
                                day03_80 = day03_80 + 1
                            Case "40m"
                                day03_40 = day03_40 + 1
                            Case "30m"
                                day03_30 = day03_30 + 1
                            Case "20m"
                                day03_20 = day03_20 + 1
                            Case "17m"
                                day03_17 = day03_17 + 1
                            Case "15m"
                                day03_15 = day03_15 + 1
                            Case "12m"
                                day03_12 = day03_12 + 1
                            Case "10m"
                                day03_10 = day03_10 + 1
                            Case "6m"
                                day03_6 = day03_6 + 1
                        End Select
                    Case "04"
                        day04 = day04 + 1
                        Select Case strBand
                            Case "160m"
                                day04_160 = day04_160 + 1
                            Case "80m"
                                day04_80 = day04_80 + 1
                            Case "40m"
                                day04_40 = day04_40 + 1
                            Case "30m"
                                day04_30 = day04_30 + 1
                            Case "20m"
                                day04_20 = day04_20 + 1
                            Case "17m"
                                day04_17 = day04_17 + 1
                            Case "15m"
                                day04_15 = day04_15 + 1
                            Case "12m"
                                day04_12 = day04_12 + 1
                            Case "10m"
                                day04_10 = day04_10 + 1
                            Case "6m"
                                day04_6 = day04_6 + 1
                        End Select
                    Case "05"
                        day05 = day05 + 1
                        Select Case strBand
                            Case "160m"
                                day05_160 = day05_160 + 1
                            Case "80m"
                                day05_80 = day05_80 + 1
                            Case "40m"
                                day05_40 = day05_40 + 1
                            Case "30m"
                                day05_30 = day05_30 + 1
                            Case "20m"
                                day05_20 = day05_20 + 1
                            Case "17m"
                                day05_17 = day05_17 + 1
                            Case "15m"
                                day05_15 = day05_15 + 1
                            Case "12m"
                                day05_12 = day05_12 + 1
                            Case "10m"
                                day05_10 = day05_10 + 1
                            Case "6m"
                                day05_6 = day05_6 + 1
                        End Select
                    Case "06"
                        day06 = day06 + 1
                        Select Case strBand
                            Case "160m"
                                day06_160 = day06_160 + 1
                            Case "80m"
                                day06_80 = day06_80 + 1
                            Case "40m"
                                day06_40 = day06_40 + 1
                            Case "30m"
                                day06_30 = day06_30 + 1
                            Case "20m"
                                day06_20 = day06_20 + 1
                            Case "17m"
                                day06_17 = day06_17 + 1
                            Case "15m"
                                day06_15 = day06_15 + 1
                            Case "12m"
                                day06_12 = day06_12 + 1
                            Case "10m"
                                day06_10 = day06_10 + 1
                            Case "6m"
                                day06_6 = day06_6 + 1
                        End Select
                    Case "07"
                        day07 = day07 + 1
                        Select Case strBand
                            Case "160m"
                                day07_160 = day07_160 + 1
                            Case "80m"
                                day07_80 = day07_80 + 1
                            Case "40m"
                                day07_40 = day07_40 + 1
                            Case "30m"
                                day07_30 = day07_30 + 1
                            Case "20m"
                                day07_20 = day07_20 + 1
                            Case "17m"
                                day07_17 = day07_17 + 1
                            Case "15m"
                                day07_15 = day07_15 + 1
                            Case "12m"
                                day07_12 = day07_12 + 1
                            Case "10m"
                                day07_10 = day07_10 + 1
                            Case "6m"
                                day07_6 = day07_6 + 1
                        End Select
                    Case "08"
                        day08 = day08 + 1
                        Select Case strBand
                            Case "160m"
                                day08_160 = day08_160 + 1
                            Case "80m"
                                day08_80 = day08_80 + 1
                            Case "40m"
                                day08_40 = day08_40 + 1
                            Case "30m"
                                day08_30 = day08_30 + 1
                            Case "20m"
                                day08_20 = day08_20 + 1
                            Case "17m"
                                day08_17 = day08_17 + 1
                            Case "15m"
                                day08_15 = day08_15 + 1
                            Case "12m"
                                day08_12 = day08_12 + 1
                            Case "10m"
                                day08_10 = day08_10 + 1
                            Case "6m"
                                day08_6 = day08_6 + 1
                        End Select
                    Case "09"
                        day09 = day09 + 1
                        Select Case strBand
                            Case "160m"
                                day09_160 = day09_160 + 1
                            Case "80m"
                                day09_80 = day09_80 + 1
                            Case "40m"
                                day09_40 = day09_40 + 1
                            Case "30m"
                                day09_30 = day09_30 + 1
                            Case "20m"
                                day09_20 = day09_20 + 1
                            Case "17m"
                                day09_17 = day09_17 + 1
                            Case "15m"
                                day09_15 = day09_15 + 1
                            Case "12m"
                                day09_12 = day09_12 + 1
                            Case "10m"
                                day09_10 = day09_10 + 1
                            Case "6m"
                                day09_6 = day09_6 + 1
                        End Select
                    Case "10"
                        day10 = day10 + 1
                        Select Case strBand
                            Case "160m"
                                day10_160 = day10_160 + 1
                            Case "80m"
                                day10_80 = day10_80 + 1
                            Case "40m"
                                day10_40 = day10_40 + 1
                            Case "30m"
                                day10_30 = day10_30 + 1
                            Case "20m"
                                day10_20 = day10_20 + 1
                            Case "17m"
                                day10_17 = day10_17 + 1
                            Case "15m"
                                day10_15 = day10_15 + 1
                            Case "12m"
                                day10_12 = day10_12 + 1
                            Case "10m"
                                day10_10 = day10_10 + 1
                            Case "6m"
                                day10_6 = day10_6 + 1
                        End Select
                    Case "11"
                        day11 = day11 + 1
                        Select Case strBand
                            Case "160m"
                                day11_160 = day11_160 + 1
                            Case "80m"
                                day11_80 = day11_80 + 1
                            Case "40m"
                                day11_40 = day11_40 + 1
                            Case "30m"
                                day11_30 = day11_30 + 1
                            Case "20m"
                                day11_20 = day11_20 + 1
                            Case "17m"
                                day11_17 = day11_17 + 1
                            Case "15m"
                                day11_15 = day11_15 + 1
                            Case "12m"
                                day11_12 = day11_12 + 1
                            Case "10m"
                                day11_10 = day11_10 + 1
                            Case "6m"
                                day11_6 = day11_6 + 1
                        End Select
                    Case "12"
                        day12 = day12 + 1
                        Select Case strBand
                            Case "160m"
                                day12_160 = day12_160 + 1
                            Case "80m"
                                day12_80 = day12_80 + 1
                            Case "40m"
                                day12_40 = day12_40 + 1
                            Case "30m"
                                day12_30 = day12_30 + 1
                            Case "20m"
                                day12_20 = day12_20 + 1
                            Case "17m"
                                day12_17 = day12_17 + 1
                            Case "15m"
                                day12_15 = day12_15 + 1
                            Case "12m"
                                day12_12 = day12_12 + 1
                            Case "10m"
                                day12_10 = day12_10 + 1
                            Case "6m"
                                day12_6 = day12_6 + 1
                        End Select
                    Case "13"
                        day13 = day13 + 1
                        Select Case strBand
                            Case "160m"
                                day13_160 = day13_160 + 1
                            Case "80m"
                                day13_80 = day13_80 + 1
                            Case "40m"
                                day13_40 = day13_40 + 1
                            Case "30m"
                                day13_30 = day13_30 + 1
                            Case "20m"
                                day13_20 = day13_20 + 1
                            Case "17m"
                                day13_17 = day13_17 + 1
                            Case "15m"
                                day13_15 = day13_15 + 1
                            Case "12m"
                                day13_12 = day13_12 + 1
                            Case "10m"
                                day13_10 = day13_10 + 1
                            Case "6m"
                                day13_6 = day13_6 + 1
                        End Select
                    Case "14"
                        day14 = day14 + 1
                        Select Case strBand
                            Case "160m"
                                day14_160 = day14_160 + 1
                            Case "80m"
                                day14_80 = day14_80 + 1
                            Case "40m"
                                day14_40 = day14_40 + 1
                            Case "30m"
                                day14_30 = day14_30 + 1
                            Case "20m"
                                day14_20 = day14_20 + 1
                            Case "17m"
                                day14_17 = day14_17 + 1
                            Case "15m"
                                day14_15 = day14_15 + 1
                            Case "12m"
                                day14_12 = day14_12 + 1
                            Case "10m"
                                day14_10 = day14_10 + 1
                            Case "6m"
                                day14_6 = day14_6 + 1
                        End Select
                    Case "15"
                        day15 = day15 + 1
                        Select Case strBand
                            Case "160m"
                                day15_160 = day15_160 + 1
                            Case "80m"
                                day15_80 = day15_80 + 1
                            Case "40m"
                                day15_40 = day15_40 + 1
                            Case "30m"
                                day15_30 = day15_30 + 1
                            Case "20m"
                                day15_20 = day15_20 + 1
                            Case "17m"
                                day15_17 = day15_17 + 1
                            Case "15m"
                                day15_15 = day15_15 + 1
                            Case "12m"
                                day15_12 = day15_12 + 1
                            Case "10m"
                                day15_10 = day15_10 + 1
                            Case "6m"
                                day15_6 = day15_6 + 1
                        End Select
                    Case "16"
                        day16 = day16 + 1
                        Select Case strBand
                            Case "160m"
                                day16_160 = day16_160 + 1
                            Case "80m"
                                day16_80 = day16_80 + 1
                            Case "40m"
                                day16_40 = day16_40 + 1
                            Case "30m"
                                day16_30 = day16_30 + 1
                            Case "20m"
                                day16_20 = day16_20 + 1
                            Case "17m"
                                day16_17 = day16_17 + 1
                            Case "15m"
                                day16_15 = day16_15 + 1
                            Case "12m"
                                day16_12 = day16_12 + 1
                            Case "10m"
                                day16_10 = day16_10 + 1
                            Case "6m"
                                day16_6 = day16_6 + 1
                        End Select
                    Case "17"
                        day17 = day17 + 1
                        Select Case strBand
                            Case "160m"
                                day17_160 = day17_160 + 1
                            Case "80m"
                                day17_80 = day17_80 + 1
                            Case "40m"
                                day17_40 = day17_40 + 1
                            Case "30m"
                                day17_30 = day17_30 + 1
                            Case "20m"
                                day17_20 = day17_20 + 1
                            Case "17m"
                                day17_17 = day17_17 + 1
                            Case "15m"
                                day17_15 = day17_15 + 1
                            Case "12m"
                                day17_12 = day17_12 + 1
                            Case "10m"
                                day17_10 = day17_10 + 1
                            Case "6m"
                                day17_6 = day17_6 + 1
                        End Select
                    Case "18"
                        day18 = day18 + 1
                        Select Case strBand
                            Case "160m"
                                day18_160 = day18_160 + 1
                            Case "80m"
                                day18_80 = day18_80 + 1
                            Case "40m"
                                day18_40 = day18_40 + 1
                            Case "30m"
                                day18_30 = day18_30 + 1
                            Case "20m"
                                day18_20 = day18_20 + 1
                            Case "17m"
                                day18_17 = day18_17 + 1
                            Case "15m"
                                day18_15 = day18_15 + 1
                            Case "12m"
                                day18_12 = day18_12 + 1
                            Case "10m"
                                day18_10 = day18_10 + 1
                            Case "6m"
                                day18_6 = day18_6 + 1
                        End Select
                    Case "19"
                        day19 = day19 + 1
                        Select Case strBand
                            Case "160m"
                                day19_160 = day19_160 + 1
                            Case "80m"
                                day19_80 = day19_80 + 1
                            Case "40m"
                                day19_40 = day19_40 + 1
                            Case "30m"
                                day19_30 = day19_30 + 1
                            Case "20m"
                                day19_20 = day19_20 + 1
                            Case "17m"
                                day19_17 = day19_17 + 1
                            Case "15m"
                                day19_15 = day19_15 + 1
                            Case "12m"
                                day19_12 = day19_12 + 1
                            Case "10m"
                                day19_10 = day19_10 + 1
                            Case "6m"
                                day19_6 = day19_6 + 1
                        End Select
                    Case "20"
                        day20 = day20 + 1
                        Select Case strBand
                            Case "160m"
                                day20_160 = day20_160 + 1
                            Case "80m"
                                day20_80 = day20_80 + 1
                            Case "40m"
                                day20_40 = day20_40 + 1
                            Case "30m"
                                day20_30 = day20_30 + 1
                            Case "20m"
                                day20_20 = day20_20 + 1
                            Case "17m"
                                day20_17 = day20_17 + 1
                            Case "15m"
                                day20_15 = day20_15 + 1
                            Case "12m"
                                day20_12 = day20_12 + 1
                            Case "10m"
                                day20_10 = day20_10 + 1
                            Case "6m"
                                day20_6 = day20_6 + 1
                        End Select
                    Case "21"
                        day21 = day21 + 1
                        Select Case strBand
                            Case "160m"
                                day21_160 = day21_160 + 1
                            Case "80m"
                                day21_80 = day21_80 + 1
                            Case "40m"
                                day21_40 = day21_40 + 1
                            Case "30m"
                                day21_30 = day21_30 + 1
                            Case "20m"
                                day21_20 = day21_20 + 1
                            Case "17m"
                                day21_17 = day21_17 + 1
                            Case "15m"
                                day21_15 = day21_15 + 1
                            Case "12m"
                                day21_12 = day21_12 + 1
                            Case "10m"
                                day21_10 = day21_10 + 1
                            Case "6m"
                                day21_6 = day21_6 + 1
                        End Select
                    Case "22"
                        day22 = day22 + 1
                        Select Case strBand
                            Case "160m"
                                day22_160 = day22_160 + 1
                            Case "80m"
                                day22_80 = day22_80 + 1
                            Case "40m"
                                day22_40 = day22_40 + 1
                            Case "30m"
                                day22_30 = day22_30 + 1
                            Case "20m"
                                day22_20 = day22_20 + 1
                            Case "17m"
                                day22_17 = day22_17 + 1
                            Case "15m"
                                day22_15 = day22_15 + 1
                            Case "12m"
                                day22_12 = day22_12 + 1
                            Case "10m"
                                day22_10 = day22_10 + 1
                            Case "6m"
                                day22_6 = day22_6 + 1
                        End Select
                    Case "23"
                        day23 = day23 + 1
                        Select Case strBand
                            Case "160m"
                                day23_160 = day23_160 + 1
                            Case "80m"
                                day23_80 = day23_80 + 1
                            Case "40m"
                                day23_40 = day23_40 + 1
                            Case "30m"
                                day23_30 = day23_30 + 1
                            Case "20m"
                                day23_20 = day23_20 + 1
                            Case "17m"
                                day23_17 = day23_17 + 1
                            Case "15m"
                                day23_15 = day23_15 + 1
                            Case "12m"
                                day23_12 = day23_12 + 1
                            Case "10m"
                                day23_10 = day23_10 + 1
                            Case "6m"
                                day23_6 = day23_6 + 1
                        End Select
                    Case "24"
                        day24 = day24 + 1
                        Select Case strBand
                            Case "160m"
                                day24_160 = day24_160 + 1
                            Case "80m"
                                day24_80 = day24_80 + 1
                            Case "40m"
                                day24_40 = day24_40 + 1
                            Case "30m"
                                day24_30 = day24_30 + 1
                            Case "20m"
                                day24_20 = day24_20 + 1
                            Case "17m"
                                day24_17 = day24_17 + 1
                            Case "15m"
                                day24_15 = day24_15 + 1
                            Case "12m"
                                day24_12 = day24_12 + 1
                            Case "10m"
                                day24_10 = day24_10 + 1
                            Case "6m"
                                day24_6 = day24_6 + 1
                        End Select
                    Case "25"
                        day25 = day25 + 1
                        Select Case strBand
                            Case "160m"
                                day25_160 = day25_160 + 1
                            Case "80m"
                                day25_80 = day25_80 + 1
                            Case "40m"
                                day25_40 = day25_40 + 1
                            Case "30m"
                                day25_30 = day25_30 + 1
                            Case "20m"
                                day25_20 = day25_20 + 1
                            Case "17m"
                                day25_17 = day25_17 + 1
                            Case "15m"
                                day25_15 = day25_15 + 1
                            Case "12m"
                                day25_12 = day25_12 + 1
                            Case "10m"
                                day25_10 = day25_10 + 1
                            Case "6m"
                                day25_6 = day25_6 + 1
                        End Select
                    Case "26"
                        day26 = day26 + 1
                        Select Case strBand
                            Case "160m"
                                day26_160 = day26_160 + 1
                            Case "80m"
                                day26_80 = day26_80 + 1
                            Case "40m"
                                day26_40 = day26_40 + 1
                            Case "30m"
                                day26_30 = day26_30 + 1
                            Case "20m"
                                day26_20 = day26_20 + 1
                            Case "17m"
                                day26_17 = day26_17 + 1
                            Case "15m"
                                day26_15 = day26_15 + 1
                            Case "12m"
                                day26_12 = day26_12 + 1
                            Case "10m"
                                day26_10 = day26_10 + 1
                            Case "6m"
                                day26_6 = day26_6 + 1
                        End Select
                    Case "27"
                        day27 = day27 + 1
                        Select Case strBand
                            Case "160m"
                                day27_160 = day27_160 + 1
                            Case "80m"
                                day27_80 = day27_80 + 1
                            Case "40m"
                                day27_40 = day27_40 + 1
                            Case "30m"
                                day27_30 = day27_30 + 1
                            Case "20m"
                                day27_20 = day27_20 + 1
                            Case "17m"
                                day27_17 = day27_17 + 1
                            Case "15m"
                                day27_15 = day27_15 + 1
                            Case "12m"
                                day27_12 = day27_12 + 1
                            Case "10m"
                                day27_10 = day27_10 + 1
                            Case "6m"
                                day27_6 = day27_6 + 1
                        End Select
                    Case "28"
                        day28 = day28 + 1
                        Select Case strBand
                            Case "160m"
                                day28_160 = day28_160 + 1
                            Case "80m"
                                day28_80 = day28_80 + 1
                            Case "40m"
                                day28_40 = day28_40 + 1
                            Case "30m"
                                day28_30 = day28_30 + 1
                            Case "20m"
                                day28_20 = day28_20 + 1
                            Case "17m"
                                day28_17 = day28_17 + 1
                            Case "15m"
                                day28_15 = day28_15 + 1
                            Case "12m"
                                day28_12 = day28_12 + 1
                            Case "10m"
                                day28_10 = day28_10 + 1
                            Case "6m"
                                day28_6 = day28_6 + 1
                        End Select
                    Case "29"
                        day29 = day29 + 1
                        Select Case strBand
                            Case "160m"
                                day29_160 = day29_160 + 1
                            Case "80m"
                                day29_80 = day29_80 + 1
                            Case "40m"
                                day29_40 = day29_40 + 1
                            Case "30m"
                                day29_30 = day29_30 + 1
                            Case "20m"
                                day29_20 = day29_20 + 1
                            Case "17m"
                                day29_17 = day29_17 + 1
                            Case "15m"
                                day29_15 = day29_15 + 1
                            Case "12m"
                                day29_12 = day29_12 + 1
                            Case "10m"
                                day29_10 = day29_10 + 1
                            Case "6m"
                                day29_6 = day29_6 + 1
                        End Select
                    Case "30"
                        day30 = day30 + 1
                        Select Case strBand
                            Case "160m"
                                day30_160 = day30_160 + 1
                            Case "80m"
                                day30_80 = day30_80 + 1
                            Case "40m"
                                day30_40 = day30_40 + 1
                            Case "30m"
                                day30_30 = day30_30 + 1
                            Case "20m"
                                day30_20 = day30_20 + 1
                            Case "17m"
                                day30_17 = day30_17 + 1
                            Case "15m"
                                day30_15 = day30_15 + 1
                            Case "12m"
                                day30_12 = day30_12 + 1
                            Case "10m"
                                day30_10 = day30_10 + 1
                            Case "6m"
                                day30_6 = day30_6 + 1
                        End Select
                    ' There is no Case Else for days. A day string outside "01" to "31" adds to no
                    ' per-day counter, although the record still counts in numAll, the year list
                    ' and the all-time tallies.
                    Case "31"
                        day31 = day31 + 1
                        Select Case strBand
                            Case "160m"
                                day31_160 = day31_160 + 1
                            Case "80m"
                                day31_80 = day31_80 + 1
                            Case "40m"
                                day31_40 = day31_40 + 1
                            Case "30m"
                                day31_30 = day31_30 + 1
                            Case "20m"
                                day31_20 = day31_20 + 1
                            Case "17m"
                                day31_17 = day31_17 + 1
                            Case "15m"
                                day31_15 = day31_15 + 1
                            Case "12m"
                                day31_12 = day31_12 + 1
                            Case "10m"
                                day31_10 = day31_10 + 1
                            Case "6m"
                                day31_6 = day31_6 + 1
                        End Select
                End Select
            End If


            ' Everything from here on needs both a CALL and a QSO_DATE tag in the record. Records
            ' without them have already counted toward numAll, the year list, the all-time tallies
            ' and, if in the chosen month, the per-day tables. They add nothing to the band, mode,
            ' award or continent totals, and Check and CountBandMonth are not called for them.
            If posCall <> 0 And posDate <> 0 Then

                'get WAZ
                posWAZ = InStr(strLine, "<CQZ:")
                ' CQZ is optional; without it strWAZ stays empty for this record. "<CQZ:" is five
                ' characters, so the length digit is at posWAZ+5 and the zone starts at posWAZ+7.
                ' A one-digit zone is padded, so <CQZ:1>5 gives "05", matching the two-digit keys
                ' used by ListBox1 and the WAZ lists. Any other length takes two characters.
                If posWAZ <> 0 Then
                    LenWAZ = Val(Mid(strLine, posWAZ + 5, 1))
                    If LenWAZ = 1 Then
                        strWAZ = "0" + Mid(strLine, posWAZ + 7, 1)
                    Else
                        strWAZ = Mid(strLine, posWAZ + 7, 2)
                    End If
                End If

                'delete Zone table
                With Form6

                    ' Each zone worked this year removes its entry from Form6.ListBox1, so the
                    ' entries left are zones with no record yet. Only "01" to "40" are matched,
                    ' and any other value removes nothing. Removing a zone that an earlier record
                    ' already removed changes nothing. The list is not refilled here, so it must
                    ' hold the full zone list before ReadADIF runs.
                    Select Case strWAZ
                        Case "01"
                            .ListBox1.Items.Remove("01")
                        Case "02"
                            .ListBox1.Items.Remove("02")
                        Case "03"
                            .ListBox1.Items.Remove("03")
                        Case "04"
                            .ListBox1.Items.Remove("04")
                        Case "05"
                            .ListBox1.Items.Remove("05")
                        Case "06"
                            .ListBox1.Items.Remove("06")
                        Case "07"
                            .ListBox1.Items.Remove("07")
                        Case "08"
                            .ListBox1.Items.Remove("08")
                        Case "09"
                            .ListBox1.Items.Remove("09")
                        Case "10"
                            .ListBox1.Items.Remove("10")
                        Case "11"
                            .ListBox1.Items.Remove("11")
                        Case "12"
                            .ListBox1.Items.Remove("12")
                        Case "13"
                            .ListBox1.Items.Remove("13")
                        Case "14"
                            .ListBox1.Items.Remove("14")
                        Case "15"
                            .ListBox1.Items.Remove("15")
                        Case "16"
                            .ListBox1.Items.Remove("16")
                        Case "17"
                            .ListBox1.Items.Remove("17")
                        Case "18"
                            .ListBox1.Items.Remove("18")
                        Case "19"
                            .ListBox1.Items.Remove("19")
                        Case "20"
                            .ListBox1.Items.Remove("20")
                        Case "21"
                            .ListBox1.Items.Remove("21")
                        Case "22"
                            .ListBox1.Items.Remove("22")
                        Case "23"
                            .ListBox1.Items.Remove("23")
                        Case "24"
                            .ListBox1.Items.Remove("24")
                        Case "25"
                            .ListBox1.Items.Remove("25")
                        Case "26"
                            .ListBox1.Items.Remove("26")
                        Case "27"
                            .ListBox1.Items.Remove("27")
                        Case "28"
                            .ListBox1.Items.Remove("28")
                        Case "29"
                            .ListBox1.Items.Remove("29")
                        Case "30"
                            .ListBox1.Items.Remove("30")
                        Case "31"
                            .ListBox1.Items.Remove("31")
                        Case "32"
                            .ListBox1.Items.Remove("32")
                        Case "33"
                            .ListBox1.Items.Remove("33")
                        Case "34"
                            .ListBox1.Items.Remove("34")
                        Case "35"
                            .ListBox1.Items.Remove("35")
                        Case "36"
                            .ListBox1.Items.Remove("36")
                        Case "37"
                            .ListBox1.Items.Remove("37")
                        Case "38"
                            .ListBox1.Items.Remove("38")
                        Case "39"
                            .ListBox1.Items.Remove("39")
                        Case "40"
                            .ListBox1.Items.Remove("40")

                    End Select
                End With

                'get State
                If strDXCC = "006" Or
                         strDXCC = "110" Or
                         strDXCC = "291" Then
                    ' State is read only when the DXCC key is one of these three values. For every
                    ' other record strWAS stays empty, so no WAS list or ListBox2 entry changes.
                    ' Only a tag written exactly as <STATE:2> is found, and its two letters start
                    ' at posWAS+9, just past the nine-character tag.
                    posWAS = InStr(strLine, "<STATE:2>")
                    If posWAS <> 0 Then
                        strWAS = Mid(strLine, posWAS + 9, 2)
                        ' Upper-casing lets a lowercase state such as "tx" match the cases below
                        ' and the WAS keys. One state therefore never appears in two spellings.
                        strWAS = strWAS.ToUpper

                        ' A "DC" state is counted as "MD", both for the ListBox2 removal below and
                        ' in every WAS list of the mode summary.
                        If strWAS = "DC" Then strWAS = "MD"
                    End If

                    'delete State Table
                    With Form6

                        ' ListBox2 works like the zone list: each state worked this year removes
                        ' its entry, leaving the states still missing. A value not among these
                        ' fifty cases removes nothing here, but it is still recorded in the WAS
                        ' lists below, because those only test that strWAS is not empty.
                        Select Case strWAS

                            Case "AK"
                                .ListBox2.Items.Remove("AK")
                            Case "AL"
                                .ListBox2.Items.Remove("AL")
                            Case "AR"
                                .ListBox2.Items.Remove("AR")
                            Case "AZ"
                                .ListBox2.Items.Remove("AZ")
                            Case "CA"
                                .ListBox2.Items.Remove("CA")
                            Case "CO"
                                .ListBox2.Items.Remove("CO")
                            Case "CT"
                                .ListBox2.Items.Remove("CT")
                            Case "DE"
                                .ListBox2.Items.Remove("DE")
                            Case "FL"
                                .ListBox2.Items.Remove("FL")
                            Case "GA"
                                .ListBox2.Items.Remove("GA")
                            Case "HI"
                                .ListBox2.Items.Remove("HI")
                            Case "IA"
                                .ListBox2.Items.Remove("IA")
                            Case "ID"
                                .ListBox2.Items.Remove("ID")
                            Case "IL"
                                .ListBox2.Items.Remove("IL")
                            Case "IN"
                                .ListBox2.Items.Remove("IN")
                            Case "KS"
                                .ListBox2.Items.Remove("KS")
                            Case "KY"
                                .ListBox2.Items.Remove("KY")
                            Case "LA"
                                .ListBox2.Items.Remove("LA")
                            Case "MA"
                                .ListBox2.Items.Remove("MA")
                            Case "MD"
                                .ListBox2.Items.Remove("MD")
                            Case "ME"
                                .ListBox2.Items.Remove("ME")
                            Case "MI"
                                .ListBox2.Items.Remove("MI")
                            Case "MN"
                                .ListBox2.Items.Remove("MN")
                            Case "MO"
                                .ListBox2.Items.Remove("MO")
                            Case "MS"
                                .ListBox2.Items.Remove("MS")
                            Case "MT"
                                .ListBox2.Items.Remove("MT")
                            Case "NC"
                                .ListBox2.Items.Remove("NC")
                            Case "ND"
                                .ListBox2.Items.Remove("ND")
                            Case "NE"
                                .ListBox2.Items.Remove("NE")
                            Case "NH"
                                .ListBox2.Items.Remove("NH")
                            Case "NJ"
                                .ListBox2.Items.Remove("NJ")
                            Case "NM"
                                .ListBox2.Items.Remove("NM")
                            Case "NV"
                                .ListBox2.Items.Remove("NV")
                            Case "NY"
                                .ListBox2.Items.Remove("NY")
                            Case "OH"
                                .ListBox2.Items.Remove("OH")
                            Case "OK"
                                .ListBox2.Items.Remove("OK")
                            Case "OR"
                                .ListBox2.Items.Remove("OR")
                            Case "PA"
                                .ListBox2.Items.Remove("PA")
                            Case "RI"
                                .ListBox2.Items.Remove("RI")
                            Case "SC"
                                .ListBox2.Items.Remove("SC")
                            Case "SD"
                                .ListBox2.Items.Remove("SD")
                            Case "TN"
                                .ListBox2.Items.Remove("TN")
                            Case "TX"
                                .ListBox2.Items.Remove("TX")
                            Case "UT"
                                .ListBox2.Items.Remove("UT")
                            Case "VA"
                                .ListBox2.Items.Remove("VA")
                            Case "VT"
                                .ListBox2.Items.Remove("VT")
                            Case "WA"
                                .ListBox2.Items.Remove("WA")
                            Case "WI"
                                .ListBox2.Items.Remove("WI")
                            Case "WV"
                                .ListBox2.Items.Remove("WV")
                            Case "WY"
                                .ListBox2.Items.Remove("WY")

                        End Select
                    End With

                End If

                'get continent WAC
                posWAC = InStr(strLine, "<CONT:2>")
                If posWAC <> 0 Then
                    LenWAC = 2

                    ' "<CONT:2>" is eight characters, so the two continent letters start at
                    ' posWAC+8. The same two letters are read into two variables because the two
                    ' copies are filtered differently just below.
                    strWAC = Mid(strLine, posWAC + 8, 2)
                    strWAC2 = Mid(strLine, posWAC + 8, 2)
                    ' strWAC keeps only the six continents that count toward the WAC lists and
                    ' ListBox3. Anything else, "AN" included, is emptied, so the WAC lists and
                    ' ListBox3 skip it.
                    If strWAC <> "AF" And strWAC <> "AS" And
                        strWAC <> "EU" And strWAC <> "NA" And
                        strWAC <> "OC" And strWAC <> "SA" Then

                        strWAC = ""
                    End If
                    ' strWAC2 also allows "AN" as a seventh value and is used only by the
                    ' per-continent QSO counters near the end of the record. An "AN" record
                    ' therefore raises totalAN without touching any WAC list or ListBox3.
                    If strWAC2 <> "AF" And strWAC2 <> "AS" And
                        strWAC2 <> "EU" And strWAC2 <> "NA" And
                        strWAC2 <> "OC" And strWAC2 <> "SA" And
                         strWAC2 <> "AN" Then strWAC2 = ""

                    'delete WAC table
                    With Form6

                        ' ListBox3 loses each continent worked this year, leaving the continents
                        ' still missing. An emptied strWAC matches no case and removes nothing.
                        ' Only records that contain a <CONT:2> tag reach this Select.
                        Select Case strWAC
                            Case "AF"
                                .ListBox3.Items.Remove("AF")
                            Case "AS"
                                .ListBox3.Items.Remove("AS")
                            Case "EU"
                                .ListBox3.Items.Remove("EU")
                            Case "NA"
                                .ListBox3.Items.Remove("NA")
                            Case "OC"
                                .ListBox3.Items.Remove("OC")
                            Case "SA"
                                .ListBox3.Items.Remove("SA")

                        End Select
                    End With
                End If

                'get GRID
                posGRID = InStr(strLine, "<GRIDSQUARE:")
                ' The GRIDSQUARE length is not read. The value is taken from posGRID+14, which
                ' skips "<GRIDSQUARE:", one length digit and '>', and only its first four
                ' characters are kept. So <GRIDSQUARE:6>AB12cd and <GRIDSQUARE:4>AB12 both give
                ' "AB12", and grids are counted at four-character precision.
                If posGRID <> 0 Then
                    LenGRID = 4
                    strGRID = Mid(strLine, posGRID + 14, 4)
                Else strGRID = ""
                End If

                ' Any mode other than the six named here is noted once in tempMode, separated by
                ' spaces, in the order first met. These are the modes that fall into the Others
                ' buckets below, except MFSK, whose records that are not FT4 go there unlisted.
                If strMode <> "CW" And strMode <> "MFSK" And
                   strMode <> "FT8" And strMode <> "PSK" And
                    strMode <> "RTTY" And strMode <> "SSB" Then
                    ' The InStr test against the space-separated list keeps a mode from being
                    ' listed twice. A mode is appended only when its text does not already appear
                    ' anywhere in tempMode.
                    If InStr(tempMode, strMode) = 0 Then
                        tempMode = tempMode + strMode + " "
                    End If
                End If

                ' totalYear counts each record of this year that passed the CALL/QSO_DATE guard,
                ' once, whatever its band or mode. It can exceed the sum of the ten band totals
                ' when a record's band is outside them.
                totalYear = totalYear + 1

                'Summary each Band
                Select Case strBand
                    ' Each of the ten bands raises its band total and one mode counter for that
                    ' band. These m<mode><band> counters are filled here, and the mirror counters
                    ' m<band><mode> are filled in the mode summary below. Both tables come from
                    ' the same records, apart from MFSK.
                    Case "160m"
                        total160 = total160 + 1
                        Select Case strMode
                            Case "CW"
                                mCW160 = mCW160 + 1
                            Case "MFSK"
                                mFT4160 = mFT4160 + 1
                            Case "FT8"
                                mFT8160 = mFT8160 + 1
                            Case "PSK"
                                mPSK160 = mPSK160 + 1
                            Case "RTTY"
                                mRTTY160 = mRTTY160 + 1
                            Case "SSB"
                                mSSB160 = mSSB160 + 1
                            Case Else
                                m160Others = m160Others + 1
                        End Select
                    Case "80m"
                        total80 = total80 + 1
                        Select Case strMode
                            Case "CW"
                                mCW80 = mCW80 + 1
                            Case "MFSK"
                                mFT480 = mFT480 + 1
                            Case "FT8"
                                mFT880 = mFT880 + 1
                            Case "PSK"
                                mPSK80 = mPSK80 + 1
                            Case "RTTY"
                                mRTTY80 = mRTTY80 + 1
                            Case "SSB"
                                mSSB80 = mSSB80 + 1
                            Case Else
                                m80Others = m80Others + 1
                        End Select
                    Case "40m"
                        total40 = total40 + 1
                        Select Case strMode
                            Case "CW"
                                mCW40 = mCW40 + 1
                            Case "MFSK"
                                mFT440 = mFT440 + 1
                            Case "FT8"
                                mFT840 = mFT840 + 1
                            Case "PSK"
                                mPSK40 = mPSK40 + 1
                            Case "RTTY"
                                mRTTY40 = mRTTY40 + 1
                            Case "SSB"
                                mSSB40 = mSSB40 + 1
                            Case Else
                                m40Others = m40Others + 1
                        End Select
                    Case "30m"
                        total30 = total30 + 1
                        Select Case strMode
                            Case "CW"
                                mCW30 = mCW30 + 1
                            Case "MFSK"
                                mFT430 = mFT430 + 1
                            Case "FT8"
                                mFT830 = mFT830 + 1
                            Case "PSK"
                                mPSK30 = mPSK30 + 1
                            Case "RTTY"
                                mRTTY30 = mRTTY30 + 1
                            Case "SSB"
                                mSSB30 = mSSB30 + 1
                            Case Else
                                m30Others = m30Others + 1
                        End Select
                    Case "20m"
                        total20 = total20 + 1
                        Select Case strMode
                            Case "CW"
                                mCW20 = mCW20 + 1
                            Case "MFSK"
                                mFT420 = mFT420 + 1
                            Case "FT8"
                                mFT820 = mFT820 + 1
                            Case "PSK"
                                mPSK20 = mPSK20 + 1
                            Case "RTTY"
                                mRTTY20 = mRTTY20 + 1
                            Case "SSB"
                                mSSB20 = mSSB20 + 1
                            Case Else
                                m20Others = m20Others + 1
                        End Select
                    Case "17m"
                        total17 = total17 + 1
                        Select Case strMode
                            Case "CW"
                                mCW17 = mCW17 + 1
                            Case "MFSK"
                                mFT417 = mFT417 + 1
                            Case "FT8"
                                mFT817 = mFT817 + 1
                            Case "PSK"
                                mPSK17 = mPSK17 + 1
                            Case "RTTY"
                                mRTTY17 = mRTTY17 + 1
                            Case "SSB"
                                mSSB17 = mSSB17 + 1
                            Case Else
                                m17Others = m17Others + 1
                        End Select
                    Case "15m"
                        total15 = total15 + 1
                        Select Case strMode
                            Case "CW"
                                mCW15 = mCW15 + 1
                            Case "MFSK"
                                mFT415 = mFT415 + 1
                            Case "FT8"
                                mFT815 = mFT815 + 1
                            Case "PSK"
                                mPSK15 = mPSK15 + 1
                            Case "RTTY"
                                mRTTY15 = mRTTY15 + 1
                            Case "SSB"
                                mSSB15 = mSSB15 + 1
                            Case Else
                                m15Others = m15Others + 1
                        End Select
                    Case "12m"
                        total12 = total12 + 1
                        Select Case strMode
                            Case "CW"
                                mCW12 = mCW12 + 1
                            Case "MFSK"
                                mFT412 = mFT412 + 1
                            Case "FT8"
                                mFT812 = mFT812 + 1
                            Case "PSK"
                                mPSK12 = mPSK12 + 1
                            Case "RTTY"
                                mRTTY12 = mRTTY12 + 1
                            Case "SSB"
                                mSSB12 = mSSB12 + 1
                            Case Else
                                m12Others = m12Others + 1
                        End Select
                    Case "10m"
                        total10 = total10 + 1
                        Select Case strMode
                            Case "CW"
                                mCW10 = mCW10 + 1
                            Case "MFSK"
                                mFT410 = mFT410 + 1
                            Case "FT8"
                                mFT810 = mFT810 + 1
                            Case "PSK"
                                mPSK10 = mPSK10 + 1
                            Case "RTTY"
                                mRTTY10 = mRTTY10 + 1
                            Case "SSB"
                                mSSB10 = mSSB10 + 1
                            Case Else
                                m10Others = m10Others + 1
                        End Select
                    Case "6m"
                        total6 = total6 + 1
                        Select Case strMode
                            Case "CW"
                                mCW6 = mCW6 + 1
                            Case "MFSK"
                                mFT46 = mFT46 + 1
                            Case "FT8"
                                mFT86 = mFT86 + 1
                            Case "PSK"
                                mPSK6 = mPSK6 + 1
                            Case "RTTY"
                                mRTTY6 = mRTTY6 + 1
                            Case "SSB"
                                mSSB6 = mSSB6 + 1
                            Case Else
                                m6Others = m6Others + 1
                        End Select
                    ' A band outside the ten named adds to no band total and no band mode counter
                    ' here. In the mode summary it goes to that mode's mOthers counter instead.
                    Case Else
                End Select

                'Summary each Mode
                Select Case If(strMode = "MFSK" And strSubMode <> "FT4", "Others", strMode)
                    ' Mode summary: for each mode this raises its per-band counter, its overall
                    ' count, and its own and shared award lists. A band outside the ten listed
                    ' goes to mOthers<mode>. An MFSK record whose submode is not FT4 goes to Others.
                    Case "CW"
                        ' This branch, like the FT8, PSK, RTTY and SSB branches, raises one
                        ' per-band counter and the mode's total. Then, for each award, it adds to
                        ' the mode's own list and then to the shared Total list. Each list is a
                        ' string of keys separated by vbCrLf. A key is appended and counted only
                        ' when InStr does not find it already in that list.
                        Select Case strBand
                            Case "160m"
                                m160CW = m160CW + 1
                            Case "80m"
                                m80CW = m80CW + 1
                            Case "40m"
                                m40CW = m40CW + 1
                            Case "30m"
                                m30CW = m30CW + 1
                            Case "20m"
                                m20CW = m20CW + 1
                            Case "17m"
                                m17CW = m17CW + 1
                            Case "15m"
                                m15CW = m15CW + 1
                            Case "12m"
                                m12CW = m12CW + 1
                            Case "10m"
                                m10CW = m10CW + 1
                            Case "6m"
                                m6CW = m6CW + 1
                            Case Else
                                mOthersCW = mOthersCW + 1
                        End Select
                        totalAllCW = totalAllCW + 1
                        ' The DXCC key is tested separately against the mode list and
                        ' tempDXCCTotal. A key first met on CW and later on FT8 therefore raises
                        ' totalDXCCCW and totalDXCCFT8 once each, but totalDXCCTotal only once.
                        If InStr(tempDXCCCW, strDXCC) = 0 Then
                            tempDXCCCW = tempDXCCCW + strDXCC + vbCrLf
                            totalDXCCCW = totalDXCCCW + 1
                        End If
                        If InStr(tempDXCCTotal, strDXCC) = 0 Then
                            tempDXCCTotal = tempDXCCTotal + strDXCC + vbCrLf
                            totalDXCCTotal = totalDXCCTotal + 1
                        End If
                        ' A zone of "00" is never recorded, here or in any other branch. For
                        ' example, <CQZ:1>0 pads to "00" and adds to no WAZ list or count.
                        If InStr(tempWAZCW, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZCW = tempWAZCW + strWAZ + vbCrLf
                            totalWAZCW = totalWAZCW + 1
                        End If
                        If InStr(tempWAZTotal, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZTotal = tempWAZTotal + strWAZ + vbCrLf
                            totalWAZTotal = totalWAZTotal + 1
                        End If


                        ' State, continent and grid keys are recorded only when not empty. A
                        ' record outside the three DXCC values, without a usable CONT tag, or
                        ' without a GRIDSQUARE tag adds nothing to the matching lists.
                        If strWAS <> "" And InStr(tempWASCW, strWAS) = 0 Then
                            tempWASCW = tempWASCW + strWAS + vbCrLf
                            totalWASCW = totalWASCW + 1
                        End If
                        If strWAS <> "" And InStr(tempWASTotal, strWAS) = 0 Then
                            tempWASTotal = tempWASTotal + strWAS + vbCrLf
                            totalWASTotal = totalWASTotal + 1
                        End If

                        ' strWAC has already been limited to six continents, so no WAC list, in
                        ' this branch or any other, ever holds "AN".
                        If strWAC <> "" And InStr(tempWACCW, strWAC) = 0 Then
                            tempWACCW = tempWACCW + strWAC + vbCrLf
                            totalWACCW = totalWACCW + 1
                        End If
                        If strWAC <> "" And InStr(tempWACTotal, strWAC) = 0 Then
                            tempWACTotal = tempWACTotal + strWAC + vbCrLf
                            totalWACTotal = totalWACTotal + 1
                        End If
                        ' Grid keys are four characters, so two grids that share their first four
                        ' characters count as one grid in every GRID list.
                        If strGRID <> "" And InStr(tempGRIDCW, strGRID) = 0 Then
                            tempGRIDCW = tempGRIDCW + strGRID + vbCrLf
                            totalGRIDCW = totalGRIDCW + 1
                            ' Only the CW branch adds to Form6.ListBox4, and only when the grid is
                            ' new to tempGRIDCW. ListBox4 therefore gets one entry per new CW
                            ' grid, written as grid, space, call, using the call of the first CW
                            ' record on that grid. It is not cleared in this method.
                            Form6.ListBox4.Items.Add(strGRID + " " + strCall)
                        End If
                        If strGRID <> "" And InStr(tempGRIDtotal, strGRID) = 0 Then
                            tempGRIDtotal = tempGRIDtotal + strGRID + vbCrLf
                            totalGRIDtotal = totalGRIDtotal + 1
                        End If

                        'FT4
                    Case "MFSK"
                        ' Only MFSK records whose submode is FT4 reach this branch; the others are
                        ' counted in the Others branch. In the band summary above, every MFSK
                        ' record is counted in total<band> and in mFT4<band>, whatever its
                        ' submode. The two tables can therefore disagree for MFSK.
                        If strSubMode = "FT4" Then
                            ' This branch takes the same steps as the CW branch, into the FT4
                            ' counters and lists, except that no grid is added to ListBox4.
                            Select Case strBand
                                Case "160m"
                                    m160FT4 = m160FT4 + 1
                                Case "80m"
                                    m80FT4 = m80FT4 + 1
                                Case "40m"
                                    m40FT4 = m40FT4 + 1
                                Case "30m"
                                    m30FT4 = m30FT4 + 1
                                Case "20m"
                                    m20FT4 = m20FT4 + 1
                                Case "17m"
                                    m17FT4 = m17FT4 + 1
                                Case "15m"
                                    m15FT4 = m15FT4 + 1
                                Case "12m"
                                    m12FT4 = m12FT4 + 1
                                Case "10m"
                                    m10FT4 = m10FT4 + 1
                                Case "6m"
                                    m6FT4 = m6FT4 + 1
                                Case Else
                                    mOthersFT4 = mOthersFT4 + 1
                            End Select
                            totalAllFT4 = totalAllFT4 + 1
                            If InStr(tempDXCCFT4, strDXCC) = 0 Then
                                tempDXCCFT4 = tempDXCCFT4 + strDXCC + vbCrLf
                                totalDXCCFT4 = totalDXCCFT4 + 1
                            End If
                            ' tempDXCCTotal is shared by all six mode branches. Whichever branch
                            ' meets a DXCC key first this year is the one that adds it to
                            ' totalDXCCTotal, and later branches find it and skip it.
                            If InStr(tempDXCCTotal, strDXCC) = 0 Then
                                tempDXCCTotal = tempDXCCTotal + strDXCC + vbCrLf
                                totalDXCCTotal = totalDXCCTotal + 1
                            End If
                            If InStr(tempWAZFT4, strWAZ) = 0 And strWAZ <> "00" Then
                                tempWAZFT4 = tempWAZFT4 + strWAZ + vbCrLf
                                totalWAZFT4 = totalWAZFT4 + 1
                            End If
                            If InStr(tempWAZTotal, strWAZ) = 0 And strWAZ <> "00" Then
                                tempWAZTotal = tempWAZTotal + strWAZ + vbCrLf
                                totalWAZTotal = totalWAZTotal + 1
                            End If


                            If strWAS <> "" And InStr(tempWASFT4, strWAS) = 0 Then
                                tempWASFT4 = tempWASFT4 + strWAS + vbCrLf
                                totalWASFT4 = totalWASFT4 + 1
                            End If
                            If strWAS <> "" And InStr(tempWASTotal, strWAS) = 0 Then
                                tempWASTotal = tempWASTotal + strWAS + vbCrLf
                                totalWASTotal = totalWASTotal + 1
                            End If

                            If strWAC <> "" And InStr(tempWACFT4, strWAC) = 0 Then
                                tempWACFT4 = tempWACFT4 + strWAC + vbCrLf
                                totalWACFT4 = totalWACFT4 + 1
                            End If
                            If strWAC <> "" And InStr(tempWACTotal, strWAC) = 0 Then
                                tempWACTotal = tempWACTotal + strWAC + vbCrLf
                                totalWACTotal = totalWACTotal + 1
                            End If
                            If strGRID <> "" And InStr(tempGRIDFT4, strGRID) = 0 Then
                                tempGRIDFT4 = tempGRIDFT4 + strGRID + vbCrLf
                                totalGRIDFT4 = totalGRIDFT4 + 1
                            End If
                            If strGRID <> "" And InStr(tempGRIDtotal, strGRID) = 0 Then
                                tempGRIDtotal = tempGRIDtotal + strGRID + vbCrLf
                                totalGRIDtotal = totalGRIDtotal + 1
                            End If
                        End If

                    'FT8
                    Case "FT8"

                        ' FT8 here means a MODE value of FT8. An MFSK record whose submode is FT8
                        ' goes to Others, so these counters hold only records tagged with MODE
                        ' FT8.
                        Select Case strBand
                            Case "160m"
                                m160FT8 = m160FT8 + 1
                            Case "80m"
                                m80FT8 = m80FT8 + 1
                            Case "40m"
                                m40FT8 = m40FT8 + 1
                            Case "30m"
                                m30FT8 = m30FT8 + 1
                            Case "20m"
                                m20FT8 = m20FT8 + 1
                            Case "17m"
                                m17FT8 = m17FT8 + 1
                            Case "15m"
                                m15FT8 = m15FT8 + 1
                            Case "12m"
                                m12FT8 = m12FT8 + 1
                            Case "10m"
                                m10FT8 = m10FT8 + 1
                            Case "6m"
                                m6FT8 = m6FT8 + 1
                            Case Else
                                mOthersFT8 = mOthersFT8 + 1
                        End Select
                        totalAllFT8 = totalAllFT8 + 1
                        If InStr(tempDXCCFT8, strDXCC) = 0 Then
                            tempDXCCFT8 = tempDXCCFT8 + strDXCC + vbCrLf
                            totalDXCCFT8 = totalDXCCFT8 + 1
                        End If
                        If InStr(tempDXCCTotal, strDXCC) = 0 Then
                            tempDXCCTotal = tempDXCCTotal + strDXCC + vbCrLf
                            totalDXCCTotal = totalDXCCTotal + 1
                        End If
                        If InStr(tempWAZFT8, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZFT8 = tempWAZFT8 + strWAZ + vbCrLf
                            totalWAZFT8 = totalWAZFT8 + 1
                        End If
                        If InStr(tempWAZTotal, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZTotal = tempWAZTotal + strWAZ + vbCrLf
                            totalWAZTotal = totalWAZTotal + 1
                        End If


                        If strWAS <> "" And InStr(tempWASFT8, strWAS) = 0 Then
                            tempWASFT8 = tempWASFT8 + strWAS + vbCrLf
                            totalWASFT8 = totalWASFT8 + 1
                        End If
                        If strWAS <> "" And InStr(tempWASTotal, strWAS) = 0 Then
                            tempWASTotal = tempWASTotal + strWAS + vbCrLf
                            totalWASTotal = totalWASTotal + 1
                        End If

                        If strWAC <> "" And InStr(tempWACFT8, strWAC) = 0 Then
                            tempWACFT8 = tempWACFT8 + strWAC + vbCrLf
                            totalWACFT8 = totalWACFT8 + 1
                        End If
                        If strWAC <> "" And InStr(tempWACTotal, strWAC) = 0 Then
                            tempWACTotal = tempWACTotal + strWAC + vbCrLf
                            totalWACTotal = totalWACTotal + 1
                        End If
                        ' As in every branch other than CW, a new FT8 grid is added to the FT8 and
                        ' Total lists only, and not to ListBox4.
                        If strGRID <> "" And InStr(tempGRIDFT8, strGRID) = 0 Then
                            tempGRIDFT8 = tempGRIDFT8 + strGRID + vbCrLf
                            totalGRIDFT8 = totalGRIDFT8 + 1
                        End If

                        If strGRID <> "" And InStr(tempGRIDtotal, strGRID) = 0 Then
                            tempGRIDtotal = tempGRIDtotal + strGRID + vbCrLf
                            totalGRIDtotal = totalGRIDtotal + 1
                        End If


                        'PSK
                    Case "PSK"
                        ' PSK records are counted together whatever their submode. The submode is
                        ' used only for the tempPSK list filled just after the mode total.
                        Select Case strBand
                            Case "160m"
                                m160PSK = m160PSK + 1
                            Case "80m"
                                m80PSK = m80PSK + 1
                            Case "40m"
                                m40PSK = m40PSK + 1
                            Case "30m"
                                m30PSK = m30PSK + 1
                            Case "20m"
                                m20PSK = m20PSK + 1
                            Case "17m"
                                m17PSK = m17PSK + 1
                            Case "15m"
                                m15PSK = m15PSK + 1
                            Case "12m"
                                m12PSK = m12PSK + 1
                            Case "10m"
                                m10PSK = m10PSK + 1
                            Case "6m"
                                m6PSK = m6PSK + 1
                            Case Else
                                mOthersPSK = mOthersPSK + 1
                        End Select
                        totalAllPSK = totalAllPSK + 1
                        ' Each PSK submode of the year (PSK31, PSK63 ...) is noted once for Button3's window.
                        If posSubMode <> 0 And InStr(tempPSK, strSubMode) = 0 Then tempPSK = tempPSK + strSubMode + " "
                        If InStr(tempDXCCPSK, strDXCC) = 0 Then
                            tempDXCCPSK = tempDXCCPSK + strDXCC + vbCrLf
                            totalDXCCPSK = totalDXCCPSK + 1
                        End If

                        If InStr(tempDXCCTotal, strDXCC) = 0 Then
                            tempDXCCTotal = tempDXCCTotal + strDXCC + vbCrLf
                            totalDXCCTotal = totalDXCCTotal + 1
                        End If
                        If InStr(tempWAZPSK, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZPSK = tempWAZPSK + strWAZ + vbCrLf
                            totalWAZPSK = totalWAZPSK + 1
                        End If
                        If InStr(tempWAZTotal, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZTotal = tempWAZTotal + strWAZ + vbCrLf
                            totalWAZTotal = totalWAZTotal + 1
                        End If


                        If strWAS <> "" And InStr(tempWASPSK, strWAS) = 0 Then
                            tempWASPSK = tempWASPSK + strWAS + vbCrLf
                            totalWASPSK = totalWASPSK + 1
                        End If
                        If strWAS <> "" And InStr(tempWASTotal, strWAS) = 0 Then
                            tempWASTotal = tempWASTotal + strWAS + vbCrLf
                            totalWASTotal = totalWASTotal + 1
                        End If

                        If strWAC <> "" And InStr(tempWACPSK, strWAC) = 0 Then
                            tempWACPSK = tempWACPSK + strWAC + vbCrLf
                            totalWACPSK = totalWACPSK + 1
                        End If
                        If strWAC <> "" And InStr(tempWACTotal, strWAC) = 0 Then
                            tempWACTotal = tempWACTotal + strWAC + vbCrLf
                            totalWACTotal = totalWACTotal + 1
                        End If
                        If strGRID <> "" And InStr(tempGRIDPSK, strGRID) = 0 Then
                            tempGRIDPSK = tempGRIDPSK + strGRID + vbCrLf
                            totalGRIDPSK = totalGRIDPSK + 1
                        End If

                        If strGRID <> "" And InStr(tempGRIDtotal, strGRID) = 0 Then
                            tempGRIDtotal = tempGRIDtotal + strGRID + vbCrLf
                            totalGRIDtotal = totalGRIDtotal + 1
                        End If

                        'RTTY
                    Case "RTTY"
                        ' Only a MODE value of RTTY lands here, with no submode test. The steps
                        ' match those of the CW branch, apart from ListBox4.
                        Select Case strBand
                            Case "160m"
                                m160RTTY = m160RTTY + 1
                            Case "80m"
                                m80RTTY = m80RTTY + 1
                            Case "40m"
                                m40RTTY = m40RTTY + 1
                            Case "30m"
                                m30RTTY = m30RTTY + 1
                            Case "20m"
                                m20RTTY = m20RTTY + 1
                            Case "17m"
                                m17RTTY = m17RTTY + 1
                            Case "15m"
                                m15RTTY = m15RTTY + 1
                            Case "12m"
                                m12RTTY = m12RTTY + 1
                            Case "10m"
                                m10RTTY = m10RTTY + 1
                            Case "6m"
                                m6RTTY = m6RTTY + 1
                            Case Else
                                mOthersRTTY = mOthersRTTY + 1
                        End Select
                        totalAllRTTY = totalAllRTTY + 1
                        If InStr(tempDXCCRTTY, strDXCC) = 0 Then
                            tempDXCCRTTY = tempDXCCRTTY + strDXCC + vbCrLf
                            totalDXCCRTTY = totalDXCCRTTY + 1
                        End If
                        If InStr(tempDXCCTotal, strDXCC) = 0 Then
                            tempDXCCTotal = tempDXCCTotal + strDXCC + vbCrLf
                            totalDXCCTotal = totalDXCCTotal + 1
                        End If
                        If InStr(tempWAZRTTY, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZRTTY = tempWAZRTTY + strWAZ + vbCrLf
                            totalWAZRTTY = totalWAZRTTY + 1
                        End If
                        If InStr(tempWAZTotal, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZTotal = tempWAZTotal + strWAZ + vbCrLf
                            totalWAZTotal = totalWAZTotal + 1
                        End If


                        If strWAS <> "" And InStr(tempWASRTTY, strWAS) = 0 Then
                            tempWASRTTY = tempWASRTTY + strWAS + vbCrLf
                            totalWASRTTY = totalWASRTTY + 1
                        End If
                        If strWAS <> "" And InStr(tempWASTotal, strWAS) = 0 Then
                            tempWASTotal = tempWASTotal + strWAS + vbCrLf
                            totalWASTotal = totalWASTotal + 1
                        End If

                        If strWAC <> "" And InStr(tempWACRTTY, strWAC) = 0 Then
                            tempWACRTTY = tempWACRTTY + strWAC + vbCrLf
                            totalWACRTTY = totalWACRTTY + 1
                        End If
                        If strWAC <> "" And InStr(tempWACTotal, strWAC) = 0 Then
                            tempWACTotal = tempWACTotal + strWAC + vbCrLf
                            totalWACTotal = totalWACTotal + 1
                        End If
                        If strGRID <> "" And InStr(tempGRIDRTTY, strGRID) = 0 Then
                            tempGRIDRTTY = tempGRIDRTTY + strGRID + vbCrLf
                            totalGRIDRTTY = totalGRIDRTTY + 1
                        End If
                        If strGRID <> "" And InStr(tempGRIDtotal, strGRID) = 0 Then
                            tempGRIDtotal = tempGRIDtotal + strGRID + vbCrLf
                            totalGRIDtotal = totalGRIDtotal + 1
                        End If

                        'SSB
                    Case "SSB"
                        ' Only a MODE value of SSB lands here. Any other mode text, AM or FM for
                        ' example, goes to the Others branch.
                        Select Case strBand
                            Case "160m"
                                m160SSB = m160SSB + 1
                            Case "80m"
                                m80SSB = m80SSB + 1
                            Case "40m"
                                m40SSB = m40SSB + 1
                            Case "30m"
                                m30SSB = m30SSB + 1
                            Case "20m"
                                m20SSB = m20SSB + 1
                            Case "17m"
                                m17SSB = m17SSB + 1
                            Case "15m"
                                m15SSB = m15SSB + 1
                            Case "12m"
                                m12SSB = m12SSB + 1
                            Case "10m"
                                m10SSB = m10SSB + 1
                            Case "6m"
                                m6SSB = m6SSB + 1
                            Case Else
                                mOthersSSB = mOthersSSB + 1
                        End Select
                        totalAllSSB = totalAllSSB + 1
                        If InStr(tempDXCCSSB, strDXCC) = 0 Then
                            tempDXCCSSB = tempDXCCSSB + strDXCC + vbCrLf
                            totalDXCCSSB = totalDXCCSSB + 1
                        End If
                        If InStr(tempDXCCTotal, strDXCC) = 0 Then
                            tempDXCCTotal = tempDXCCTotal + strDXCC + vbCrLf
                            totalDXCCTotal = totalDXCCTotal + 1
                        End If
                        If InStr(tempWAZSSB, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZSSB = tempWAZSSB + strWAZ + vbCrLf
                            totalWAZSSB = totalWAZSSB + 1
                        End If
                        If InStr(tempWAZTotal, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZTotal = tempWAZTotal + strWAZ + vbCrLf
                            totalWAZTotal = totalWAZTotal + 1
                        End If

                        If strWAS <> "" And InStr(tempWASSSB, strWAS) = 0 Then
                            tempWASSSB = tempWASSSB + strWAS + vbCrLf
                            totalWASSSB = totalWASSSB + 1
                        End If
                        If strWAS <> "" And InStr(tempWASTotal, strWAS) = 0 Then
                            tempWASTotal = tempWASTotal + strWAS + vbCrLf
                            totalWASTotal = totalWASTotal + 1
                        End If

                        If strWAC <> "" And InStr(tempWACSSB, strWAC) = 0 Then
                            tempWACSSB = tempWACSSB + strWAC + vbCrLf
                            totalWACSSB = totalWACSSB + 1
                        End If
                        If strWAC <> "" And InStr(tempWACTotal, strWAC) = 0 Then
                            tempWACTotal = tempWACTotal + strWAC + vbCrLf
                            totalWACTotal = totalWACTotal + 1
                        End If

                        If strGRID <> "" And InStr(tempGRIDSSB, strGRID) = 0 Then
                            tempGRIDSSB = tempGRIDSSB + strGRID + vbCrLf
                            totalGRIDSSB = totalGRIDSSB + 1
                        End If

                        If strGRID <> "" And InStr(tempGRIDtotal, strGRID) = 0 Then
                            tempGRIDtotal = tempGRIDtotal + strGRID + vbCrLf
                            totalGRIDtotal = totalGRIDtotal + 1
                        End If


                    ' Others collects every mode not matched above, plus MFSK without an FT4
                    ' submode. This branch raises no per-band counters. The per-band counts for
                    ' these modes are the m<band>Others counters raised in the band summary, and
                    ' those do not include MFSK records.
                    Case Else

                        ' totalAllOthers counts each record of this year that reached the mode
                        ' summary and is not CW, FT4, FT8, PSK, RTTY or SSB.
                        totalAllOthers = totalAllOthers + 1
                        If InStr(tempDXCCOthers, strDXCC) = 0 Then
                            tempDXCCOthers = tempDXCCOthers + strDXCC + vbCrLf
                            totalDXCCOthers = totalDXCCOthers + 1
                        End If
                        If InStr(tempDXCCTotal, strDXCC) = 0 Then
                            tempDXCCTotal = tempDXCCTotal + strDXCC + vbCrLf
                            totalDXCCTotal = totalDXCCTotal + 1
                        End If
                        If InStr(tempWAZOthers, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZOthers = tempWAZOthers + strWAZ + vbCrLf
                            totalWAZOthers = totalWAZOthers + 1
                        End If
                        If InStr(tempWAZTotal, strWAZ) = 0 And strWAZ <> "00" Then
                            tempWAZTotal = tempWAZTotal + strWAZ + vbCrLf
                            totalWAZTotal = totalWAZTotal + 1
                        End If
                        If strWAS <> "" And InStr(tempWASOthers, strWAS) = 0 Then
                            tempWASOthers = tempWASOthers + strWAS + vbCrLf
                            totalWASOthers = totalWASOthers + 1
                        End If
                        If strWAS <> "" And InStr(tempWASTotal, strWAS) = 0 Then
                            tempWASTotal = tempWASTotal + strWAS + vbCrLf
                            totalWASTotal = totalWASTotal + 1
                        End If
                        If strWAC <> "" And InStr(tempWACOthers, strWAC) = 0 Then
                            tempWACOthers = tempWACOthers + strWAC + vbCrLf
                            totalWACOthers = totalWACOthers + 1
                        End If
                        If strWAC <> "" And InStr(tempWACTotal, strWAC) = 0 Then
                            tempWACTotal = tempWACTotal + strWAC + vbCrLf
                            totalWACTotal = totalWACTotal + 1
                        End If
                        If strGRID <> "" And InStr(tempGRIDOthers, strGRID) = 0 Then
                            tempGRIDOthers = tempGRIDOthers + strGRID + vbCrLf
                            totalGRIDOthers = totalGRIDOthers + 1
                        End If
                        If strGRID <> "" And InStr(tempGRIDtotal, strGRID) = 0 Then
                            tempGRIDtotal = tempGRIDtotal + strGRID + vbCrLf
                            totalGRIDtotal = totalGRIDtotal + 1
                        End If
                End Select


                'continent
                Select Case strWAC2
                    ' Continent totals count QSOs, not distinct continents. Each qualifying record
                    ' of this year with a recognised CONT value adds one, so in one pass they rise
                    ' by at most as much as totalYear. Records whose CONT tag is missing or holds
                    ' any other value add nothing.
                    Case "AF"
                        totalAF = totalAF + 1
                    Case "AS"
                        totalAS = totalAS + 1
                    Case "EU"
                        totalEU = totalEU + 1
                    Case "NA"
                        totalNA = totalNA + 1
                    Case "OC"
                        totalOC = totalOC + 1
                    Case "SA"
                        totalSA = totalSA + 1
                    Case "AN"
                        totalAN = totalAN + 1
                End Select

                'check
                Check()
                ' Check and then CountBandMonth run once for each record that passed the
                ' CALL/QSO_DATE guard. They run after every tally above, while strLine and the
                ' parsed str* fields still hold this record's values. They are not called for
                ' records of other years or for records missing either tag.
                CountBandMonth()

            End If
' Target of every GoTo NextLine above, used to skip to the next line: a blank line, a line without
' <EOR> still being gathered, or a record of another year.
NextLine:
        End While
        ' File number 1 is released here, so a later call to ReadADIF can open it again. Apart
        ' from the early return on a failed open, this is the only place the file is closed.
        FileClose(1)

        ' By now ComboBox1 holds every year found. Its text is set back to strThisYear, the year
        ' the band, mode and award tallies were made for.
        ComboBox1.Text = strThisYear

        ' ShowTable runs once, after the whole file has been read, so it sees the final counts of
        ' this pass.
        ShowTable()


    End Sub

    ''' <summary>
    ''' Adds one all-time QSO to a mode, and counts the record's DXCC key once in that mode's list
    ''' and once in the mixed list.
    ''' </summary>
    Private Sub CountAllTime(ByRef totalAllTime As Integer, ByRef DXCCtemp As String, ByRef DXCCtotalAllTime As Integer)
        ' All three values are passed ByRef, so the caller's own fields change. The QSO counter
        ' rises by one on every call. The mode's DXCC list grows, and its count rises, only when
        ' InStr does not find the key already in that list.
        totalAllTime = totalAllTime + 1
        ' strDXCC comes from the class field, not from a parameter. This must therefore be called
        ' after the record's DXCC key has been parsed and padded, as ReadADIF does before its
        ' all-time Select.
        If InStr(DXCCtemp, strDXCC) = 0 Then
            DXCCtemp = DXCCtemp + strDXCC + vbCrLf
            DXCCtotalAllTime = DXCCtotalAllTime + 1
        End If
        ' DXCCtempMix and DXCCtotalAllTimeMix are shared by every mode's call, so a DXCC key
        ' counts once in the mixed total however many modes it was worked in. A key met first on
        ' CW and later on SSB raises DXCCtotalAllTimeCW and DXCCtotalAllTimeSSB once each, but
        ' DXCCtotalAllTimeMix only once. None of these lists is reset here or in ReadADIF.
        If InStr(DXCCtempMix, strDXCC) = 0 Then
            DXCCtempMix = DXCCtempMix + strDXCC + vbCrLf
            DXCCtotalAllTimeMix = DXCCtotalAllTimeMix + 1
        End If
    End Sub

End Class
