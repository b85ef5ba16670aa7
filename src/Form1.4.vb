Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one to a single counter for the record described by strMonth, strMode and strSubMode.
    ''' All twelve month blocks below are identical apart from the counter names, so a change to the
    ''' mode rules must be repeated in every month. For example, month "03" with mode "MFSK" and
    ''' submode "FT4" adds one to total03FT4 and to nothing else.
    ''' </summary>
    Private Sub Check()
        ' Check takes no parameters and reads strMonth, strMode and strSubMode from fields, so the
        ' caller must set all three for the current record before each call. Every counter it
        ' touches is also a field that Check only increments and never resets, so totals build up
        ' across calls until other code clears them.
        Select Case strMonth
            Case "01"
                ' String cases use the file's Option Compare setting. Under the default binary
                ' compare, matching is case-sensitive, so "cw" or "Ssb" is counted under Others.
                Select Case strMode
                    ' Only strMode picks the branch here. strSubMode is read in the MFSK branch
                    ' alone, so a record with mode "CW" and any submode, even "FT4", still adds
                    ' one to total01CW.
                    Case "CW"
                        total01CW = total01CW + 1
                    ' FT4 totals come only from records whose mode is MFSK and whose submode is
                    ' exactly "FT4". An MFSK record with another submode, and a record with mode
                    ' "FT4", are counted under Others.
                    Case "MFSK"
                        If strSubMode = "FT4" Then total01FT4 = total01FT4 + 1 Else total01Others = total01Others + 1
                    ' FT8 is matched on the mode itself, not on a submode as FT4 is.
                    Case "FT8"
                        total01FT8 = total01FT8 + 1
                    ' The match is whole-string equality, not a prefix test. A mode such as
                    ' "PSK31" is not equal to "PSK" and falls through to total01Others.
                    Case "PSK"
                        total01PSK = total01PSK + 1
                    Case "RTTY"
                        total01RTTY = total01RTTY + 1
                    Case "SSB"
                        total01SSB = total01SSB + 1
                    ' Catches every mode not listed above, including an empty mode or Nothing.
                    ' Nothing is compared as an empty string, so it is counted here.
                    Case Else
                        ' Every inner branch ends in exactly one increment. The seven counters for
                        ' month 01 therefore always sum to the number of calls made with strMonth
                        ' "01".
                        total01Others = total01Others + 1
                End Select
            ' Example: month "02", mode "MFSK" and an empty submode take the Else side of the If
            ' below. That adds one to total02Others and leaves total02FT4 unchanged.
            Case "02"
                Select Case strMode
                    Case "CW"
                        total02CW = total02CW + 1
                    Case "MFSK"
                        ' The submode test follows the same compare setting as the Select cases.
                        ' Under binary compare, a submode of "ft4" or "FT4 " with a trailing space
                        ' is not equal to "FT4", so the record is counted under total02Others.
                        If strSubMode = "FT4" Then total02FT4 = total02FT4 + 1 Else total02Others = total02Others + 1
                    Case "FT8"
                        total02FT8 = total02FT8 + 1
                    Case "PSK"
                        total02PSK = total02PSK + 1
                    Case "RTTY"
                        total02RTTY = total02RTTY + 1
                    Case "SSB"
                        total02SSB = total02SSB + 1
                    Case Else
                        total02Others = total02Others + 1
                End Select
            ' Example: month "03", mode "FT8" and submode "FT4" add one to total03FT8. The submode
            ' is never read outside the MFSK branch.
            Case "03"
                Select Case strMode
                    Case "CW"
                        total03CW = total03CW + 1
                    Case "MFSK"
                        If strSubMode = "FT4" Then total03FT4 = total03FT4 + 1 Else total03Others = total03Others + 1
                    Case "FT8"
                        total03FT8 = total03FT8 + 1
                    Case "PSK"
                        total03PSK = total03PSK + 1
                    Case "RTTY"
                        total03RTTY = total03RTTY + 1
                    Case "SSB"
                        total03SSB = total03SSB + 1
                    Case Else
                        total03Others = total03Others + 1
                End Select
            ' The month strings must match exactly as well. Under binary compare, " 04" or "04 "
            ' equals none of these cases, so whatever builds strMonth must trim it and zero-pad it
            ' first.
            Case "04"
                Select Case strMode
                    Case "CW"
                        total04CW = total04CW + 1
                    Case "MFSK"
                        If strSubMode = "FT4" Then total04FT4 = total04FT4 + 1 Else total04Others = total04Others + 1
                    Case "FT8"
                        total04FT8 = total04FT8 + 1
                    Case "PSK"
                        total04PSK = total04PSK + 1
                    Case "RTTY"
                        total04RTTY = total04RTTY + 1
                    Case "SSB"
                        total04SSB = total04SSB + 1
                    Case Else
                        total04Others = total04Others + 1
                End Select
            ' Example: month "05" with mode "RTTY" reaches this block and adds one to total05RTTY.
            ' The same mode in month "06" changes only total06RTTY, because each month has its own
            ' set of counters.
            Case "05"
                Select Case strMode
                    Case "CW"
                        total05CW = total05CW + 1
                    Case "MFSK"
                        If strSubMode = "FT4" Then total05FT4 = total05FT4 + 1 Else total05Others = total05Others + 1
                    Case "FT8"
                        total05FT8 = total05FT8 + 1
                    Case "PSK"
                        total05PSK = total05PSK + 1
                    Case "RTTY"
                        total05RTTY = total05RTTY + 1
                    Case "SSB"
                        total05SSB = total05SSB + 1
                    Case Else
                        total05Others = total05Others + 1
                End Select
            ' A record is counted in one month only. The outer Select stops at the first matching
            ' case, and the cases "01" through "12" cannot overlap.
            Case "06"
                Select Case strMode
                    Case "CW"
                        total06CW = total06CW + 1
                    Case "MFSK"
                        If strSubMode = "FT4" Then total06FT4 = total06FT4 + 1 Else total06Others = total06Others + 1
                    Case "FT8"
                        total06FT8 = total06FT8 + 1
                    Case "PSK"
                        total06PSK = total06PSK + 1
                    Case "RTTY"
                        total06RTTY = total06RTTY + 1
                    Case "SSB"
                        total06SSB = total06SSB + 1
                    Case Else
                        total06Others = total06Others + 1
                End Select
            Case "07"
                Select Case strMode
                    Case "CW"
                        total07CW = total07CW + 1
                    Case "MFSK"
                        If strSubMode = "FT4" Then total07FT4 = total07FT4 + 1 Else total07Others = total07Others + 1
                    Case "FT8"
                        total07FT8 = total07FT8 + 1
                    Case "PSK"
                        total07PSK = total07PSK + 1
                    Case "RTTY"
                        total07RTTY = total07RTTY + 1
                    Case "SSB"
                        total07SSB = total07SSB + 1
                    Case Else
                        total07Others = total07Others + 1
                End Select
            ' Within a month, the order of the inner cases does not affect any result, because the
            ' mode strings they test are all distinct.
            Case "08"
                Select Case strMode
                    Case "CW"
                        total08CW = total08CW + 1
                    Case "MFSK"
                        If strSubMode = "FT4" Then total08FT4 = total08FT4 + 1 Else total08Others = total08Others + 1
                    Case "FT8"
                        total08FT8 = total08FT8 + 1
                    Case "PSK"
                        total08PSK = total08PSK + 1
                    Case "RTTY"
                        total08RTTY = total08RTTY + 1
                    Case "SSB"
                        total08SSB = total08SSB + 1
                    Case Else
                        total08Others = total08Others + 1
                End Select
            Case "09"
                Select Case strMode
                    Case "CW"
                        total09CW = total09CW + 1
                    Case "MFSK"
                        If strSubMode = "FT4" Then total09FT4 = total09FT4 + 1 Else total09Others = total09Others + 1
                    Case "FT8"
                        total09FT8 = total09FT8 + 1
                    Case "PSK"
                        total09PSK = total09PSK + 1
                    Case "RTTY"
                        total09RTTY = total09RTTY + 1
                    Case "SSB"
                        total09SSB = total09SSB + 1
                    Case Else
                        total09Others = total09Others + 1
                End Select
            Case "10"
                Select Case strMode
                    Case "CW"
                        total10CW = total10CW + 1
                    Case "MFSK"
                        ' In every month, the one-line If form puts both the FT4 and the Others
                        ' increments on this line. Moving either one to a separate line needs the
                        ' block If form, or the Else part would stop being conditional.
                        If strSubMode = "FT4" Then total10FT4 = total10FT4 + 1 Else total10Others = total10Others + 1
                    Case "FT8"
                        total10FT8 = total10FT8 + 1
                    Case "PSK"
                        total10PSK = total10PSK + 1
                    Case "RTTY"
                        total10RTTY = total10RTTY + 1
                    Case "SSB"
                        total10SSB = total10SSB + 1
                    Case Else
                        total10Others = total10Others + 1
                End Select
            Case "11"
                Select Case strMode
                    Case "CW"
                        total11CW = total11CW + 1
                    Case "MFSK"
                        If strSubMode = "FT4" Then total11FT4 = total11FT4 + 1 Else total11Others = total11Others + 1
                    Case "FT8"
                        total11FT8 = total11FT8 + 1
                    Case "PSK"
                        total11PSK = total11PSK + 1
                    Case "RTTY"
                        total11RTTY = total11RTTY + 1
                    Case "SSB"
                        total11SSB = total11SSB + 1
                    Case Else
                        total11Others = total11Others + 1
                End Select
            ' "12" is the last accepted month. The outer Select has no Case Else, so a strMonth
            ' such as "1", "13", "" or Nothing matches nothing. The call then returns with no
            ' counter changed, and that record appears in no total, not even an Others counter.
            Case "12"
                Select Case strMode
                    Case "CW"
                        total12CW = total12CW + 1
                    Case "MFSK"
                        If strSubMode = "FT4" Then total12FT4 = total12FT4 + 1 Else total12Others = total12Others + 1
                    Case "FT8"
                        total12FT8 = total12FT8 + 1
                    Case "PSK"
                        total12PSK = total12PSK + 1
                    Case "RTTY"
                        total12RTTY = total12RTTY + 1
                    Case "SSB"
                        total12SSB = total12SSB + 1
                    Case Else
                        ' This is the last increment in the method. After it, both Select blocks
                        ' end and Check returns without producing any value, so callers must read
                        ' the updated counter fields directly.
                        total12Others = total12Others + 1
                End Select
        End Select
    End Sub

End Class
