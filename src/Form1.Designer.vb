Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OpenADIFFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllTimeChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QSOYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CumulativeQSOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CumulativeDXCCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QSLRcvdSendRaioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrayBackcolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowWAZWASWACNotConfirmedListMixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart6 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenADIFFileToolStripMenuItem, Me.AllTimeChartToolStripMenuItem, Me.OptionToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1100, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OpenADIFFileToolStripMenuItem
        '
        Me.OpenADIFFileToolStripMenuItem.Name = "OpenADIFFileToolStripMenuItem"
        Me.OpenADIFFileToolStripMenuItem.Text = "Open ADIF File"
        '
        'AllTimeChartToolStripMenuItem
        '
        Me.AllTimeChartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QSOYearToolStripMenuItem, Me.CumulativeQSOToolStripMenuItem, Me.CumulativeDXCCToolStripMenuItem, Me.QSLRcvdSendRaioToolStripMenuItem})
        Me.AllTimeChartToolStripMenuItem.Name = "AllTimeChartToolStripMenuItem"
        Me.AllTimeChartToolStripMenuItem.Text = "All time chart"
        '
        'QSOYearToolStripMenuItem
        '
        Me.QSOYearToolStripMenuItem.Name = "QSOYearToolStripMenuItem"
        Me.QSOYearToolStripMenuItem.Text = "QSO/Year"
        '
        'CumulativeQSOToolStripMenuItem
        '
        Me.CumulativeQSOToolStripMenuItem.Name = "CumulativeQSOToolStripMenuItem"
        Me.CumulativeQSOToolStripMenuItem.Text = "Cumulative QSO"
        '
        'CumulativeDXCCToolStripMenuItem
        '
        Me.CumulativeDXCCToolStripMenuItem.Name = "CumulativeDXCCToolStripMenuItem"
        Me.CumulativeDXCCToolStripMenuItem.Text = "Cumulative DXCC"
        '
        'QSLRcvdSendRaioToolStripMenuItem
        '
        Me.QSLRcvdSendRaioToolStripMenuItem.Name = "QSLRcvdSendRaioToolStripMenuItem"
        Me.QSLRcvdSendRaioToolStripMenuItem.Text = "QSL Rcvd/Sent ratio"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GrayBackcolorToolStripMenuItem})
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'GrayBackcolorToolStripMenuItem
        '
        Me.GrayBackcolorToolStripMenuItem.CheckOnClick = True
        Me.GrayBackcolorToolStripMenuItem.Name = "GrayBackcolorToolStripMenuItem"
        Me.GrayBackcolorToolStripMenuItem.Text = "Gray backcolor"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column17, Me.Column7, Me.Column8})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 58)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 56
        Me.DataGridView1.Size = New System.Drawing.Size(520, 312)
        Me.DataGridView1.TabIndex = 1
        '
        'Column2
        '
        Me.Column2.HeaderText = "CW"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 57
        '
        'Column3
        '
        Me.Column3.HeaderText = "FT4"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 57
        '
        'Column4
        '
        Me.Column4.HeaderText = "FT8"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 57
        '
        'Column5
        '
        Me.Column5.HeaderText = "PSK"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 57
        '
        'Column6
        '
        Me.Column6.HeaderText = "RTTY"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 57
        '
        'Column17
        '
        Me.Column17.HeaderText = "SSB"
        Me.Column17.Name = "Column17"
        Me.Column17.Width = 57
        '
        'Column7
        '
        Me.Column7.HeaderText = "Others"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 57
        '
        'Column8
        '
        Me.Column8.HeaderText = "Total"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 57
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column18, Me.Column16})
        Me.DataGridView2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView2.Location = New System.Drawing.Point(12, 390)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 56
        Me.DataGridView2.Size = New System.Drawing.Size(520, 136)
        Me.DataGridView2.TabIndex = 2
        '
        'Column10
        '
        Me.Column10.HeaderText = "CW"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 57
        '
        'Column11
        '
        Me.Column11.HeaderText = "FT4"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 57
        '
        'Column12
        '
        Me.Column12.HeaderText = "FT8"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 57
        '
        'Column13
        '
        Me.Column13.HeaderText = "PSK"
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 57
        '
        'Column14
        '
        Me.Column14.HeaderText = "RTTY"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 57
        '
        'Column15
        '
        Me.Column15.HeaderText = "SSB"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 57
        '
        'Column18
        '
        Me.Column18.HeaderText = "Others"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 57
        '
        'Column16
        '
        Me.Column16.HeaderText = "Total"
        Me.Column16.Name = "Column16"
        Me.Column16.Width = 57
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25, Me.Column26})
        Me.DataGridView3.Location = New System.Drawing.Point(12, 530)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowCount = 1
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.Size = New System.Drawing.Size(520, 48)
        Me.DataGridView3.TabIndex = 3
        '
        'Column19
        '
        Me.Column19.HeaderText = ""
        Me.Column19.Name = "Column19"
        Me.Column19.Width = 64
        '
        'Column20
        '
        Me.Column20.HeaderText = "AF"
        Me.Column20.Name = "Column20"
        Me.Column20.Width = 64
        '
        'Column21
        '
        Me.Column21.HeaderText = "AS"
        Me.Column21.Name = "Column21"
        Me.Column21.Width = 64
        '
        'Column22
        '
        Me.Column22.HeaderText = "EU"
        Me.Column22.Name = "Column22"
        Me.Column22.Width = 64
        '
        'Column23
        '
        Me.Column23.HeaderText = "NA"
        Me.Column23.Name = "Column23"
        Me.Column23.Width = 64
        '
        'Column24
        '
        Me.Column24.HeaderText = "OC"
        Me.Column24.Name = "Column24"
        Me.Column24.Width = 64
        '
        'Column25
        '
        Me.Column25.HeaderText = "SA"
        Me.Column25.Name = "Column25"
        Me.Column25.Width = 64
        '
        'Column26
        '
        Me.Column26.HeaderText = "AN"
        Me.Column26.Name = "Column26"
        Me.Column26.Width = 64
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column27, Me.Column28, Me.Column29, Me.Column30, Me.Column31, Me.Column32, Me.Column33, Me.Column34})
        Me.DataGridView4.Location = New System.Drawing.Point(12, 58)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.RowHeadersVisible = False
        Me.DataGridView4.Size = New System.Drawing.Size(520, 200)
        Me.DataGridView4.TabIndex = 4
        Me.DataGridView4.Visible = False
        '
        'Column27
        '
        Me.Column27.HeaderText = "Year"
        Me.Column27.Name = "Column27"
        Me.Column27.Width = 57
        '
        'Column28
        '
        Me.Column28.HeaderText = "CW"
        Me.Column28.Name = "Column28"
        Me.Column28.Width = 57
        '
        'Column29
        '
        Me.Column29.HeaderText = "FT4"
        Me.Column29.Name = "Column29"
        Me.Column29.Width = 57
        '
        'Column30
        '
        Me.Column30.HeaderText = "FT8"
        Me.Column30.Name = "Column30"
        Me.Column30.Width = 57
        '
        'Column31
        '
        Me.Column31.HeaderText = "PSK"
        Me.Column31.Name = "Column31"
        Me.Column31.Width = 57
        '
        'Column32
        '
        Me.Column32.HeaderText = "RTTY"
        Me.Column32.Name = "Column32"
        Me.Column32.Width = 57
        '
        'Column33
        '
        Me.Column33.HeaderText = "SSB"
        Me.Column33.Name = "Column33"
        Me.Column33.Width = 57
        '
        'Column34
        '
        Me.Column34.HeaderText = "Others"
        Me.Column34.Name = "Column34"
        Me.Column34.Width = 57
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.ColumnHeadersVisible = False
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column9, Me.Column35, Me.Column36, Me.Column37, Me.Column38, Me.Column39, Me.Column40, Me.Column41})
        Me.DataGridView5.Location = New System.Drawing.Point(12, 582)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowHeadersVisible = False
        Me.DataGridView5.Size = New System.Drawing.Size(520, 70)
        Me.DataGridView5.TabIndex = 5
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 57
        '
        'Column9
        '
        Me.Column9.HeaderText = ""
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 57
        '
        'Column35
        '
        Me.Column35.HeaderText = ""
        Me.Column35.Name = "Column35"
        Me.Column35.Width = 57
        '
        'Column36
        '
        Me.Column36.HeaderText = ""
        Me.Column36.Name = "Column36"
        Me.Column36.Width = 57
        '
        'Column37
        '
        Me.Column37.HeaderText = ""
        Me.Column37.Name = "Column37"
        Me.Column37.Width = 57
        '
        'Column38
        '
        Me.Column38.HeaderText = ""
        Me.Column38.Name = "Column38"
        Me.Column38.Width = 57
        '
        'Column39
        '
        Me.Column39.HeaderText = ""
        Me.Column39.Name = "Column39"
        Me.Column39.Width = 57
        '
        'Column40
        '
        Me.Column40.HeaderText = ""
        Me.Column40.Name = "Column40"
        Me.Column40.Width = 57
        '
        'Column41
        '
        Me.Column41.HeaderText = ""
        Me.Column41.Name = "Column41"
        Me.Column41.Width = 57
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowWAZWASWACNotConfirmedListMixToolStripMenuItem, Me.SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(330, 48)
        '
        'ShowWAZWASWACNotConfirmedListMixToolStripMenuItem
        '
        Me.ShowWAZWASWACNotConfirmedListMixToolStripMenuItem.Name = "ShowWAZWASWACNotConfirmedListMixToolStripMenuItem"
        Me.ShowWAZWASWACNotConfirmedListMixToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.ShowWAZWASWACNotConfirmedListMixToolStripMenuItem.Text = "Show WAZ/WAS/WAC not confirmed list (Mix)"
        '
        'SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem
        '
        Me.SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem.Name = "SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem"
        Me.SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.SowWAZWASWACNotWorkedListAllBandMixModeToolStripMenuItem.Text = "Show WAZ/WAS/WAC not worked list (All band, Mix mode)"
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(540, 78)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(548, 500)
        Me.Chart1.TabIndex = 6
        Me.Chart1.Text = "Chart1"
        '
        'Chart2
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(540, 78)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Size = New System.Drawing.Size(548, 500)
        Me.Chart2.TabIndex = 7
        Me.Chart2.Text = "Chart2"
        Me.Chart2.Visible = False
        '
        'Chart3
        '
        ChartArea3.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend3)
        Me.Chart3.Location = New System.Drawing.Point(540, 78)
        Me.Chart3.Name = "Chart3"
        Me.Chart3.Size = New System.Drawing.Size(548, 500)
        Me.Chart3.TabIndex = 8
        Me.Chart3.Text = "Chart3"
        Me.Chart3.Visible = False
        '
        'Chart4
        '
        ChartArea4.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea4)
        Legend4.Name = "Legend1"
        Me.Chart4.Legends.Add(Legend4)
        Me.Chart4.Location = New System.Drawing.Point(540, 78)
        Me.Chart4.Name = "Chart4"
        Me.Chart4.Size = New System.Drawing.Size(548, 500)
        Me.Chart4.TabIndex = 9
        Me.Chart4.Text = "Chart4"
        Me.Chart4.Visible = False
        '
        'Chart5
        '
        ChartArea5.Name = "ChartArea1"
        Me.Chart5.ChartAreas.Add(ChartArea5)
        Legend5.Name = "Legend1"
        Me.Chart5.Legends.Add(Legend5)
        Me.Chart5.Location = New System.Drawing.Point(540, 78)
        Me.Chart5.Name = "Chart5"
        Me.Chart5.Size = New System.Drawing.Size(548, 500)
        Me.Chart5.TabIndex = 10
        Me.Chart5.Text = "Chart5"
        Me.Chart5.Visible = False
        '
        'Chart6
        '
        ChartArea6.Name = "ChartArea1"
        Me.Chart6.ChartAreas.Add(ChartArea6)
        Legend6.Name = "Legend1"
        Me.Chart6.Legends.Add(Legend6)
        Me.Chart6.Location = New System.Drawing.Point(540, 78)
        Me.Chart6.Name = "Chart6"
        Me.Chart6.Size = New System.Drawing.Size(548, 500)
        Me.Chart6.TabIndex = 11
        Me.Chart6.Text = "Chart6"
        Me.Chart6.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(540, 32)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabIndex = 12
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Month / Mode"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(640, 32)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabIndex = 13
        Me.RadioButton2.Text = "Continent"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(740, 32)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.TabIndex = 14
        Me.RadioButton3.Text = "Mode / Band"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(540, 54)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.TabIndex = 15
        Me.RadioButton4.Text = "Band / Mode"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(640, 54)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabIndex = 16
        Me.RadioButton5.Text = "Month / Band"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(740, 54)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.TabIndex = 17
        Me.RadioButton6.Text = "QSOs/Day  This month"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 373)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 18
        Me.Label1.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(540, 584)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Worked states"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 664)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "ADIF"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(12, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 21
        Me.Label5.Text = ""
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(70, 30)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox1.TabIndex = 22
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(150, 29)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 24)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "QSOs by continent"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(276, 29)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 24)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "PSK / Others modes"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(970, 600)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(90, 64)
        Me.ListBox1.TabIndex = 25
        Me.ListBox1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.SummaryThisYear.My.MySettings.Default, "FileADIF", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Location = New System.Drawing.Point(50, 661)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(300, 19)
        Me.TextBox1.TabIndex = 26
        Me.TextBox1.Text = Global.SummaryThisYear.My.MySettings.Default.FileADIF
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.SummaryThisYear.My.MySettings.Default, "FileTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox2.Location = New System.Drawing.Point(356, 661)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(176, 19)
        Me.TextBox2.TabIndex = 27
        Me.TextBox2.Text = Global.SummaryThisYear.My.MySettings.Default.FileTitle
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(540, 600)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox3.Size = New System.Drawing.Size(120, 90)
        Me.TextBox3.TabIndex = 28
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "ADIF files (*.adi;*.adif)|*.adi;*.adif|All files (*.*)|*.*"
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 700)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RadioButton6)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Chart6)
        Me.Controls.Add(Me.Chart5)
        Me.Controls.Add(Me.Chart4)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.DataGridView5)
        Me.Controls.Add(Me.DataGridView4)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "SummaryThisYear"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Chart4 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents Column27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenADIFFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AllTimeChartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QSOYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CumulativeQSOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CumulativeDXCCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QSLRcvdSendRaioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
End Class
