Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one to at most one tally, chosen by the current values of strMonth and strBand. The
    ''' caller must set both before each call. Calling again for the same contact counts it twice,
    ''' since nothing here tracks which contacts were already counted.
    ''' </summary>
    Private Sub CountBandMonth()
        ' strMonth must be a two-digit, zero-padded month from "01" to "12". A value such as "1",
        ' "13" or an empty string matches no case, and the call then changes no tally.
        Select Case strMonth
            ' Only the first Case whose text equals strMonth runs, and Visual Basic does not fall
            ' through to the next Case, so each call enters at most one month block. The match is
            ' on the whole text, so " 01" with a leading space also misses.
            Case "01"
                ' strBand must be one of the ten spellings listed below, such as "20m". Any other
                ' band, such as "60m" or "2m", matches no case and is not counted, so adding a
                ' band means adding a case under all twelve months.
                Select Case strBand
                    Case "160m"
                        ' Each tally is named by band, then month: strMonth "03" with strBand
                        ' "20m" adds one to m20_03.
                        m160_01 += 1
                    ' The band cases test distinct strings, so their order changes nothing, and a
                    ' call can reach at most one increment here. With strMonth "01" and strBand
                    ' "80m", only m80_01 grows by one.
                    Case "80m"
                        m80_01 += 1
                    Case "40m"
                        m40_01 += 1
                    Case "30m"
                        m30_01 += 1
                    Case "20m"
                        m20_01 += 1
                    Case "17m"
                        m17_01 += 1
                    Case "15m"
                        m15_01 += 1
                    Case "12m"
                        m12_01 += 1
                    Case "10m"
                        m10_01 += 1
                    ' "6m" is the only one-digit band, so its tallies are named m6_ followed by
                    ' the month, as m6_01, not m06_01.
                    Case "6m"
                        m6_01 += 1
                End Select

            ' Every month block repeats the same ten bands in the same order. A change to one
            ' block has to be made in all twelve, or that band's months will disagree.
            Case "02"
                ' Visual Basic compares a Nothing string like an empty string, so Nothing in
                ' strMonth or strBand matches no Case. The call then returns with every tally
                ' unchanged and raises no exception.
                Select Case strBand
                    Case "160m"
                        m160_02 += 1
                    Case "80m"
                        m80_02 += 1
                    Case "40m"
                        m40_02 += 1
                    Case "30m"
                        m30_02 += 1
                    Case "20m"
                        m20_02 += 1
                    Case "17m"
                        m17_02 += 1
                    Case "15m"
                        m15_02 += 1
                    Case "12m"
                        m12_02 += 1
                    Case "10m"
                        m10_02 += 1
                    Case "6m"
                        m6_02 += 1
                End Select

            ' This method only ever adds one to a tally and never lowers or clears any, so counts
            ' build up across calls.
            Case "03"
                Select Case strBand
                    Case "160m"
                        m160_03 += 1
                    Case "80m"
                        m80_03 += 1
                    Case "40m"
                        m40_03 += 1
                    Case "30m"
                        m30_03 += 1
                    Case "20m"
                        m20_03 += 1
                    Case "17m"
                        m17_03 += 1
                    Case "15m"
                        m15_03 += 1
                    Case "12m"
                        m12_03 += 1
                    Case "10m"
                        m10_03 += 1
                    Case "6m"
                        m6_03 += 1
                End Select

            ' The ten bands and twelve months give 120 tallies. One call raises their combined sum
            ' by exactly one when both values match, and by zero otherwise.
            Case "04"
                Select Case strBand
                    Case "160m"
                        m160_04 += 1
                    Case "80m"
                        m80_04 += 1
                    Case "40m"
                        m40_04 += 1
                    Case "30m"
                        m30_04 += 1
                    Case "20m"
                        m20_04 += 1
                    Case "17m"
                        m17_04 += 1
                    Case "15m"
                        m15_04 += 1
                    Case "12m"
                        m12_04 += 1
                    Case "10m"
                        m10_04 += 1
                    Case "6m"
                        m6_04 += 1
                End Select

            ' The twelve tallies of one band, such as m40_01 through m40_12, together grow by one
            ' for each call made with that band and a matching month. No field here holds a yearly
            ' total.
            Case "05"
                Select Case strBand
                    Case "160m"
                        m160_05 += 1
                    Case "80m"
                        m80_05 += 1
                    Case "40m"
                        m40_05 += 1
                    Case "30m"
                        m30_05 += 1
                    Case "20m"
                        m20_05 += 1
                    Case "17m"
                        m17_05 += 1
                    Case "15m"
                        m15_05 += 1
                    Case "12m"
                        m12_05 += 1
                    Case "10m"
                        m10_05 += 1
                    Case "6m"
                        m6_05 += 1
                End Select

            ' This method reads strMonth and strBand but never changes them. If the caller updates
            ' only strMonth, the previous contact's band is counted again under the new month.
            Case "06"
                Select Case strBand
                    Case "160m"
                        m160_06 += 1
                    Case "80m"
                        m80_06 += 1
                    Case "40m"
                        m40_06 += 1
                    Case "30m"
                        m30_06 += 1
                    Case "20m"
                        m20_06 += 1
                    Case "17m"
                        m17_06 += 1
                    Case "15m"
                        m15_06 += 1
                    Case "12m"
                        m12_06 += 1
                    Case "10m"
                        m10_06 += 1
                    Case "6m"
                        m6_06 += 1
                End Select

            ' The band test needs the trailing "m". With strBand "20", no Case matches and the
            ' contact is dropped, even with a valid month.
            Case "07"
                Select Case strBand
                    Case "160m"
                        m160_07 += 1
                    Case "80m"
                        m80_07 += 1
                    Case "40m"
                        m40_07 += 1
                    Case "30m"
                        m30_07 += 1
                    Case "20m"
                        m20_07 += 1
                    Case "17m"
                        m17_07 += 1
                    Case "15m"
                        m15_07 += 1
                    Case "12m"
                        m12_07 += 1
                    Case "10m"
                        m10_07 += 1
                    Case "6m"
                        m6_07 += 1
                End Select

            ' strBand "17m" with strMonth "08" raises m17_08 alone. The neighbouring months'
            ' fields, m17_07 and m17_09, stay as they were.
            Case "08"
                Select Case strBand
                    Case "160m"
                        m160_08 += 1
                    Case "80m"
                        m80_08 += 1
                    Case "40m"
                        m40_08 += 1
                    Case "30m"
                        m30_08 += 1
                    Case "20m"
                        m20_08 += 1
                    Case "17m"
                        m17_08 += 1
                    Case "15m"
                        m15_08 += 1
                    Case "12m"
                        m12_08 += 1
                    Case "10m"
                        m10_08 += 1
                    Case "6m"
                        m6_08 += 1
                End Select

            ' Month "09" keeps its leading zero in both the Case text and the field names, so
            ' September's 20m tally is m20_09, never m20_9.
            Case "09"
                Select Case strBand
                    Case "160m"
                        m160_09 += 1
                    Case "80m"
                        m80_09 += 1
                    Case "40m"
                        m40_09 += 1
                    Case "30m"
                        m30_09 += 1
                    Case "20m"
                        m20_09 += 1
                    Case "17m"
                        m17_09 += 1
                    Case "15m"
                        m15_09 += 1
                    Case "12m"
                        m12_09 += 1
                    Case "10m"
                        m10_09 += 1
                    Case "6m"
                        m6_09 += 1
                End Select

            ' From "10" onward the month needs no padding, but it must still be exactly these two
            ' characters, so "010" matches no Case.
            Case "10"
                Select Case strBand
                    Case "160m"
                        m160_10 += 1
                    Case "80m"
                        m80_10 += 1
                    Case "40m"
                        m40_10 += 1
                    Case "30m"
                        m30_10 += 1
                    Case "20m"
                        m20_10 += 1
                    Case "17m"
                        m17_10 += 1
                    Case "15m"
                        m15_10 += 1
                    Case "12m"
                        m12_10 += 1
                    Case "10m"
                        ' Month "10" and band "10m" are different strings tested at different
                        ' levels, so they cannot be confused. strMonth "10" with strBand "10m"
                        ' raises m10_10, the 10m tally for October.
                        m10_10 += 1
                    Case "6m"
                        m6_10 += 1
                End Select


            ' strMonth "11" with strBand "160m" raises m160_11. The 160m fields are the only ones
            ' whose band part has three digits.
            Case "11"
                Select Case strBand
                    Case "160m"
                        m160_11 += 1
                    Case "80m"
                        m80_11 += 1
                    Case "40m"
                        m40_11 += 1
                    Case "30m"
                        m30_11 += 1
                    Case "20m"
                        m20_11 += 1
                    Case "17m"
                        m17_11 += 1
                    Case "15m"
                        m15_11 += 1
                    Case "12m"
                        m12_11 += 1
                    Case "10m"
                        m10_11 += 1
                    Case "6m"
                        m6_11 += 1
                End Select

            ' December is the last month case, and there is no Case Else. A month outside "01" to
            ' "12" falls through without raising an error.
            Case "12"
                Select Case strBand
                    Case "160m"
                        m160_12 += 1
                    Case "80m"
                        m80_12 += 1
                    Case "40m"
                        m40_12 += 1
                    Case "30m"
                        m30_12 += 1
                    Case "20m"
                        m20_12 += 1
                    Case "17m"
                        m17_12 += 1
                    Case "15m"
                        m15_12 += 1
                    Case "12m"
                        ' Here the band text and the month text both read 12. strMonth "12" with
                        ' strBand "12m" raises m12_12, while strBand "12m" with strMonth "01"
                        ' raises m12_01.
                        m12_12 += 1
                    Case "10m"
                        m10_12 += 1
                    Case "6m"
                        ' This is the last increment. After any block finishes, control leaves
                        ' both Select statements, and the Sub returns with nothing to tell the
                        ' caller whether a tally changed.
                        m6_12 += 1
                End Select
        End Select

    End Sub
End Class
