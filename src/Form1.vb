' Declares the instance state of Form1, a Windows Forms form, followed by designer-style control
' fields for a grid, list box, button, menu items, radio buttons, charts and a context menu. The
' state is hundreds of counters, position and length integers, and string buffers. They are
' grouped by the names CW, FT4, FT8, PSK, RTTY, SSB and Others; under the headings DXCC, WAZ, WAS,
' WAC and Grid; by month 01–12; by band 160 down to 6; and by day 01–31. Many Integer totals have
' a same-suffixed String beside them. Because the class is Partial and these are instance fields,
' every method of Form1 shares them for the form's lifetime. Each starts at its type's default (0,
' False or Nothing) and keeps its last value, so any recount must zero a counter first or the
' earlier pass carries over.
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These String fields start as Nothing. VB's &amp; operator and Len treat Nothing as an empty
    ''' string, but calling an instance member such as .Length or .Substring on one before it is
    ''' assigned throws NullReferenceException.
    ''' </summary>
    Dim FileADIF As String
    Dim FileName As String
    Dim FileTitle As String
    ''' <summary>
    ''' numAll is a 64-bit Long, so it can count past Integer's ceiling of 2,147,483,647 without
    ''' raising OverflowException.
    ''' </summary>
    Dim numAll As Long
    ''' <summary>
    ''' This per-mode Long set ends with totalMonth and totalAll. They are independent fields, so
    ''' totalMonth equals the sum of the seven mode fields only if code assigns it that way, and
    ''' each must be reset on its own before a recount.
    ''' </summary>
    Dim totalMonthCW As Long
    Dim totalMonthFT4 As Long
    Dim totalMonthFT8 As Long
    Dim totalMonthPSK As Long
    Dim totalMonthRTTY As Long
    Dim totalMonthSSB As Long
    Dim totalMonthOthers As Long
    Dim totalMonth As Long
    Dim totalAll As Long
    ''' <summary>
    ''' totalThisMonth and totalYear are Integer while the month counters above are Long. Moving a
    ''' Long into them is a narrowing conversion that needs CInt under Option Strict On. It throws
    ''' OverflowException once the value passes 2,147,483,647; for example, 2,147,483,648 fails.
    ''' </summary>
    Dim totalThisMonth As Integer
    Dim totalYear As Integer

    'QSO Year & Month Summary
    Dim strLine As String
    ''' <summary>
    ''' These are scratch strings held as fields rather than locals. A value one method leaves here
    ''' is still present when another method reads it, so assign before reading.
    ''' </summary>
    Dim strTemp As String
    Dim strTemp2 As String
    ''' <summary>
    ''' tempYear and tempMonth hold text, not numbers. Compared as strings, "09" sorts before "10"
    ''' but "9" sorts after "10", so order checks on them depend on consistent zero padding.
    ''' </summary>
    Dim tempYear As String
    Dim tempMonth As String
    ''' <summary>
    ''' Each pos/len Integer pair has a str String beside it: call, date, mode, submode and band
    ''' here, with matching sets under the later headings. VB's Mid is 1-based while
    ''' String.Substring is 0-based. A start of 10 with length 4 is Mid(s, 10, 4) but s.Substring(9,
    ''' 4) for the same four characters.
    ''' </summary>
    Dim posCall As Integer
    Dim lenCall As Integer
    Dim strCall As String
    Dim posDate As Integer
    Dim strDate As String
    Dim strYear As String
    Dim posMode As Integer
    Dim lenMode As Integer
    Dim strMode As String
    Dim posSubMode As Integer
    Dim lenSubMode As Integer
    Dim strSubMode As String
    Dim posBand As Integer
    Dim lenBand As Integer
    Dim strBand As String

    ''' <summary>
    ''' _rowIndex is Long, but DataGridView row collections are indexed by Integer. Using it as a
    ''' row index is therefore a narrowing conversion that needs CInt under Option Strict On.
    ''' </summary>
    Dim _rowIndex As Long
    Dim spanYear As Integer

    ''' <summary>
    ''' This second per-mode Long set, ending in totalTotal, is separate storage from the totalMonth
    ''' set above. Writing one set leaves the other unchanged.
    ''' </summary>
    Dim totalCW As Long
    Dim totalFT4 As Long
    Dim totalFT8 As Long
    Dim totalPSK As Long
    Dim totalRTTY As Long
    Dim totalSSB As Long
    Dim totalOthers As Long
    Dim totalTotal As Long

    ''' <summary>
    ''' tempPSK and tempOthers are strings. Assigning a number to them converts it to text once; the
    ''' text does not follow later changes to the number.
    ''' </summary>
    Dim tempPSK As String
    Dim tempOthers As String

    ''' <summary>
    ''' This group has ten Integer totals for FT8 and FT4, each with the suffixes plain, QSL, LOTW,
    ''' EQSL and QSL_LOTW. Ten same-suffixed String fields follow, and each holds only the text it
    ''' was last given.
    ''' </summary>
    Dim totalQSOFT8 As Integer
    Dim totalQSOFT4 As Integer
    Dim totalQSOFT8QSL As Integer
    Dim totalQSOFT4QSL As Integer
    Dim totalQSOFT8LOTW As Integer
    Dim totalQSOFT4LOTW As Integer
    Dim totalQSOFT8EQSL As Integer
    Dim totalQSOFT4EQSL As Integer
    Dim totalQSOFT8QSL_LOTW As Integer
    Dim totalQSOFT4QSL_LOTW As Integer
    Dim tempQSOFT8 As String
    Dim tempQSOFT4 As String
    Dim tempQSOFT8QSL As String
    Dim tempQSOFT4QSL As String
    Dim tempQSOFT8LOTW As String
    Dim tempQSOFT4LOTW As String
    Dim tempQSOFT8QSL_LOTW As String
    Dim tempQSOFT4QSL_LOTW As String
    Dim tempQSOFT8EQSL As String
    Dim tempQSOFT4EQSL As String
    'DXCC Number
    Dim posDXCC As Integer
    ''' <summary>
    ''' lenDXCC and strDXCC pair with posDXCC just above. posQSL, posLoTW and posEQSL are separate
    ''' positions. If they are filled by InStr, 0 means the substring was not found, and 0 is also
    ''' their starting value, so a 0 alone cannot separate "absent" from "not yet searched".
    ''' </summary>
    Dim lenDXCC As Integer
    Dim strDXCC As String
    Dim posQSL As Integer
    Dim posLoTW As Integer
    Dim posEQSL As Integer
    ''' <summary>
    ''' These DXCC totals cover FT8 and FT4 with the same five suffixes as the QSO group, then CW,
    ''' PSK, RTTY, SSB, Others and Total.
    ''' </summary>
    Dim totalDXCCFT8 As Integer
    Dim totalDXCCFT4 As Integer
    Dim totalDXCCFT8QSL As String
    Dim totalDXCCFT4QSL As Integer
    Dim totalDXCCFT8LOTW As Integer
    Dim totalDXCCFT4LOTW As Integer
    Dim totalDXCCFT8QSL_LOTW As Integer
    Dim totalDXCCFT4QSL_LOTW As Integer
    Dim totalDXCCFT8EQSL As Integer
    Dim totalDXCCFT4EQSL As Integer
    Dim totalDXCCCW As Integer
    Dim totalDXCCPSK As Integer
    Dim totalDXCCRTTY As Integer
    Dim totalDXCCSSB As Integer
    Dim totalDXCCOthers As Integer
    Dim totalDXCCTotal As Integer

    ''' <summary>
    ''' There are sixteen String companions here, one per DXCC total above with the same suffix.
    ''' They are separate storage and are not updated when a total changes.
    ''' </summary>
    Dim tempDXCCFT8 As String
    Dim tempDXCCFT4 As String
    Dim tempDXCCFT8QSL As String
    Dim tempDXCCFT4QSL As String
    Dim tempDXCCFT8LOTW As String
    Dim tempDXCCFT4LOTW As String
    Dim tempDXCCFT8QSL_LOTW As String
    Dim tempDXCCFT4QSL_LOTW As String
    Dim tempDXCCFT8EQSL As String
    Dim tempDXCCFT4EQSL As String
    Dim tempDXCCCW As String
    Dim tempDXCCPSK As String
    Dim tempDXCCRTTY As String
    Dim tempDXCCSSB As String
    Dim tempDXCCOthers As String
    Dim tempDXCCTotal As String

    ''' <summary>
    ''' _rowCounter is an Integer independent of the Long _rowIndex. Advancing one does not move the
    ''' other.
    ''' </summary>
    Dim _rowCounter As Integer

    'WAZ Number
    Dim totalWAZFT8 As Integer
    ''' <summary>
    ''' The WAZ group repeats the DXCC layout: sixteen Integer totals starting with totalWAZFT8
    ''' above, a pos/Len/str triple, and sixteen String companions. VB identifiers are
    ''' case-insensitive, so LenWAZ and lenWAZ name the same field and no second field can differ
    ''' from it only by case.
    ''' </summary>
    Dim totalWAZFT4 As Integer
    Dim totalWAZFT8QSL As Integer
    Dim totalWAZFT4QSL As Integer
    Dim totalWAZFT8LOTW As Integer
    Dim totalWAZFT4LOTW As Integer
    Dim totalWAZFT8QSL_LOTW As Integer
    Dim totalWAZFT4QSL_LOTW As Integer
    Dim totalWAZFT8EQSL As Integer
    Dim totalWAZFT4EQSL As Integer
    Dim totalWAZCW As Integer
    Dim totalWAZPSK As Integer
    Dim totalWAZRTTY As Integer
    Dim totalWAZSSB As Integer
    Dim totalWAZOthers As Integer
    Dim totalWAZTotal As Integer
    Dim posWAZ As Integer
    Dim LenWAZ As Integer
    Dim strWAZ As String
    Dim tempWAZFT8 As String
    Dim tempWAZFT4 As String
    Dim tempWAZFT8QSL As String
    Dim tempWAZFT4QSL As String
    Dim tempWAZFT8LOTW As String
    Dim tempWAZFT4LOTW As String
    Dim tempWAZFT8QSL_LOTW As String
    Dim tempWAZFT4QSL_LOTW As String
    Dim tempWAZFT8EQSL As String
    Dim tempWAZFT4EQSL As String
    Dim tempWAZCW As String
    Dim tempWAZPSK As String
    Dim tempWAZRTTY As String
    Dim tempWAZSSB As String
    Dim tempWAZOthers As String
    Dim tempWAZTotal As String

    'WAS Number
    Dim totalWASFT8 As Integer
    ''' <summary>
    ''' The WAS group has the same shape as WAZ: sixteen Integer totals beginning with totalWASFT8
    ''' just above, a pos/Len/str triple, and sixteen same-suffixed Strings.
    ''' </summary>
    Dim totalWASFT4 As Integer
    Dim totalWASFT8QSL As Integer
    Dim totalWASFT4QSL As Integer
    Dim totalWASFT8LOTW As Integer
    Dim totalWASFT4LOTW As Integer
    Dim totalWASFT8QSL_LOTW As Integer
    Dim totalWASFT4QSL_LOTW As Integer
    Dim totalWASFT8EQSL As Integer
    Dim totalWASFT4EQSL As Integer
    Dim totalWASCW As Integer
    Dim totalWASPSK As Integer
    Dim totalWASRTTY As Integer
    Dim totalWASSSB As Integer
    Dim totalWASOthers As Integer
    Dim totalWASTotal As Integer
    Dim posWAS As Integer
    Dim LenWAS As Integer
    Dim strWAS As String
    Dim tempWASFT8 As String
    Dim tempWASFT4 As String
    Dim tempWASFT8QSL As String
    Dim tempWASFT4QSL As String
    Dim tempWASFT8LOTW As String
    Dim tempWASFT4LOTW As String
    Dim tempWASFT8QSL_LOTW As String
    Dim tempWASFT4QSL_LOTW As String
    Dim tempWASFT8EQSL As String
    Dim tempWASFT4EQSL As String
    Dim tempWASCW As String
    Dim tempWASPSK As String
    Dim tempWASRTTY As String
    Dim tempWASSSB As String
    Dim tempWASOthers As String
    Dim tempWASTotal As String

    'WAC
    Dim posWAC As Integer
    ''' <summary>
    ''' The WAC group is narrower. Next to posWAC it has LenWAC, two strings strWAC and strWAC2, and
    ''' eight totals (FT8, FT4, CW, PSK, RTTY, SSB, Others, Total) with eight String companions. It
    ''' has no QSL, LOTW or EQSL split.
    ''' </summary>
    Dim LenWAC As Integer
    Dim strWAC As String
    Dim strWAC2 As String
    Dim totalWACFT8 As Integer
    Dim totalWACFT4 As Integer
    Dim totalWACCW As Integer
    Dim totalWACPSK As Integer
    Dim totalWACRTTY As Integer
    Dim totalWACSSB As Integer
    Dim totalWACOthers As Integer
    Dim totalWACTotal As Integer
    Dim tempWACFT8 As String
    Dim tempWACFT4 As String
    Dim tempWACCW As String
    Dim tempWACPSK As String
    Dim tempWACRTTY As String
    Dim tempWACSSB As String
    Dim tempWACOthers As String
    Dim tempWACTotal As String

    'Grid
    Dim posRow As Integer
    ''' <summary>
    ''' posRow and posColumn are Integer positions. flagShow starts False until assigned.
    ''' </summary>
    Dim posColumn As Integer
    Dim flagShow As Boolean
    ''' <summary>
    ''' The Grid group has fifteen Integer totals: five single modes, FT8 and FT4, and the eight
    ''' FT8/FT4 QSL, LOTW, EQSL and QSL_LOTW variants. totalGRIDtotal is declared under the All Time
    ''' Summary heading rather than here.
    ''' </summary>
    Dim totalGRIDCW As Integer
    Dim totalGRIDPSK As Integer
    Dim totalGRIDRTTY As Integer
    Dim totalGRIDSSB As Integer
    Dim totalGRIDOthers As Integer
    Dim totalGRIDFT8 As Integer
    Dim totalGRIDFT4 As Integer
    Dim totalGRIDFT8QSL As Integer
    Dim totalGRIDFT4QSL As Integer
    Dim totalGRIDFT8LOTW As Integer
    Dim totalGRIDFT4LOTW As Integer
    Dim totalGRIDFT8QSL_LOTW As Integer
    Dim totalGRIDFT4QSL_LOTW As Integer
    Dim totalGRIDFT8EQSL As Integer
    Dim totalGRIDFT4EQSL As Integer
    Dim posGRID As Integer
    Dim LenGRID As Integer
    Dim strGRID As String
    ''' <summary>
    ''' tempGRIDtotal is the String companion of the Integer totalGRIDtotal further down. The other
    ''' fifteen strings match the totals above by suffix.
    ''' </summary>
    Dim tempGRIDtotal As String
    Dim tempGRIDCW As String
    Dim tempGRIDPSK As String
    Dim tempGRIDRTTY As String
    Dim tempGRIDSSB As String
    Dim tempGRIDOthers As String
    Dim tempGRIDFT8 As String
    Dim tempGRIDFT4 As String
    Dim tempGRIDFT8QSL As String
    Dim tempGRIDFT4QSL As String
    Dim tempGRIDFT8LOTW As String
    Dim tempGRIDFT4LOTW As String
    Dim tempGRIDFT8QSL_LOTW As String
    Dim tempGRIDFT4QSL_LOTW As String
    Dim tempGRIDFT8EQSL As String
    Dim tempGRIDFT4EQSL As String


    ''' <summary>
    ''' strThisYear and strMonth are text, while numMonth is numeric. Converting strMonth with CInt
    ''' throws InvalidCastException on non-numeric text such as "ab".
    ''' </summary>
    Dim strThisYear As String
    Dim strMonth As String
    Dim numMonth As Integer
    Dim posMonth As Integer
    ''' <summary>
    ''' posMonthCurrent and posMonth are separate Integers, so setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Dim posMonthCurrent As Integer

    ''' <summary>
    ''' This grid is seven mode blocks (CW, FT4, FT8, PSK, RTTY, SSB, Others) of thirteen Longs
    ''' each: months 01 to 12 plus a totalAll field. The month is part of the name rather than an
    ''' index, so choosing a field by month number needs explicit branching, and a month of 0 or 13
    ''' has no field.
    ''' </summary>
    Dim total01CW As Long
    Dim total02CW As Long
    Dim total03CW As Long
    Dim total04CW As Long
    Dim total05CW As Long
    Dim total06CW As Long
    Dim total07CW As Long
    Dim total08CW As Long
    Dim total09CW As Long
    Dim total10CW As Long
    Dim total11CW As Long
    Dim total12CW As Long
    Dim totalAllCW As Long
    Dim total01FT4 As Long
    Dim total02FT4 As Long
    Dim total03FT4 As Long
    Dim total04FT4 As Long
    Dim total05FT4 As Long
    Dim total06FT4 As Long
    Dim total07FT4 As Long
    Dim total08FT4 As Long
    Dim total09FT4 As Long
    Dim total10FT4 As Long
    Dim total11FT4 As Long
    Dim total12FT4 As Long
    Dim totalAllFT4 As Long
    Dim total01FT8 As Long
    Dim total02FT8 As Long
    Dim total03FT8 As Long
    Dim total04FT8 As Long
    Dim total05FT8 As Long
    Dim total06FT8 As Long
    Dim total07FT8 As Long
    Dim total08FT8 As Long
    Dim total09FT8 As Long
    Dim total10FT8 As Long
    Dim total11FT8 As Long
    Dim total12FT8 As Long
    Dim totalAllFT8 As Long
    Dim total01PSK As Long
    Dim total02PSK As Long
    Dim total03PSK As Long
    Dim total04PSK As Long
    Dim total05PSK As Long
    Dim total06PSK As Long
    Dim total07PSK As Long
    Dim total08PSK As Long
    Dim total09PSK As Long
    Dim total10PSK As Long
    Dim total11PSK As Long
    Dim total12PSK As Long
    Dim totalAllPSK As Long
    Dim total01RTTY As Long
    Dim total02RTTY As Long
    Dim total03RTTY As Long
    Dim total04RTTY As Long
    Dim total05RTTY As Long
    Dim total06RTTY As Long
    Dim total07RTTY As Long
    Dim total08RTTY As Long
    Dim total09RTTY As Long
    Dim total10RTTY As Long
    Dim total11RTTY As Long
    Dim total12RTTY As Long
    Dim totalAllRTTY As Long
    Dim total01SSB As Long
    Dim total02SSB As Long
    Dim total03SSB As Long
    Dim total04SSB As Long
    Dim total05SSB As Long
    Dim total06SSB As Long
    Dim total07SSB As Long
    Dim total08SSB As Long
    Dim total09SSB As Long
    Dim total10SSB As Long
    Dim total11SSB As Long
    Dim total12SSB As Long
    Dim totalAllSSB As Long
    Dim total01Others As Long
    Dim total02Others As Long
    Dim total03Others As Long
    Dim total04Others As Long
    Dim total05Others As Long
    Dim total06Others As Long
    Dim total07Others As Long
    Dim total08Others As Long
    Dim total09Others As Long
    Dim total10Others As Long
    Dim total11Others As Long
    Dim total12Others As Long
    Dim totalAllOthers As Long

    ''' <summary>
    ''' These are seven Integer totals with two-letter suffixes, each counted independently.
    ''' </summary>
    Dim totalAF As Integer
    Dim totalAS As Integer
    Dim totalEU As Integer
    Dim totalNA As Integer
    Dim totalOC As Integer
    Dim totalSA As Integer
    Dim totalAN As Integer

    ''' <summary>
    ''' currentYear and currentMonth are Strings. Equality checks against other strings are exact
    ''' text matches, so "1" and "01" are unequal.
    ''' </summary>
    Dim currentYear As String
    Dim currentMonth As String

    ''' <summary>
    ''' There are ten band totals from 160 down to 6, plus totalOther. This totalOther is distinct
    ''' from totalOthers and the other mode-named Others fields.
    ''' </summary>
    Dim total160 As Integer
    Dim total80 As Integer
    Dim total40 As Integer
    Dim total30 As Integer
    Dim total20 As Integer
    Dim total17 As Integer
    Dim total15 As Integer
    Dim total12 As Integer
    Dim total10 As Integer
    Dim total6 As Integer
    Dim totalOther As Integer

    ''' <summary>
    ''' p and the seven mode-suffixed p fields are Integer and start at 0.
    ''' </summary>
    Dim p As Integer
    Dim pCW As Integer
    Dim pFT4 As Integer
    Dim pFT8 As Integer
    Dim pPSK As Integer
    Dim pRTTY As Integer
    Dim pSSB As Integer
    Dim pOthers As Integer

    ''' <summary>
    ''' tempYear2, fromYear and toYear are Strings. Any numeric range check on them needs a
    ''' conversion first, because string comparison orders text by character, not by value.
    ''' </summary>
    Dim tempYear2 As String
    Dim fromYear As String
    Dim toYear As String


    ''' <summary>
    ''' cumulativeDXCC and tempDXCC are Integers with String counterparts strCumulativeDXCC and
    ''' strTempDXCC. Each pair must be kept in step by explicit assignment.
    ''' </summary>
    Dim cumulativeDXCC As Integer
    Dim tempDXCC As Integer
    Dim strCumulativeDXCC As String
    Dim strTempDXCC As String

    '週別QSLサマリー
    Dim QSOs As Long
    ''' <summary>
    ''' QSOs just above is Long, while these received and sent counts are Integer and the rs fields
    ''' are Decimal. In VB, Integer / Integer yields a Double, so storing such a quotient here needs
    ''' CDec under Option Strict On. Decimal then holds a base-ten value such as 0.25 exactly.
    ''' </summary>
    Dim QSLr As Integer
    Dim QSLs As Integer
    Dim QSLrs As Decimal
    Dim LoTWr As Integer
    Dim LoTWs As Integer
    Dim LoTWrs As Decimal
    Dim eQSLr As Integer
    Dim eQSLs As Integer
    Dim eQSLrs As Decimal

    'All Time Summary
    Dim totalGRIDtotal As Integer
    ''' <summary>
    ''' These all-time totals are Integer, while totalAllCW and the other month-grid totals are
    ''' Long. Copying a Long total into one narrows it, which needs CInt and overflows past
    ''' 2,147,483,647.
    ''' </summary>
    Dim totalAllTimeCW As Integer
    Dim totalAllTimeFT4 As Integer
    Dim totalAllTimeFT8 As Integer
    Dim totalAllTimePSK As Integer
    Dim totalAllTimeRTTY As Integer
    Dim totalAllTimeSSB As Integer
    Dim totalAllTimeOthers As Integer
    Dim totalAllTimeALL As Integer

    'All Time DXCC Summary
    Dim DXCCtotalAllTimeCW As Integer
    ''' <summary>
    ''' There are eight all-time DXCC Integers, including a Mix field, beginning with
    ''' DXCCtotalAllTimeCW just above. They are matched by the eight DXCCtemp Strings below.
    ''' </summary>
    Dim DXCCtotalAllTimeFT4 As Integer
    Dim DXCCtotalAllTimeFT8 As Integer
    Dim DXCCtotalAllTimePSK As Integer
    Dim DXCCtotalAllTimeRTTY As Integer
    Dim DXCCtotalAllTimeSSB As Integer
    Dim DXCCtotalAllTimeOthers As Integer
    Dim DXCCtotalAllTimeMix As Integer

    Dim DXCCtempCW As String
    Dim DXCCtempFT4 As String
    Dim DXCCtempFT8 As String
    Dim DXCCtempPSK As String
    Dim DXCCtempRTTY As String
    Dim DXCCtempSSB As String
    Dim DXCCtempOthers As String
    Dim DXCCtempMix As String

    'Yearly
    Dim m160_01 As Integer
    ''' <summary>
    ''' This band-by-month grid starts at m160_01 just above. It holds ten bands times twelve
    ''' months, 120 Integers, with no Others band and no per-month total field.
    ''' </summary>
    Dim m80_01 As Integer
    Dim m40_01 As Integer
    Dim m30_01 As Integer
    Dim m20_01 As Integer
    Dim m17_01 As Integer
    Dim m15_01 As Integer
    Dim m12_01 As Integer
    Dim m10_01 As Integer
    Dim m6_01 As Integer
    Dim m160_02 As Integer
    Dim m80_02 As Integer
    Dim m40_02 As Integer
    Dim m30_02 As Integer
    Dim m20_02 As Integer
    Dim m17_02 As Integer
    Dim m15_02 As Integer
    Dim m12_02 As Integer
    Dim m10_02 As Integer
    Dim m6_02 As Integer
    Dim m160_03 As Integer
    Dim m80_03 As Integer
    Dim m40_03 As Integer
    Dim m30_03 As Integer
    Dim m20_03 As Integer
    Dim m17_03 As Integer
    Dim m15_03 As Integer
    Dim m12_03 As Integer
    Dim m10_03 As Integer
    Dim m6_03 As Integer
    Dim m160_04 As Integer
    Dim m80_04 As Integer
    Dim m40_04 As Integer
    Dim m30_04 As Integer
    Dim m20_04 As Integer
    Dim m17_04 As Integer
    Dim m15_04 As Integer
    Dim m12_04 As Integer
    Dim m10_04 As Integer
    Dim m6_04 As Integer
    Dim m160_05 As Integer
    Dim m80_05 As Integer
    Dim m40_05 As Integer
    Dim m30_05 As Integer
    Dim m20_05 As Integer
    Dim m17_05 As Integer
    Dim m15_05 As Integer
    Dim m12_05 As Integer
    Dim m10_05 As Integer
    Dim m6_05 As Integer
    Dim m160_06 As Integer
    Dim m80_06 As Integer
    Dim m40_06 As Integer
    Dim m30_06 As Integer
    Dim m20_06 As Integer
    Dim m17_06 As Integer
    Dim m15_06 As Integer
    Dim m12_06 As Integer
    Dim m10_06 As Integer
    Dim m6_06 As Integer
    Dim m160_07 As Integer
    Dim m80_07 As Integer
    Dim m40_07 As Integer
    Dim m30_07 As Integer
    Dim m20_07 As Integer
    Dim m17_07 As Integer
    Dim m15_07 As Integer
    Dim m12_07 As Integer
    Dim m10_07 As Integer
    Dim m6_07 As Integer
    Dim m160_08 As Integer
    Dim m80_08 As Integer
    Dim m40_08 As Integer
    Dim m30_08 As Integer
    Dim m20_08 As Integer
    Dim m17_08 As Integer
    Dim m15_08 As Integer
    Dim m12_08 As Integer
    Dim m10_08 As Integer
    Dim m6_08 As Integer
    Dim m160_09 As Integer
    Dim m80_09 As Integer
    Dim m40_09 As Integer
    Dim m30_09 As Integer
    Dim m20_09 As Integer
    Dim m17_09 As Integer
    Dim m15_09 As Integer
    Dim m12_09 As Integer
    Dim m10_09 As Integer
    Dim m6_09 As Integer
    Dim m160_10 As Integer
    Dim m80_10 As Integer
    Dim m40_10 As Integer
    Dim m30_10 As Integer
    Dim m20_10 As Integer
    Dim m17_10 As Integer
    Dim m15_10 As Integer
    Dim m12_10 As Integer
    Dim m10_10 As Integer
    Dim m6_10 As Integer
    Dim m160_11 As Integer
    Dim m80_11 As Integer
    Dim m40_11 As Integer
    Dim m30_11 As Integer
    Dim m20_11 As Integer
    Dim m17_11 As Integer
    Dim m15_11 As Integer
    Dim m12_11 As Integer
    Dim m10_11 As Integer
    Dim m6_11 As Integer
    Dim m160_12 As Integer
    Dim m80_12 As Integer
    Dim m40_12 As Integer
    Dim m30_12 As Integer
    Dim m20_12 As Integer
    Dim m17_12 As Integer
    Dim m15_12 As Integer
    Dim m12_12 As Integer
    Dim m10_12 As Integer
    Dim m6_12 As Integer

    ''' <summary>
    ''' This band-first grid has six modes (CW, FT4, FT8, PSK, RTTY, SSB) times eleven bands (160 to
    ''' 6 plus Others), 66 Integers. mOthersCW here means the Others band for CW.
    ''' </summary>
    Dim m160CW As Integer
    Dim m80CW As Integer
    Dim m40CW As Integer
    Dim m30CW As Integer
    Dim m20CW As Integer
    Dim m17CW As Integer
    Dim m15CW As Integer
    Dim m12CW As Integer
    Dim m10CW As Integer
    Dim m6CW As Integer
    Dim mOthersCW As Integer
    Dim m160FT4 As Integer
    Dim m80FT4 As Integer
    Dim m40FT4 As Integer
    Dim m30FT4 As Integer
    Dim m20FT4 As Integer
    Dim m17FT4 As Integer
    Dim m15FT4 As Integer
    Dim m12FT4 As Integer
    Dim m10FT4 As Integer
    Dim m6FT4 As Integer
    Dim mOthersFT4 As Integer
    Dim m160FT8 As Integer
    Dim m80FT8 As Integer
    Dim m40FT8 As Integer
    Dim m30FT8 As Integer
    Dim m20FT8 As Integer
    Dim m17FT8 As Integer
    Dim m15FT8 As Integer
    Dim m12FT8 As Integer
    Dim m10FT8 As Integer
    Dim m6FT8 As Integer
    Dim mOthersFT8 As Integer
    Dim m160PSK As Integer
    Dim m80PSK As Integer
    Dim m40PSK As Integer
    Dim m30PSK As Integer
    Dim m20PSK As Integer
    Dim m17PSK As Integer
    Dim m15PSK As Integer
    Dim m12PSK As Integer
    Dim m10PSK As Integer
    Dim m6PSK As Integer
    Dim mOthersPSK As Integer
    Dim m160RTTY As Integer
    Dim m80RTTY As Integer
    Dim m40RTTY As Integer
    Dim m30RTTY As Integer
    Dim m20RTTY As Integer
    Dim m17RTTY As Integer
    Dim m15RTTY As Integer
    Dim m12RTTY As Integer
    Dim m10RTTY As Integer
    Dim m6RTTY As Integer
    Dim mOthersRTTY As Integer
    Dim m160SSB As Integer
    Dim m80SSB As Integer
    Dim m40SSB As Integer
    Dim m30SSB As Integer
    Dim m20SSB As Integer
    Dim m17SSB As Integer
    Dim m15SSB As Integer
    Dim m12SSB As Integer
    Dim m10SSB As Integer
    Dim m6SSB As Integer
    Dim mOthersSSB As Integer

    ''' <summary>
    ''' This mode-first grid covers the same 66 mode and band combinations as the band-first grid
    ''' above, but in separate fields. mCW160 and m160CW are different storage, so writing one
    ''' leaves the other at its old value.
    ''' </summary>
    Dim mCW160 As Integer
    Dim mCW80 As Integer
    Dim mCW40 As Integer
    Dim mCW30 As Integer
    Dim mCW20 As Integer
    Dim mCW17 As Integer
    Dim mCW15 As Integer
    Dim mCW12 As Integer
    Dim mCW10 As Integer
    Dim mCW6 As Integer
    Dim mCWOthers As Integer
    Dim mFT4160 As Integer
    Dim mFT480 As Integer
    Dim mFT440 As Integer
    Dim mFT430 As Integer
    Dim mFT420 As Integer
    Dim mFT417 As Integer
    Dim mFT415 As Integer
    Dim mFT412 As Integer
    Dim mFT410 As Integer
    Dim mFT46 As Integer
    Dim mFT4Others As Integer
    Dim mFT8160 As Integer
    Dim mFT880 As Integer
    Dim mFT840 As Integer
    Dim mFT830 As Integer
    Dim mFT820 As Integer
    Dim mFT817 As Integer
    Dim mFT815 As Integer
    Dim mFT812 As Integer
    Dim mFT810 As Integer
    Dim mFT86 As Integer
    Dim mFT8Others As Integer
    Dim mPSK160 As Integer
    Dim mPSK80 As Integer
    Dim mPSK40 As Integer
    Dim mPSK30 As Integer
    Dim mPSK20 As Integer
    Dim mPSK17 As Integer
    Dim mPSK15 As Integer
    Dim mPSK12 As Integer
    Dim mPSK10 As Integer
    Dim mPSK6 As Integer
    Dim mPSKOthers As Integer
    Dim mRTTY160 As Integer
    Dim mRTTY80 As Integer
    Dim mRTTY40 As Integer
    Dim mRTTY30 As Integer
    Dim mRTTY20 As Integer
    Dim mRTTY17 As Integer
    Dim mRTTY15 As Integer
    Dim mRTTY12 As Integer
    Dim mRTTY10 As Integer
    Dim mRTTY6 As Integer
    Dim mRTTYOthers As Integer
    Dim mSSB160 As Integer
    Dim mSSB80 As Integer
    Dim mSSB40 As Integer
    Dim mSSB30 As Integer
    Dim mSSB20 As Integer
    Dim mSSB17 As Integer
    Dim mSSB15 As Integer
    Dim mSSB12 As Integer
    Dim mSSB10 As Integer
    Dim mSSB6 As Integer
    Dim mSSBOthers As Integer

    ''' <summary>
    ''' These ten fields add an Others mode column for each named band to the band-first layout. No
    ''' field combines the Others mode with the Others band.
    ''' </summary>
    Dim m160Others As Integer
    Dim m80Others As Integer
    Dim m40Others As Integer
    Dim m30Others As Integer
    Dim m20Others As Integer
    Dim m17Others As Integer
    Dim m15Others As Integer
    Dim m12Others As Integer
    Dim m10Others As Integer
    Dim m6Others As Integer

    ''' <summary>
    ''' tempMode and strMode are separate strings, so comparing them compares whatever text each was
    ''' last given.
    ''' </summary>
    Dim tempMode As String

    ''' <summary>
    ''' strThisMonth is text distinct from strMonth and currentMonth. Keeping them consistent
    ''' requires explicit assignment.
    ''' </summary>
    Dim strThisMonth As String

    ''' <summary>
    ''' The day grid has thirty-one blocks, day01 to day31, of eleven Integers each: a day total and
    ''' ten band counts, 341 fields in all. It has no Others band. A day number of 0 or 32 has no
    ''' field, and days 29 to 31 exist whatever the month length.
    ''' </summary>
    Dim day01 As Integer
    Dim day01_160 As Integer
    Dim day01_80 As Integer
    Dim day01_40 As Integer
    Dim day01_30 As Integer
    Dim day01_20 As Integer
    Dim day01_17 As Integer
    Dim day01_15 As Integer
    Dim day01_12 As Integer
    Dim day01_10 As Integer
    Dim day01_6 As Integer
    Dim day02 As Integer
    Dim day02_160 As Integer
    Dim day02_80 As Integer
    Dim day02_40 As Integer
    Dim day02_30 As Integer
    Dim day02_20 As Integer
    Dim day02_17 As Integer
    Dim day02_15 As Integer
    Dim day02_12 As Integer
    Dim day02_10 As Integer
    Dim day02_6 As Integer
    Dim day03 As Integer
    Dim day03_160 As Integer
    Dim day03_80 As Integer
    Dim day03_40 As Integer
    Dim day03_30 As Integer
    Dim day03_20 As Integer
    Dim day03_17 As Integer
    Dim day03_15 As Integer
    Dim day03_12 As Integer
    Dim day03_10 As Integer
    Dim day03_6 As Integer
    Dim day04 As Integer
    Dim day04_160 As Integer
    Dim day04_80 As Integer
    Dim day04_40 As Integer
    Dim day04_30 As Integer
    Dim day04_20 As Integer
    Dim day04_17 As Integer
    Dim day04_15 As Integer
    Dim day04_12 As Integer
    Dim day04_10 As Integer
    Dim day04_6 As Integer
    Dim day05 As Integer
    Dim day05_160 As Integer
    Dim day05_80 As Integer
    Dim day05_40 As Integer
    Dim day05_30 As Integer
    Dim day05_20 As Integer
    Dim day05_17 As Integer
    Dim day05_15 As Integer
    Dim day05_12 As Integer
    Dim day05_10 As Integer
    Dim day05_6 As Integer
    Dim day06 As Integer
    Dim day06_160 As Integer
    Dim day06_80 As Integer
    Dim day06_40 As Integer
    Dim day06_30 As Integer
    Dim day06_20 As Integer
    Dim day06_17 As Integer
    Dim day06_15 As Integer
    Dim day06_12 As Integer
    Dim day06_10 As Integer
    Dim day06_6 As Integer
    Dim day07 As Integer
    Dim day07_160 As Integer
    Dim day07_80 As Integer
    Dim day07_40 As Integer
    Dim day07_30 As Integer
    Dim day07_20 As Integer
    Dim day07_17 As Integer
    Dim day07_15 As Integer
    Dim day07_12 As Integer
    Dim day07_10 As Integer
    Dim day07_6 As Integer
    Dim day08 As Integer
    Dim day08_160 As Integer
    Dim day08_80 As Integer
    Dim day08_40 As Integer
    Dim day08_30 As Integer
    Dim day08_20 As Integer
    Dim day08_17 As Integer
    Dim day08_15 As Integer
    Dim day08_12 As Integer
    Dim day08_10 As Integer
    Dim day08_6 As Integer
    Dim day09 As Integer
    Dim day09_160 As Integer
    Dim day09_80 As Integer
    Dim day09_40 As Integer
    Dim day09_30 As Integer
    Dim day09_20 As Integer
    Dim day09_17 As Integer
    Dim day09_15 As Integer
    Dim day09_12 As Integer
    Dim day09_10 As Integer
    Dim day09_6 As Integer
    Dim day10 As Integer
    Dim day10_160 As Integer
    Dim day10_80 As Integer
    Dim day10_40 As Integer
    Dim day10_30 As Integer
    Dim day10_20 As Integer
    Dim day10_17 As Integer
    Dim day10_15 As Integer
    Dim day10_12 As Integer
    Dim day10_10 As Integer
    Dim day10_6 As Integer
    Dim day11 As Integer
    Dim day11_160 As Integer
    Dim day11_80 As Integer
    Dim day11_40 As Integer
    Dim day11_30 As Integer
    Dim day11_20 As Integer
    Dim day11_17 As Integer
    Dim day11_15 As Integer
    Dim day11_12 As Integer
    Dim day11_10 As Integer
    Dim day11_6 As Integer
    Dim day12 As Integer
    Dim day12_160 As Integer
    Dim day12_80 As Integer
    Dim day12_40 As Integer
    Dim day12_30 As Integer
    Dim day12_20 As Integer
    Dim day12_17 As Integer
    Dim day12_15 As Integer
    Dim day12_12 As Integer
    Dim day12_10 As Integer
    Dim day12_6 As Integer
    Dim day13 As Integer
    Dim day13_160 As Integer
    Dim day13_80 As Integer
    Dim day13_40 As Integer
    Dim day13_30 As Integer
    Dim day13_20 As Integer
    Dim day13_17 As Integer
    Dim day13_15 As Integer
    Dim day13_12 As Integer
    Dim day13_10 As Integer
    Dim day13_6 As Integer
    Dim day14 As Integer
    Dim day14_160 As Integer
    Dim day14_80 As Integer
    Dim day14_40 As Integer
    Dim day14_30 As Integer
    Dim day14_20 As Integer
    Dim day14_17 As Integer
    Dim day14_15 As Integer
    Dim day14_12 As Integer
    Dim day14_10 As Integer
    Dim day14_6 As Integer
    Dim day15 As Integer
    Dim day15_160 As Integer
    Dim day15_80 As Integer
    Dim day15_40 As Integer
    Dim day15_30 As Integer
    Dim day15_20 As Integer
    Dim day15_17 As Integer
    Dim day15_15 As Integer
    Dim day15_12 As Integer
    Dim day15_10 As Integer
    Dim day15_6 As Integer
    Dim day16 As Integer
    Dim day16_160 As Integer
    Dim day16_80 As Integer
    Dim day16_40 As Integer
    Dim day16_30 As Integer
    Dim day16_20 As Integer
    Dim day16_17 As Integer
    Dim day16_15 As Integer
    Dim day16_12 As Integer
    Dim day16_10 As Integer
    Dim day16_6 As Integer
    Dim day17 As Integer
    Dim day17_160 As Integer
    Dim day17_80 As Integer
    Dim day17_40 As Integer
    Dim day17_30 As Integer
    Dim day17_20 As Integer
    Dim day17_17 As Integer
    Dim day17_15 As Integer
    Dim day17_12 As Integer
    Dim day17_10 As Integer
    Dim day17_6 As Integer
    Dim day18 As Integer
    Dim day18_160 As Integer
    Dim day18_80 As Integer
    Dim day18_40 As Integer
    Dim day18_30 As Integer
    Dim day18_20 As Integer
    Dim day18_17 As Integer
    Dim day18_15 As Integer
    Dim day18_12 As Integer
    Dim day18_10 As Integer
    Dim day18_6 As Integer
    Dim day19 As Integer
    Dim day19_160 As Integer
    Dim day19_80 As Integer
    Dim day19_40 As Integer
    Dim day19_30 As Integer
    Dim day19_20 As Integer
    Dim day19_17 As Integer
    Dim day19_15 As Integer
    Dim day19_12 As Integer
    Dim day19_10 As Integer
    Dim day19_6 As Integer
    Dim day20 As Integer
    Dim day20_160 As Integer
    Dim day20_80 As Integer
    Dim day20_40 As Integer
    Dim day20_30 As Integer
    Dim day20_20 As Integer
    Dim day20_17 As Integer
    Dim day20_15 As Integer
    Dim day20_12 As Integer
    Dim day20_10 As Integer
    Dim day20_6 As Integer
    Dim day21 As Integer
    Dim day21_160 As Integer
    Dim day21_80 As Integer
    Dim day21_40 As Integer
    Dim day21_30 As Integer
    Dim day21_20 As Integer
    Dim day21_17 As Integer
    Dim day21_15 As Integer
    Dim day21_12 As Integer
    Dim day21_10 As Integer
    Dim day21_6 As Integer
    Dim day22 As Integer
    Dim day22_160 As Integer
    Dim day22_80 As Integer
    Dim day22_40 As Integer
    Dim day22_30 As Integer
    Dim day22_20 As Integer
    Dim day22_17 As Integer
    Dim day22_15 As Integer
    Dim day22_12 As Integer
    Dim day22_10 As Integer
    Dim day22_6 As Integer
    Dim day23 As Integer
    Dim day23_160 As Integer
    Dim day23_80 As Integer
    Dim day23_40 As Integer
    Dim day23_30 As Integer
    Dim day23_20 As Integer
    Dim day23_17 As Integer
    Dim day23_15 As Integer
    Dim day23_12 As Integer
    Dim day23_10 As Integer
    Dim day23_6 As Integer
    Dim day24 As Integer
    Dim day24_160 As Integer
    Dim day24_80 As Integer
    Dim day24_40 As Integer
    Dim day24_30 As Integer
    Dim day24_20 As Integer
    Dim day24_17 As Integer
    Dim day24_15 As Integer
    Dim day24_12 As Integer
    Dim day24_10 As Integer
    Dim day24_6 As Integer
    Dim day25 As Integer
    Dim day25_160 As Integer
    Dim day25_80 As Integer
    Dim day25_40 As Integer
    Dim day25_30 As Integer
    Dim day25_20 As Integer
    Dim day25_17 As Integer
    Dim day25_15 As Integer
    Dim day25_12 As Integer
    Dim day25_10 As Integer
    Dim day25_6 As Integer
    Dim day26 As Integer
    Dim day26_160 As Integer
    Dim day26_80 As Integer
    Dim day26_40 As Integer
    Dim day26_30 As Integer
    Dim day26_20 As Integer
    Dim day26_17 As Integer
    Dim day26_15 As Integer
    Dim day26_12 As Integer
    Dim day26_10 As Integer
    Dim day26_6 As Integer
    Dim day27 As Integer
    Dim day27_160 As Integer
    Dim day27_80 As Integer
    Dim day27_40 As Integer
    Dim day27_30 As Integer
    Dim day27_20 As Integer
    Dim day27_17 As Integer
    Dim day27_15 As Integer
    Dim day27_12 As Integer
    Dim day27_10 As Integer
    Dim day27_6 As Integer
    Dim day28 As Integer
    Dim day28_160 As Integer
    Dim day28_80 As Integer
    Dim day28_40 As Integer
    Dim day28_30 As Integer
    Dim day28_20 As Integer
    Dim day28_17 As Integer
    Dim day28_15 As Integer
    Dim day28_12 As Integer
    Dim day28_10 As Integer
    Dim day28_6 As Integer
    Dim day29 As Integer
    Dim day29_160 As Integer
    Dim day29_80 As Integer
    Dim day29_40 As Integer
    Dim day29_30 As Integer
    Dim day29_20 As Integer
    Dim day29_17 As Integer
    Dim day29_15 As Integer
    Dim day29_12 As Integer
    Dim day29_10 As Integer
    Dim day29_6 As Integer
    Dim day30 As Integer
    Dim day30_160 As Integer
    Dim day30_80 As Integer
    Dim day30_40 As Integer
    Dim day30_30 As Integer
    Dim day30_20 As Integer
    Dim day30_17 As Integer
    Dim day30_15 As Integer
    Dim day30_12 As Integer
    Dim day30_10 As Integer
    Dim day30_6 As Integer
    Dim day31 As Integer
    Dim day31_160 As Integer
    Dim day31_80 As Integer
    Dim day31_40 As Integer
    Dim day31_30 As Integer
    Dim day31_20 As Integer
    Dim day31_17 As Integer
    Dim day31_15 As Integer
    Dim day31_12 As Integer
    Dim day31_10 As Integer
    Dim day31_6 As Integer

    ''' <summary>
    ''' strDay is text, so a day such as "7" must match the zero-padded form used in the day field
    ''' names only after conversion or padding.
    ''' </summary>
    Dim strDay As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields let methods of Form1 attach handlers with Handles clauses.
    ''' Assigning a different control to one of these fields detaches those handlers from the old
    ''' object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents OptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrayBackcolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Chart5 As System.Windows.Forms.DataVisualization.Charting.Chart
    ''' <summary>
    ''' These are nine DataGridViewTextBoxColumn fields: Column1, Column9 and Column35 to Column41.
    ''' Declaring them does not place them in any grid; a column appears only once it is added to a
    ''' DataGridView's Columns collection.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column41 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ContextMenuStrip1 shows only when assigned to a control's ContextMenuStrip property or
    ''' opened in code. The two menu items below act only once they are added to its Items
    ''' collection.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowWAZWASWACNotConfirmedListMixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButton6 and Chart6 sit alongside RadioButton5 and Chart5 above. Radio buttons in the
    ''' same container are mutually exclusive, so checking one clears the others in that container.
    ''' </summary>
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Chart6 As System.Windows.Forms.DataVisualization.Charting.Chart

End Class
