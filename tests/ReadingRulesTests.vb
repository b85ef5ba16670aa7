''' <summary>Rules of ReadADIF that the year and all-time counts rest on.</summary>
Public Class ReadingRulesTests
    Inherits Form1Driver

    <Fact>
    Public Sub DxccCodesArePaddedSoThatShortCodesStayApart()
        ' Unpadded, "10" and "1" would be found inside "100" and not be counted.
        Start(WriteLog(Qso(0, 1, 1, "20m", "CW", dxcc:="100"), Qso(0, 1, 2, "20m", "CW", dxcc:="10"),
                       Qso(0, 1, 3, "20m", "CW", dxcc:="1")))

        Assert.Equal("3", CStr(Form.DataGridView2.Rows(0).Cells(0).Value))
        Assert.Equal("3", CStr(Form.DataGridView5.Rows(2).Cells(1).Value))
    End Sub

    <Fact>
    Public Sub ARecordWithoutAContinentIsNotCreditedWithTheOneBefore()
        Start(WriteLog(Qso(0, 1, 1, "20m", "CW", cont:="EU"), Qso(0, 1, 2, "20m", "CW")))

        ' AF, AS, EU, NA, OC, SA, AN
        Assert.Equal({"0", "0", "1", "0", "0", "0", "0"}, Cells(Form.DataGridView3.Rows(0), 1))
    End Sub

End Class
