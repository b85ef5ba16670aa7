' Sets up the log statistics form and resets its shared counters. On load, ClearTable zeroes all
' totals and rebuilds the grids and Form6 lists. Then the log path and title come from the two
' text boxes, the current UTC year and month are stored as strings, only Chart1 is shown, and the
' saved background choice is applied. If the path names no file, OpenADIF lets the user pick one
' and writes the path and bare name into the class fields and the text boxes. Timer1 starts last,
' once a path is in place. All state lives in class-level fields, so ClearTable must run before
' counting starts again.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Moje sub"
    'DataTable pro různá použití
    Dim DTM As New DataTable
    Dim DT1 As New DataTable

    ''' <summary>
    ''' InitializeComponent creates the designer controls, and Form1_Load and ClearTable touch many
    ''' of them: the grids, charts, text boxes, Timer1 and the menu item. It must therefore stay the
    ''' first step of the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order of steps matters. Counters and grids are reset first. The path and title are then
    ''' read from the text boxes, and the file check and dialog follow. Timer1 is enabled only at
    ''' the very end, so it cannot tick before the path has been settled.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ClearTable runs before anything else so that every total starts at zero. It also gives
        ' DataGridView1, DataGridView2 and DataGridView5 their rows before later code writes into
        ' their cells.
        ClearTable()
        ' At start the text boxes are the source of the path and title. OpenADIF writes into the
        ' same two boxes, so the fields and the boxes hold the same values after a file is picked.
        FileADIF = TextBox1.Text
        FileTitle = TextBox2.Text
        flagShow = False
        ' Of the four charts only Chart1 is visible after loading. The other three stay hidden
        ' until other code shows them.
        Chart1.Visible = True
        Chart2.Visible = False
        Chart3.Visible = False
        Chart4.Visible = False
        ' UtcNow is used, so year and month follow UTC rather than local time. For example, at
        ' 00:30 on 1 January local time in a UTC+1 zone, UTC is still 23:30 on 31 December.
        ' strThisYear then holds the previous year and strThisMonth holds "12".
        Dim aktualniCas As DateTime = DateTime.UtcNow()
        strThisYear = aktualniCas.Year.ToString()
        ' The "D2" format pads the month to two digits: March gives "03", not "3". This matches
        ' the "01" to "12" labels that ClearTable writes into the first column of DataGridView1.
        strThisMonth = aktualniCas.Month.ToString("D2")
        Me.Text = "QRX...I am very busy"
        ' The menu check mark is set from My.Settings.GrayBackcolor before ChangeBackcolor is
        ' called, so the menu and the colours applied at start come from the same saved value.
        GrayBackcolorToolStripMenuItem.Checked = My.Settings.GrayBackcolor
        ChangeBackcolor()
        ' The dialog opens only when TextBox1 does not name an existing file. A valid saved path
        ' skips the dialog completely.
        If Not File.Exists(FileADIF) Then
            OpenADIF()
        End If
        ' The timer is enabled only here, after FileADIF has either been confirmed to exist or
        ' been replaced through the dialog.
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs at the start and before each year's read. Each grid is emptied before its rows are added,
    ''' so every call leaves the same 13, 4 and 3 rows while the counters below are reset.
    ''' </summary>
    Private Sub ClearTable()
        ' Vyznovení dat v DataGridView1
        With DataGridView1
            ' Clearing first and then adding 13 rows gives twelve month rows plus a final row at
            ' index 12 labelled "Total". The month labels go into column 0 of each row.
            .Rows.Clear()
            .Rows.Add(13)
            ' Labels are zero-padded, "01" rather than "1", in the same format as strThisMonth, so
            ' a month string can be compared with a row label directly.
            .Rows(0).Cells(0).Value = "01"
            .Rows(1).Cells(0).Value = "02"
            .Rows(2).Cells(0).Value = "03"
            .Rows(3).Cells(0).Value = "04"
            .Rows(4).Cells(0).Value = "05"
            .Rows(5).Cells(0).Value = "06"
            .Rows(6).Cells(0).Value = "07"
            .Rows(7).Cells(0).Value = "08"
            .Rows(8).Cells(0).Value = "09"
            .Rows(9).Cells(0).Value = "10"
            .Rows(10).Cells(0).Value = "11"
            .Rows(11).Cells(0).Value = "12"
            .Rows(12).Cells(0).Value = "Total"
            'Inicializace vymazání dat
            For _rowIndex = 0 To 12
                ' Columns 1 through 7 of all 13 rows, including Total, are set to 0. Column 0 is
                ' not touched by this loop and keeps the month label written above.
                For j = 1 To 7
                    .Rows(_rowIndex).Cells(j).Value = 0
                Next j
            Next _rowIndex
        End With

        ' Vyznovení dat v DataGridView2
        With DataGridView2
            ' DataGridView2 is cleared and given four added rows. The loop that follows sets all
            ' eight cells, 0 to 7, of rows 0 to 3 to 0.
            .Rows.Clear()
            .Rows.Add(4)
            'Inicializace vymazání dat
            For _rowIndex = 0 To 3
                For j = 0 To 7
                    .Rows(_rowIndex).Cells(j).Value = 0
                Next j
            Next _rowIndex
            ' After the loop, row index 4 is handled separately. Only cells 1, 2 and 7 of that row
            ' are set to 0; its other cells are not written here.
            _rowIndex = 4
            For j = 1 To 2
                .Rows(_rowIndex).Cells(j).Value = 0
            Next j
            .Rows(4).Cells(7).Value = 0
        End With

        ' Vyznovení dat v DataGridView5
        With DataGridView5
            ' Of the three rows added to DataGridView5, only row 0 receives text: "All time" in
            ' cell 0, then the seven mode names and "Mix" in cells 1 to 8. Rows 1 and 2 get no
            ' values in this method.
            .Rows.Clear()
            .Rows.Add(3)
            .Rows(0).Cells(0).Value = "All time"
            .Rows(0).Cells(1).Value = "CW"
            .Rows(0).Cells(2).Value = "FT4"
            .Rows(0).Cells(3).Value = "FT8"
            .Rows(0).Cells(4).Value = "PSK"
            .Rows(0).Cells(5).Value = "RTTY"
            .Rows(0).Cells(6).Value = "SSB"
            .Rows(0).Cells(7).Value = "Others"
            .Rows(0).Cells(8).Value = "Mix"
        End With

        'proměnné
        totalYear = 0
        ' These are per-month, per-mode counters: twelve months times seven mode groups (CW, FT4,
        ' FT8, PSK, RTTY, SSB, Others), 84 fields in total. Each name carries the same two-digit
        ' month as the DataGridView1 labels.
        total01CW = 0
        total01FT4 = 0
        total01FT8 = 0
        total01PSK = 0
        total01RTTY = 0
        total01SSB = 0
        total01Others = 0
        total02CW = 0
        total02FT4 = 0
        total02FT8 = 0
        total02PSK = 0
        total02RTTY = 0
        total02SSB = 0
        total02Others = 0
        total03CW = 0
        total03FT4 = 0
        total03FT8 = 0
        total03PSK = 0
        total03RTTY = 0
        total03SSB = 0
        total03Others = 0
        total04CW = 0
        total04FT4 = 0
        total04FT8 = 0
        total04PSK = 0
        total04RTTY = 0
        total04SSB = 0
        total04Others = 0
        total05CW = 0
        total05FT4 = 0
        total05FT8 = 0
        total05PSK = 0
        total05RTTY = 0
        total05SSB = 0
        total05Others = 0
        total06CW = 0
        total06FT4 = 0
        total06FT8 = 0
        total06PSK = 0
        total06RTTY = 0
        total06SSB = 0
        total06Others = 0
        total07CW = 0
        total07FT4 = 0
        total07FT8 = 0
        total07PSK = 0
        total07RTTY = 0
        total07SSB = 0
        total07Others = 0
        total08CW = 0
        total08FT4 = 0
        total08FT8 = 0
        total08PSK = 0
        total08RTTY = 0
        total08SSB = 0
        total08Others = 0
        total09CW = 0
        total09FT4 = 0
        total09FT8 = 0
        total09PSK = 0
        total09RTTY = 0
        total09SSB = 0
        total09Others = 0
        total10CW = 0
        total10FT4 = 0
        total10FT8 = 0
        total10PSK = 0
        total10RTTY = 0
        total10SSB = 0
        total10Others = 0
        total11CW = 0
        total11FT4 = 0
        total11FT8 = 0
        total11PSK = 0
        total11RTTY = 0
        total11SSB = 0
        total11Others = 0
        total12CW = 0
        total12FT4 = 0
        total12FT8 = 0
        total12PSK = 0
        total12RTTY = 0
        total12SSB = 0
        total12Others = 0

        ' Seven per-mode counters follow, one for each group used in the monthly counters above.
        totalAllCW = 0
        totalAllFT4 = 0
        totalAllFT8 = 0
        totalAllPSK = 0
        totalAllRTTY = 0
        totalAllSSB = 0
        totalAllOthers = 0

        ' Ten per-band counters, from 160 down to 6, plus totalOther and the current-month total.
        ' tempMonth goes back to an empty string, so no month carries over into the next count.
        total160 = 0
        total80 = 0
        total40 = 0
        total30 = 0
        total20 = 0
        total17 = 0
        total15 = 0
        total12 = 0
        total10 = 0
        total6 = 0
        totalOther = 0
        totalThisMonth = 0
        tempMonth = ""

        ' DXCC, WAZ, WAS and WAC each have eight counters: the seven mode groups plus a Total.
        ' Each counter is paired with a temp string of the same name pattern that is emptied
        ' further down.
        totalDXCCCW = 0
        totalDXCCFT4 = 0
        totalDXCCFT8 = 0
        totalDXCCPSK = 0
        totalDXCCRTTY = 0
        totalDXCCSSB = 0
        totalDXCCOthers = 0
        totalDXCCTotal = 0

        totalWAZCW = 0
        totalWAZFT4 = 0
        totalWAZFT8 = 0
        totalWAZPSK = 0
        totalWAZRTTY = 0
        totalWAZSSB = 0
        totalWAZOthers = 0
        totalWAZTotal = 0

        totalWASCW = 0
        totalWASFT4 = 0
        totalWASFT8 = 0
        totalWASPSK = 0
        totalWASRTTY = 0
        totalWASSSB = 0
        totalWASOthers = 0
        totalWASTotal = 0

        totalWACCW = 0
        totalWACFT4 = 0
        totalWACFT8 = 0
        totalWACPSK = 0
        totalWACRTTY = 0
        totalWACSSB = 0
        totalWACOthers = 0
        totalWACTotal = 0

        ' The GRID counters use the same seven mode groups plus a total. Here they are listed in a
        ' different order, with FT4 and FT8 last.
        totalGRIDCW = 0
        totalGRIDPSK = 0
        totalGRIDRTTY = 0
        totalGRIDSSB = 0
        totalGRIDOthers = 0
        totalGRIDFT4 = 0
        totalGRIDFT8 = 0
        totalGRIDtotal = 0

        totalAF = 0
        totalAS = 0
        totalEU = 0
        totalNA = 0
        totalOC = 0
        totalSA = 0
        totalAN = 0

        ' All-time counters per mode, plus an overall ALL counter. These feed the three-row grid
        ' whose header row was filled above.
        totalAllTimeCW = 0
        totalAllTimeFT4 = 0
        totalAllTimeFT8 = 0
        totalAllTimePSK = 0
        totalAllTimeRTTY = 0
        totalAllTimeSSB = 0
        totalAllTimeOthers = 0
        totalAllTimeALL = 0

        ' The DXCC all-time counters carry a Mix counter where the other groups have a Total. Each
        ' one has a DXCCtemp string, and both are reset together.
        DXCCtotalAllTimeCW = 0
        DXCCtotalAllTimeFT4 = 0
        DXCCtotalAllTimeFT8 = 0
        DXCCtotalAllTimePSK = 0
        DXCCtotalAllTimeRTTY = 0
        DXCCtotalAllTimeSSB = 0
        DXCCtotalAllTimeOthers = 0
        DXCCtotalAllTimeMix = 0
        DXCCtempCW = ""
        DXCCtempFT4 = ""
        DXCCtempFT8 = ""
        DXCCtempPSK = ""
        DXCCtempRTTY = ""
        DXCCtempSSB = ""
        DXCCtempOthers = ""
        DXCCtempMix = ""

        ' Band-per-month counters follow: ten bands times twelve months, 120 fields in total. The
        ' suffix is the same two-digit month, so m20_03 is 20 with March. None of them has an
        ' Others entry.
        m160_01 = 0
        m80_01 = 0
        m40_01 = 0
        m30_01 = 0
        m20_01 = 0
        m17_01 = 0
        m15_01 = 0
        m12_01 = 0
        m10_01 = 0
        m6_01 = 0

        m160_02 = 0
        m80_02 = 0
        m40_02 = 0
        m30_02 = 0
        m20_02 = 0
        m17_02 = 0
        m15_02 = 0
        m12_02 = 0
        m10_02 = 0
        m6_02 = 0

        m160_03 = 0
        m80_03 = 0
        m40_03 = 0
        m30_03 = 0
        m20_03 = 0
        m17_03 = 0
        m15_03 = 0
        m12_03 = 0
        m10_03 = 0
        m6_03 = 0

        m160_04 = 0
        m80_04 = 0
        m40_04 = 0
        m30_04 = 0
        m20_04 = 0
        m17_04 = 0
        m15_04 = 0
        m12_04 = 0
        m10_04 = 0
        m6_04 = 0

        m160_05 = 0
        m80_05 = 0
        m40_05 = 0
        m30_05 = 0
        m20_05 = 0
        m17_05 = 0
        m15_05 = 0
        m12_05 = 0
        m10_05 = 0
        m6_05 = 0

        m160_06 = 0
        m80_06 = 0
        m40_06 = 0
        m30_06 = 0
        m20_06 = 0
        m17_06 = 0
        m15_06 = 0
        m12_06 = 0
        m10_06 = 0
        m6_06 = 0

        m160_07 = 0
        m80_07 = 0
        m40_07 = 0
        m30_07 = 0
        m20_07 = 0
        m17_07 = 0
        m15_07 = 0
        m12_07 = 0
        m10_07 = 0
        m6_07 = 0

        m160_08 = 0
        m80_08 = 0
        m40_08 = 0
        m30_08 = 0
        m20_08 = 0
        m17_08 = 0
        m15_08 = 0
        m12_08 = 0
        m10_08 = 0
        m6_08 = 0

        m160_09 = 0
        m80_09 = 0
        m40_09 = 0
        m30_09 = 0
        m20_09 = 0
        m17_09 = 0
        m15_09 = 0
        m12_09 = 0
        m10_09 = 0
        m6_09 = 0

        m160_10 = 0
        m80_10 = 0
        m40_10 = 0
        m30_10 = 0
        m20_10 = 0
        m17_10 = 0
        m15_10 = 0
        m12_10 = 0
        m10_10 = 0
        m6_10 = 0

        m160_11 = 0
        m80_11 = 0
        m40_11 = 0
        m30_11 = 0
        m20_11 = 0
        m17_11 = 0
        m15_11 = 0
        m12_11 = 0
        m10_11 = 0
        m6_11 = 0

        m160_12 = 0
        m80_12 = 0
        m40_12 = 0
        m30_12 = 0
        m20_12 = 0
        m17_12 = 0
        m15_12 = 0
        m12_12 = 0
        m10_12 = 0
        m6_12 = 0

        ' These band-then-mode counters, such as m160CW, are separate fields from the
        ' mode-then-band counters further down, such as mCW160. Both sets must be zeroed, because
        ' each is its own variable.
        m160CW = 0
        m80CW = 0
        m40CW = 0
        m30CW = 0
        m20CW = 0
        m17CW = 0
        m15CW = 0
        m12CW = 0
        m10CW = 0
        mOthersCW = 0
        m6CW = 0

        m160FT4 = 0
        m80FT4 = 0
        m40FT4 = 0
        m30FT4 = 0
        m20FT4 = 0
        m17FT4 = 0
        m15FT4 = 0
        m12FT4 = 0
        m10FT4 = 0
        m6FT4 = 0
        mOthersFT4 = 0

        m160FT8 = 0
        m80FT8 = 0
        m40FT8 = 0
        m30FT8 = 0
        m20FT8 = 0
        m17FT8 = 0
        m15FT8 = 0
        m12FT8 = 0
        m10FT8 = 0
        m6FT8 = 0
        mOthersFT8 = 0

        m160PSK = 0
        m80PSK = 0
        m40PSK = 0
        m30PSK = 0
        m20PSK = 0
        m17PSK = 0
        m15PSK = 0
        m12PSK = 0
        m10PSK = 0
        m6PSK = 0
        mOthersPSK = 0

        m160RTTY = 0
        m80RTTY = 0
        m40RTTY = 0
        m30RTTY = 0
        m20RTTY = 0
        m17RTTY = 0
        m15RTTY = 0
        m12RTTY = 0
        m10RTTY = 0
        m6RTTY = 0
        mOthersRTTY = 0

        m160SSB = 0
        m80SSB = 0
        m40SSB = 0
        m30SSB = 0
        m20SSB = 0
        m17SSB = 0
        m15SSB = 0
        m12SSB = 0
        m10SSB = 0
        m6SSB = 0
        mOthersSSB = 0

        ' The mode-then-band set has eleven entries per mode (ten bands plus Others), the same
        ' shape as the band-then-mode set above.
        mCW160 = 0
        mCW80 = 0
        mCW40 = 0
        mCW30 = 0
        mCW20 = 0
        mCW17 = 0
        mCW15 = 0
        mCW12 = 0
        mCW10 = 0
        mCW6 = 0
        mCWOthers = 0

        mFT4160 = 0
        mFT480 = 0
        mFT440 = 0
        mFT430 = 0
        mFT420 = 0
        mFT417 = 0
        mFT415 = 0
        mFT412 = 0
        mFT410 = 0
        mFT46 = 0
        mFT4Others = 0

        mFT8160 = 0
        mFT880 = 0
        mFT840 = 0
        mFT830 = 0
        mFT820 = 0
        mFT817 = 0
        mFT815 = 0
        mFT812 = 0
        mFT810 = 0
        mFT86 = 0
        mFT8Others = 0

        mPSK160 = 0
        mPSK80 = 0
        mPSK40 = 0
        mPSK30 = 0
        mPSK20 = 0
        mPSK17 = 0
        mPSK15 = 0
        mPSK12 = 0
        mPSK10 = 0
        mPSK6 = 0
        mPSKOthers = 0

        mRTTY160 = 0
        mRTTY80 = 0
        mRTTY40 = 0
        mRTTY30 = 0
        mRTTY20 = 0
        mRTTY17 = 0
        mRTTY15 = 0
        mRTTY12 = 0
        mRTTY10 = 0
        mRTTY6 = 0
        mRTTYOthers = 0

        mSSB160 = 0
        mSSB80 = 0
        mSSB40 = 0
        mSSB30 = 0
        mSSB20 = 0
        mSSB17 = 0
        mSSB15 = 0
        mSSB12 = 0
        mSSB10 = 0
        mSSB6 = 0
        mSSBOthers = 0

        ' This Others column is per band only, with one field for each of the ten bands. It is
        ' separate from mOthersCW and the other mode-based Others fields.
        m160Others = 0
        m80Others = 0
        m40Others = 0
        m30Others = 0
        m20Others = 0
        m17Others = 0
        m15Others = 0
        m12Others = 0
        m10Others = 0
        m6Others = 0

        ' All temp strings are set back to empty so that the next read starts with no carried-over
        ' text in any of these groups.
        tempDXCCCW = ""
        tempDXCCFT4 = ""
        tempDXCCFT8 = ""
        tempDXCCPSK = ""
        tempDXCCRTTY = ""
        tempDXCCSSB = ""
        tempDXCCOthers = ""
        tempDXCCTotal = ""

        tempWAZCW = ""
        tempWAZFT4 = ""
        tempWAZFT8 = ""
        tempWAZPSK = ""
        tempWAZRTTY = ""
        tempWAZSSB = ""
        tempWAZOthers = ""
        tempWAZTotal = ""

        tempWASCW = ""
        tempWASFT4 = ""
        tempWASFT8 = ""
        tempWASPSK = ""
        tempWASRTTY = ""
        tempWASSSB = ""
        tempWASOthers = ""
        tempWASTotal = ""

        tempWACCW = ""
        tempWACFT4 = ""
        tempWACFT8 = ""
        tempWACPSK = ""
        tempWACRTTY = ""
        tempWACSSB = ""
        tempWACOthers = ""
        tempWACTotal = ""

        tempGRIDFT4 = ""
        tempGRIDCW = ""
        tempGRIDPSK = ""
        tempGRIDRTTY = 0
        tempGRIDSSB = ""
        tempGRIDOthers = ""
        tempGRIDFT8 = ""
        tempGRIDtotal = ""

        'předvyplnění ListBoxu 
        With Form6.ListBox1
            ' Items.Clear runs first, so repeated calls do not duplicate list entries, like the
            ' grid rows above. Zones are zero-padded "01" to "40".
            .Items.Clear()
            .Items.Add("01")
            .Items.Add("02")
            .Items.Add("03")
            .Items.Add("04")
            .Items.Add("05")
            .Items.Add("06")
            .Items.Add("07")
            .Items.Add("08")
            .Items.Add("09")
            .Items.Add("10")
            .Items.Add("11")
            .Items.Add("12")
            .Items.Add("13")
            .Items.Add("14")
            .Items.Add("15")
            .Items.Add("16")
            .Items.Add("17")
            .Items.Add("18")
            .Items.Add("19")
            .Items.Add("20")
            .Items.Add("21")
            .Items.Add("22")
            .Items.Add("23")
            .Items.Add("24")
            .Items.Add("25")
            .Items.Add("26")
            .Items.Add("27")
            .Items.Add("28")
            .Items.Add("29")
            .Items.Add("30")
            .Items.Add("31")
            .Items.Add("32")
            .Items.Add("33")
            .Items.Add("34")
            .Items.Add("35")
            .Items.Add("36")
            .Items.Add("37")
            .Items.Add("38")
            .Items.Add("39")
            .Items.Add("40")
        End With

        ' ListBox2 is refilled with the 50 two-letter US state codes in alphabetical order, "AK"
        ' to "WY". It is cleared first, like the other lists.
        With Form6.ListBox2
            .Items.Clear()
            .Items.Add("AK")
            .Items.Add("AL")
            .Items.Add("AR")
            .Items.Add("AZ")
            .Items.Add("CA")
            .Items.Add("CO")
            .Items.Add("CT")
            .Items.Add("DE")
            .Items.Add("FL")
            .Items.Add("GA")
            .Items.Add("HI")
            .Items.Add("IA")
            .Items.Add("ID")
            .Items.Add("IL")
            .Items.Add("IN")
            .Items.Add("KS")
            .Items.Add("KY")
            .Items.Add("LA")
            .Items.Add("MA")
            .Items.Add("MD")
            .Items.Add("ME")
            .Items.Add("MI")
            .Items.Add("MN")
            .Items.Add("MO")
            .Items.Add("MS")
            .Items.Add("MT")
            .Items.Add("NC")
            .Items.Add("ND")
            .Items.Add("NE")
            .Items.Add("NH")
            .Items.Add("NJ")
            .Items.Add("NM")
            .Items.Add("NV")
            .Items.Add("NY")
            .Items.Add("OH")
            .Items.Add("OK")
            .Items.Add("OR")
            .Items.Add("PA")
            .Items.Add("RI")
            .Items.Add("SC")
            .Items.Add("SD")
            .Items.Add("TN")
            .Items.Add("TX")
            .Items.Add("UT")
            .Items.Add("VA")
            .Items.Add("VT")
            .Items.Add("WA")
            .Items.Add("WI")
            .Items.Add("WV")
            .Items.Add("WY")
        End With

        ' ListBox3 receives six continent codes, from "AF" to "SA". Clearing it first keeps
        ' repeated calls from adding them twice.
        With Form6.ListBox3
            .Items.Clear()
            .Items.Add("AF")
            .Items.Add("AS")
            .Items.Add("EU")
            .Items.Add("NA")
            .Items.Add("OC")
            .Items.Add("SA")
        End With
        ' ReadADIF fills the grid square list again with the squares of the year it reads.
        Form6.ListBox4.Items.Clear()

        ' Vynulování Sloupcove grafu
        day01 = 0
        ' The column chart counters follow: for each of the 31 days there is one day total plus
        ' ten band counters, 160 to 6, so 341 fields in all. Day numbers are zero-padded like the
        ' month labels.
        day01_160 = 0
        day01_80 = 0
        day01_40 = 0
        day01_30 = 0
        day01_20 = 0
        day01_17 = 0
        day01_15 = 0
        day01_12 = 0
        day01_10 = 0
        day01_6 = 0
        day02 = 0
        day02_160 = 0
        day02_80 = 0
        day02_40 = 0
        day02_30 = 0
        day02_20 = 0
        day02_17 = 0
        day02_15 = 0
        day02_12 = 0
        day02_10 = 0
        day02_6 = 0
        day03 = 0
        day03_160 = 0
        day03_80 = 0
        day03_40 = 0
        day03_30 = 0
        day03_20 = 0
        day03_17 = 0
        day03_15 = 0
        day03_12 = 0
        day03_10 = 0
        day03_6 = 0
        day04 = 0
        day04_160 = 0
        day04_80 = 0
        day04_40 = 0
        day04_30 = 0
        day04_20 = 0
        day04_17 = 0
        day04_15 = 0
        day04_12 = 0
        day04_10 = 0
        day04_6 = 0
        day05 = 0
        day05_160 = 0
        day05_80 = 0
        day05_40 = 0
        day05_30 = 0
        day05_20 = 0
        day05_17 = 0
        day05_15 = 0
        day05_12 = 0
        day05_10 = 0
        day05_6 = 0
        day06 = 0
        day06_160 = 0
        day06_80 = 0
        day06_40 = 0
        day06_30 = 0
        day06_20 = 0
        day06_17 = 0
        day06_15 = 0
        day06_12 = 0
        day06_10 = 0
        day06_6 = 0
        day07 = 0
        day07_160 = 0
        day07_80 = 0
        day07_40 = 0
        day07_30 = 0
        day07_20 = 0
        day07_17 = 0
        day07_15 = 0
        day07_12 = 0
        day07_10 = 0
        day07_6 = 0
        day08 = 0
        day08_160 = 0
        day08_80 = 0
        day08_40 = 0
        day08_30 = 0
        day08_20 = 0
        day08_17 = 0
        day08_15 = 0
        day08_12 = 0
        day08_10 = 0
        day08_6 = 0
        day09 = 0
        day09_160 = 0
        day09_80 = 0
        day09_40 = 0
        day09_30 = 0
        day09_20 = 0
        day09_17 = 0
        day09_15 = 0
        day09_12 = 0
        day09_10 = 0
        day09_6 = 0
        day10 = 0
        day10_160 = 0
        day10_80 = 0
        day10_40 = 0
        day10_30 = 0
        day10_20 = 0
        day10_17 = 0
        day10_15 = 0
        day10_12 = 0
        day10_10 = 0
        day10_6 = 0
        day11 = 0
        day11_160 = 0
        day11_80 = 0
        day11_40 = 0
        day11_30 = 0
        day11_20 = 0
        day11_17 = 0
        day11_15 = 0
        day11_12 = 0
        day11_10 = 0
        day11_6 = 0
        day12 = 0
        day12_160 = 0
        day12_80 = 0
        day12_40 = 0
        day12_30 = 0
        day12_20 = 0
        day12_17 = 0
        day12_15 = 0
        day12_12 = 0
        day12_10 = 0
        day12_6 = 0
        day13 = 0
        day13_160 = 0
        day13_80 = 0
        day13_40 = 0
        day13_30 = 0
        day13_20 = 0
        day13_17 = 0
        day13_15 = 0
        day13_12 = 0
        day13_10 = 0
        day13_6 = 0
        day14 = 0
        day14_160 = 0
        day14_80 = 0
        day14_40 = 0
        day14_30 = 0
        day14_20 = 0
        day14_17 = 0
        day14_15 = 0
        day14_12 = 0
        day14_10 = 0
        day14_6 = 0
        day15 = 0
        day15_160 = 0
        day15_80 = 0
        day15_40 = 0
        day15_30 = 0
        day15_20 = 0
        day15_17 = 0
        day15_15 = 0
        day15_12 = 0
        day15_10 = 0
        day15_6 = 0
        day16 = 0
        day16_160 = 0
        day16_80 = 0
        day16_40 = 0
        day16_30 = 0
        day16_20 = 0
        day16_17 = 0
        day16_15 = 0
        day16_12 = 0
        day16_10 = 0
        day16_6 = 0
        day17 = 0
        day17_160 = 0
        day17_80 = 0
        day17_40 = 0
        day17_30 = 0
        day17_20 = 0
        day17_17 = 0
        day17_15 = 0
        day17_12 = 0
        day17_10 = 0
        day17_6 = 0
        day18 = 0
        day18_160 = 0
        day18_80 = 0
        day18_40 = 0
        day18_30 = 0
        day18_20 = 0
        day18_17 = 0
        day18_15 = 0
        day18_12 = 0
        day18_10 = 0
        day18_6 = 0
        day19 = 0
        day19_160 = 0
        day19_80 = 0
        day19_40 = 0
        day19_30 = 0
        day19_20 = 0
        day19_17 = 0
        day19_15 = 0
        day19_12 = 0
        day19_10 = 0
        day19_6 = 0
        day20 = 0
        day20_160 = 0
        day20_80 = 0
        day20_40 = 0
        day20_30 = 0
        day20_20 = 0
        day20_17 = 0
        day20_15 = 0
        day20_12 = 0
        day20_10 = 0
        day20_6 = 0
        day21 = 0
        day21_160 = 0
        day21_80 = 0
        day21_40 = 0
        day21_30 = 0
        day21_20 = 0
        day21_17 = 0
        day21_15 = 0
        day21_12 = 0
        day21_10 = 0
        day21_6 = 0
        day22 = 0
        day22_160 = 0
        day22_80 = 0
        day22_40 = 0
        day22_30 = 0
        day22_20 = 0
        day22_17 = 0
        day22_15 = 0
        day22_12 = 0
        day22_10 = 0
        day22_6 = 0
        day23 = 0
        day23_160 = 0
        day23_80 = 0
        day23_40 = 0
        day23_30 = 0
        day23_20 = 0
        day23_17 = 0
        day23_15 = 0
        day23_12 = 0
        day23_10 = 0
        day23_6 = 0
        day24 = 0
        day24_160 = 0
        day24_80 = 0
        day24_40 = 0
        day24_30 = 0
        day24_20 = 0
        day24_17 = 0
        day24_15 = 0
        day24_12 = 0
        day24_10 = 0
        day24_6 = 0
        day25 = 0
        day25_160 = 0
        day25_80 = 0
        day25_40 = 0
        day25_30 = 0
        day25_20 = 0
        day25_17 = 0
        day25_15 = 0
        day25_12 = 0
        day25_10 = 0
        day25_6 = 0
        day26 = 0
        day26_160 = 0
        day26_80 = 0
        day26_40 = 0
        day26_30 = 0
        day26_20 = 0
        day26_17 = 0
        day26_15 = 0
        day26_12 = 0
        day26_10 = 0
        day26_6 = 0
        day27 = 0
        day27_160 = 0
        day27_80 = 0
        day27_40 = 0
        day27_30 = 0
        day27_20 = 0
        day27_17 = 0
        day27_15 = 0
        day27_12 = 0
        day27_10 = 0
        day27_6 = 0
        day28 = 0
        day28_160 = 0
        day28_80 = 0
        day28_40 = 0
        day28_30 = 0
        day28_20 = 0
        day28_17 = 0
        day28_15 = 0
        day28_12 = 0
        day28_10 = 0
        day28_6 = 0
        day29 = 0
        day29_160 = 0
        day29_80 = 0
        day29_40 = 0
        day29_30 = 0
        day29_20 = 0
        day29_17 = 0
        day29_15 = 0
        day29_12 = 0
        day29_10 = 0
        day29_6 = 0
        day30 = 0
        day30_160 = 0
        day30_80 = 0
        day30_40 = 0
        day30_30 = 0
        day30_20 = 0
        day30_17 = 0
        day30_15 = 0
        day30_12 = 0
        day30_10 = 0
        day30_6 = 0
        day31 = 0
        day31_160 = 0
        day31_80 = 0
        day31_40 = 0
        day31_30 = 0
        day31_20 = 0
        day31_17 = 0
        day31_15 = 0
        day31_12 = 0
        day31_10 = 0
        day31_6 = 0
    End Sub
    ''' <summary>
    ''' Shows the open-file dialog and copies its FileName into FileADIF and its bare name into
    ''' FileTitle. It then writes both into TextBox1 and TextBox2.
    ''' </summary>
    Private Sub OpenADIF()
        Try
            OpenFileDialog1.ShowDialog()
            ' The value returned by ShowDialog is not checked. On Cancel, FileName keeps the value
            ' it already had, and that value is still copied into FileADIF and the text boxes.
            FileADIF = OpenFileDialog1.FileName()
            ' Path.GetFileName keeps only the part after the last directory separator. For
            ' example, "D:\log\qso.adi" gives "qso.adi". This bare name is what TextBox2 shows.
            FileTitle = Path.GetFileName(FileADIF)
            ' Writing both boxes keeps them in step with FileADIF and FileTitle. Form1_Load reads
            ' the same two boxes when it sets these fields.
            TextBox1.Text = FileADIF
            TextBox2.Text = FileTitle
        Catch ex As Exception
            'Kdyz nechceš vybrat soubor tak s tim nic nenaděláš
        End Try
    End Sub
#End Region
End Class
