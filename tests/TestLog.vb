''' <summary>
''' ADIF logs the tests write, dated from this UTC year back, as the program counts "this year".
''' </summary>
Friend Module TestLog

    Friend ReadOnly ThisYear As Integer = DateTime.UtcNow.Year
    Friend ReadOnly ThisMonth As Integer = DateTime.UtcNow.Month

    ''' <summary>One record, yearsBack years before this one; an empty value leaves its tag out.</summary>
    Friend Function Qso(yearsBack As Integer, month As Integer, day As Integer, band As String, mode As String,
                        Optional submode As String = "", Optional dxcc As String = "", Optional cont As String = "",
                        Optional cqz As String = "", Optional state As String = "", Optional grid As String = "",
                        Optional callSign As String = "K1ABC", Optional extra As String = "") As String
        Return Tag("CALL", callSign) & $"<QSO_DATE:8:D>{ThisYear - yearsBack}{month:00}{day:00} " & Tag("BAND", band) &
            Tag("MODE", mode) & Tag("SUBMODE", submode) & Tag("DXCC", dxcc) & Tag("CONT", cont) & Tag("CQZ", cqz) &
            Tag("STATE", state) & Tag("GRIDSQUARE", grid) & extra & "<EOR>"
    End Function

    Private Function Tag(name As String, value As String) As String
        Return If(value = "", "", $"<{name}:{value.Length}>{value} ")
    End Function

    ''' <summary>Writes the records after an ADIF header to a new file and returns its path.</summary>
    Friend Function WriteLog(ParamArray records As String()) As String
        Dim logPath = Path.Combine(Path.GetTempPath(), $"SummaryThisYear-{Guid.NewGuid():N}.adi")
        File.WriteAllText(logPath, "Test log" & vbCrLf & "<ADIF_VER:5>3.1.0 <EOH>" & vbCrLf & String.Join(vbCrLf, records) & vbCrLf)
        Return logPath
    End Function

    ''' <summary>The years MainLog covers, oldest first.</summary>
    Friend ReadOnly Property Years As String()
        Get
            Return {CStr(ThisYear - 2), CStr(ThisYear - 1), CStr(ThisYear)}
        End Get
    End Property

    ''' <summary>
    ''' Seventeen records over three years, in date order: four from the two years before, then
    ''' thirteen of this year with every mode column, an MFSK record that is not FT4, a state given
    ''' as DC, a record split over two lines, QSL flags and two records in this month.
    ''' </summary>
    Friend Function MainLog() As String()
        ' Date and band on one line, the call and the rest on the next.
        Dim split = Qso(0, 7, 1, "20m", "SSB", dxcc:="291", cont:="NA", cqz:="05", state:="NY", callSign:="",
                        extra:="<QSL_SENT:1>Y <QSL_RCVD:1>Y <LOTW_QSL_SENT:1>Y ")
        Dim modeAt = split.IndexOf("<MODE:")
        split = split.Substring(0, modeAt) & vbCrLf & "<CALL:5>W2SSB " & split.Substring(modeAt)
        Return {
            Qso(2, 2, 2, "40m", "CW", dxcc:="110", cont:="OC", cqz:="31", state:="HI", callSign:="KH6AA"),
            Qso(1, 5, 5, "20m", "FT8", dxcc:="339", cont:="AS", cqz:="25"),
            Qso(1, 12, 20, "160m", "CW", dxcc:="291", cont:="NA", cqz:="05", state:="TX"),
            Qso(1, 12, 21, "80m", "SSB", dxcc:="230", cont:="EU", cqz:="14"),
            Qso(0, 1, 1, "80m", "PSK", "PSK31", "150", "OC", "30"),
            Qso(0, 3, 5, "20m", "CW", dxcc:="291", cont:="NA", cqz:="05", state:="CA", grid:="FN31pr", callSign:="W1AW",
                extra:="<QSL_SENT:1>Y <QSL_RCVD:1>Y "),
            Qso(0, 3, 6, "40m", "CW", dxcc:="291", cont:="NA", cqz:="04", state:="DC", grid:="EM10", callSign:="K4XYZ",
                extra:="<QSL_SENT:1>Y <LOTW_QSL_SENT:1>Y <LOTW_QSL_RCVD:1>Y "),
            Qso(0, 3, 7, "20m", "CW", dxcc:="291", cont:="NA", cqz:="05", state:="CA", grid:="FN31", callSign:="W1BB"),
            Qso(0, 6, 15, "10m", "JT65", dxcc:="108", cont:="SA", cqz:="11", extra:="<QSL_SENT:1>Y "),
            Qso(0, 6, 16, "2m", "FM", dxcc:="13", cont:="AN", cqz:="39"),
            split,
            Qso(0, 8, 8, "30m", "RTTY", dxcc:="462", cont:="AF", cqz:="38"),
            Qso(0, ThisMonth, 1, "20m", "FT8", dxcc:="339", cont:="AS", cqz:="25", grid:="PM95"),
            Qso(0, ThisMonth, 2, "15m", "MFSK", "FT4", "230", "EU", "14"),
            Qso(0, ThisMonth, 2, "15m", "MFSK", "JS8", "1", "NA", "05"),
            Qso(0, 12, 10, "160m", "PSK", "PSK31", "150", "OC", "30"),
            Qso(0, 12, 11, "160m", "PSK", "PSK63", "150", "OC", "30")}
    End Function

End Module
