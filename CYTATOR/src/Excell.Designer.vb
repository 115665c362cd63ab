Partial Class Excell
    Inherits System.Windows.Forms.Form

    '注意: 以下程式為 Windows Form Designer 所需的範例程式
    '可以使用 Windows Form Designer 進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Excell))
        Me.C1Label26 = New C1.Win.C1Input.C1Label()
        Me.txt_FTPhost = New C1.Win.C1Input.C1TextBox()
        Me.btn_Dir = New C1.Win.C1Input.C1Button()
        Me.C1Label4 = New C1.Win.C1Input.C1Label()
        Me.btn_RunExcel = New C1.Win.C1Input.C1Button()
        Me.txt_Path = New C1.Win.C1Input.C1TextBox()
        Me.C1Combo1 = New C1.Win.C1List.C1Combo()
        Me.C1Label1 = New C1.Win.C1Input.C1Label()
        Me.Label36 = New C1.Win.C1Input.C1Label()
        Me.sp_ComboCode = New System.Windows.Forms.SplitContainer()
        Me.btn_CodeTOEx = New C1.Win.C1Input.C1Button()
        Me.C1Label3 = New C1.Win.C1Input.C1Label()
        Me.C1item = New C1.Win.C1List.C1Combo()
        Me.cFlexGrid1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cFlexGrid_Chart = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_Add2Flex = New C1.Win.C1Input.C1Button()
        Me.c1InputPanel1 = New C1.Win.C1InputPanel.C1InputPanel()
        Me.InputGroupHeader11 = New C1.Win.C1InputPanel.InputGroupHeader()
        Me.radBtn_Regular = New C1.Win.C1InputPanel.InputRadioButton()
        Me.radBtn_PowerShell = New C1.Win.C1InputPanel.InputRadioButton()
        Me.InputGroupHeader1 = New C1.Win.C1InputPanel.InputGroupHeader()
        Me.chkBtn_AutoSAVE = New C1.Win.C1InputPanel.InputCheckBox()
        Me.c1InputPanel_ProBar = New C1.Win.C1InputPanel.C1InputPanel()
        Me.InputLabel4 = New C1.Win.C1InputPanel.InputLabel()
        Me.ProBar_ExcelAllCount = New C1.Win.C1InputPanel.InputProgressBar()
        Me.InputLabel3 = New C1.Win.C1InputPanel.InputLabel()
        Me.ProBar_ExcelOneCount = New C1.Win.C1InputPanel.InputProgressBar()
        Me.c1InputPanel_ExType = New C1.Win.C1InputPanel.C1InputPanel()
        Me.InputGroupHeader2 = New C1.Win.C1InputPanel.InputGroupHeader()
        Me.radBtn_2003XLS = New C1.Win.C1InputPanel.InputRadioButton()
        Me.radBtn_2007XLSX = New C1.Win.C1InputPanel.InputRadioButton()
        Me.btn_ExportExcel = New C1.Win.C1Input.C1Button()
        Me.ChartChart_excel = New C1.Win.C1Chart.C1Chart()
        Me.btn_ExtChart = New C1.Win.C1Input.C1Button()
        Me.cPalNavigation1 = New CYTATOR.palBasic()
        Me.tabIsler = New System.Windows.Forms.TabControl()
        Me.tpAyar = New System.Windows.Forms.TabPage()
        Me.flpAyar = New System.Windows.Forms.FlowLayoutPanel()
        Me.Yil = New C1.Win.C1List.C1Combo()
        Me.ay = New C1.Win.C1List.C1Combo()
        Me.saat_baslangic = New C1.Win.C1List.C1Combo()
        Me.btnKaydet = New C1.Win.C1Input.C1Button()
        Me.btn_Guncelle = New C1.Win.C1Input.C1Button()
        Me.btnSil = New C1.Win.C1Input.C1Button()
        Me.tpRapor = New System.Windows.Forms.TabPage()
        Me.flpRapor = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblHeader = New C1.Win.C1Input.C1Label()
        Me.lblFromDate = New C1.Win.C1Input.C1Label()
        Me.lblTotal = New C1.Win.C1Input.C1Label()
        Me.lblRaisedBy = New C1.Win.C1Input.C1Label()
        Me.lblRaisedDate = New C1.Win.C1Input.C1Label()
        Me.lblApprovedBy = New C1.Win.C1Input.C1Label()
        Me.lblApproveDate = New C1.Win.C1Input.C1Label()
        Me.lblBudgetApproved = New C1.Win.C1Input.C1Label()
        Me.lblProjectedSales = New C1.Win.C1Input.C1Label()
        Me.lblProjectedGP = New C1.Win.C1Input.C1Label()
        Me.lblTotalIncrment = New C1.Win.C1Input.C1Label()
        Me.lblBalance = New C1.Win.C1Input.C1Label()
        Me.lblVariance = New C1.Win.C1Input.C1Label()
        Me.btnApprove = New C1.Win.C1Input.C1Button()
        Me.btnC1CrossTabObjects = New C1.Win.C1Input.C1Button()
        Me.btnJRXTDs = New C1.Win.C1Input.C1Button()
        Me.txtFolder = New C1.Win.C1Input.C1TextBox()
        Me.txtPeriod = New C1.Win.C1Input.C1TextBox()
        Me.gridReport = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.pnlBicim = New System.Windows.Forms.FlowLayoutPanel()
        Me.rbXls = New System.Windows.Forms.RadioButton()
        Me.rbXlsx = New System.Windows.Forms.RadioButton()
        Me.pnlGrafikTuru = New System.Windows.Forms.FlowLayoutPanel()
        Me.rbChartBar = New System.Windows.Forms.RadioButton()
        Me.rbChartLine = New System.Windows.Forms.RadioButton()
        Me.colorChart = New CYTATOR.palBasic()
        Me.chkOpenFile = New System.Windows.Forms.CheckBox()
        Me.pnlIlerleme = New C1.Win.C1InputPanel.C1InputPanel()
        Me.pb1 = New C1.Win.C1InputPanel.InputProgressBar()
        Me.pb2 = New C1.Win.C1InputPanel.InputProgressBar()
        Me.btnReportOnExcel = New C1.Win.C1Input.C1Button()
        Me.btnReportOnPDF = New C1.Win.C1Input.C1Button()
        Me.btnClose = New C1.Win.C1Input.C1Button()
        Me.tpSablon = New System.Windows.Forms.TabPage()
        Me.flpSablon = New System.Windows.Forms.FlowLayoutPanel()
        Me.Btn_SablonSec = New C1.Win.C1Input.C1Button()
        Me.TB_dosyaAdi = New C1.Win.C1Input.C1TextBox()
        Me.Btn_KlasorSec = New C1.Win.C1Input.C1Button()
        Me.TB_KlasorYolu = New C1.Win.C1Input.C1TextBox()
        Me.c1fgSablon = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.c1fgKayit = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_XLUret = New C1.Win.C1Input.C1Button()
        Me.btn_yeni = New C1.Win.C1Input.C1Button()
        Me.btn_sil = New C1.Win.C1Input.C1Button()
        Me.tpGrafik = New System.Windows.Forms.TabPage()
        Me.mnuGrafik = New System.Windows.Forms.MenuStrip()
        Me.GPL = New System.Windows.Forms.ToolStripMenuItem()
        Me.Type2dRadioMnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Type3dRadioMnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewCodeMnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.c1ChartSheet = New C1.Win.C1Chart.C1Chart()
        Me.TxtDataSeries = New CYTATOR.palBasic()
        CType(Me.C1Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_FTPhost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Path, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Combo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sp_ComboCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sp_ComboCode.SuspendLayout()
        CType(Me.C1Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cFlexGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cFlexGrid_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel_ProBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel_ExType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartChart_excel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Label26
        '
        Me.C1Label26.AutoSize = True
        Me.C1Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.C1Label26.ForeColor = System.Drawing.Color.Black
        Me.C1Label26.Location = New System.Drawing.Point(17, 6)
        Me.C1Label26.Name = "C1Label26"
        Me.C1Label26.Size = New System.Drawing.Size(56, 13)
        Me.C1Label26.TabIndex = 0
        Me.C1Label26.Tag = Nothing
        Me.C1Label26.Text = "輸出名稱"
        Me.C1Label26.TextDetached = True
        Me.C1Label26.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'txt_FTPhost
        '
        Me.txt_FTPhost.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txt_FTPhost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_FTPhost.Location = New System.Drawing.Point(15, 25)
        Me.txt_FTPhost.Name = "txt_FTPhost"
        Me.txt_FTPhost.Size = New System.Drawing.Size(268, 18)
        Me.txt_FTPhost.TabIndex = 1
        Me.txt_FTPhost.Tag = Nothing
        Me.txt_FTPhost.TextDetached = True
        Me.txt_FTPhost.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.txt_FTPhost.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'btn_Dir
        '
        Me.btn_Dir.Location = New System.Drawing.Point(296, 25)
        Me.btn_Dir.Name = "btn_Dir"
        Me.btn_Dir.Size = New System.Drawing.Size(94, 18)
        Me.btn_Dir.TabIndex = 2
        Me.btn_Dir.Text = "變更目錄"
        Me.btn_Dir.UseVisualStyleBackColor = True
        Me.btn_Dir.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.btn_Dir.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'C1Label4
        '
        Me.C1Label4.AutoSize = True
        Me.C1Label4.Location = New System.Drawing.Point(17, 52)
        Me.C1Label4.Name = "C1Label4"
        Me.C1Label4.Size = New System.Drawing.Size(82, 13)
        Me.C1Label4.TabIndex = 3
        Me.C1Label4.Tag = Nothing
        Me.C1Label4.Text = "儲存路徑紀錄"
        Me.C1Label4.TextDetached = True
        '
        'btn_RunExcel
        '
        Me.btn_RunExcel.Location = New System.Drawing.Point(293, 68)
        Me.btn_RunExcel.Name = "btn_RunExcel"
        Me.btn_RunExcel.Size = New System.Drawing.Size(97, 19)
        Me.btn_RunExcel.TabIndex = 5
        Me.btn_RunExcel.Text = "儲存路徑紀錄"
        Me.btn_RunExcel.UseVisualStyleBackColor = True
        Me.btn_RunExcel.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.btn_RunExcel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'txt_Path
        '
        Me.txt_Path.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txt_Path.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Path.Location = New System.Drawing.Point(15, 69)
        Me.txt_Path.Name = "txt_Path"
        Me.txt_Path.Size = New System.Drawing.Size(268, 18)
        Me.txt_Path.TabIndex = 4
        Me.txt_Path.Tag = Nothing
        Me.txt_Path.TextDetached = True
        Me.txt_Path.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.txt_Path.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'C1Combo1
        '
        Me.C1Combo1.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Combo1.Caption = ""
        Me.C1Combo1.CaptionHeight = 17
        Me.C1Combo1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Combo1.ColumnCaptionHeight = 17
        Me.C1Combo1.ColumnFooterHeight = 17
        Me.C1Combo1.ContentHeight = 15
        Me.C1Combo1.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Combo1.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Combo1.EditorFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Combo1.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Combo1.EditorHeight = 15
        Me.C1Combo1.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.C1Combo1.ItemHeight = 15
        Me.C1Combo1.Location = New System.Drawing.Point(688, 33)
        Me.C1Combo1.MatchEntryTimeout = CType(2000, Long)
        Me.C1Combo1.MaxDropDownItems = CType(5, Short)
        Me.C1Combo1.MaxLength = 32767
        Me.C1Combo1.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Combo1.Name = "C1Combo1"
        Me.C1Combo1.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Combo1.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Combo1.Size = New System.Drawing.Size(194, 21)
        Me.C1Combo1.TabIndex = 8
        Me.C1Combo1.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Black
        Me.C1Combo1.PropBag = resources.GetString("C1Combo1.PropBag")
        '
        'C1Label1
        '
        Me.C1Label1.AutoSize = True
        Me.C1Label1.Location = New System.Drawing.Point(688, 9)
        Me.C1Label1.Name = "C1Label1"
        Me.C1Label1.Size = New System.Drawing.Size(190, 13)
        Me.C1Label1.TabIndex = 7
        Me.C1Label1.Tag = Nothing
        Me.C1Label1.Text = "選擇ID進行查詢"
        Me.C1Label1.TextDetached = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(221, 102)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(92, 13)
        Me.Label36.TabIndex = 9
        Me.Label36.Tag = Nothing
        Me.Label36.Text = "未命名工作表"
        Me.Label36.TextDetached = True
        '
        'sp_ComboCode
        '
        Me.sp_ComboCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.sp_ComboCode.Location = New System.Drawing.Point(15, 122)
        Me.sp_ComboCode.Name = "sp_ComboCode"
        '
        'sp_ComboCode.Panel1
        '
        Me.sp_ComboCode.Panel1MinSize = 10
        '
        'sp_ComboCode.Panel2
        '
        Me.sp_ComboCode.Panel2Collapsed = True
        Me.sp_ComboCode.Panel2MinSize = 10
        Me.sp_ComboCode.Size = New System.Drawing.Size(200, 244)
        Me.sp_ComboCode.SplitterDistance = 10
        Me.sp_ComboCode.TabIndex = 13
        '
        'btn_CodeTOEx
        '
        Me.btn_CodeTOEx.Location = New System.Drawing.Point(765, 128)
        Me.btn_CodeTOEx.Name = "btn_CodeTOEx"
        Me.btn_CodeTOEx.Size = New System.Drawing.Size(117, 27)
        Me.btn_CodeTOEx.TabIndex = 17
        Me.btn_CodeTOEx.Text = "🔻整理封包🔻"
        Me.btn_CodeTOEx.UseVisualStyleBackColor = True
        Me.btn_CodeTOEx.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.btn_CodeTOEx.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'C1Label3
        '
        Me.C1Label3.AutoSize = True
        Me.C1Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.C1Label3.ForeColor = System.Drawing.Color.Black
        Me.C1Label3.Location = New System.Drawing.Point(472, 120)
        Me.C1Label3.Name = "C1Label3"
        Me.C1Label3.Size = New System.Drawing.Size(65, 13)
        Me.C1Label3.TabIndex = 20
        Me.C1Label3.Tag = Nothing
        Me.C1Label3.Text = "Item切換表"
        Me.C1Label3.TextDetached = True
        Me.C1Label3.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'C1item
        '
        Me.C1item.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1item.Caption = ""
        Me.C1item.CaptionHeight = 0
        Me.C1item.CaptionVisible = False
        Me.C1item.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1item.ColumnCaptionHeight = 17
        Me.C1item.ColumnFooterHeight = 17
        Me.C1item.ColumnHeaders = False
        Me.C1item.ContentHeight = 15
        Me.C1item.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.C1item.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1item.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1item.EditorFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1item.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1item.EditorHeight = 15
        Me.C1item.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.C1item.ItemHeight = 15
        Me.C1item.Location = New System.Drawing.Point(472, 137)
        Me.C1item.MatchEntryTimeout = CType(2000, Long)
        Me.C1item.MaxDropDownItems = CType(5, Short)
        Me.C1item.MaxLength = 32767
        Me.C1item.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1item.Name = "C1item"
        Me.C1item.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1item.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1item.Size = New System.Drawing.Size(42, 21)
        Me.C1item.TabIndex = 21
        Me.C1item.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Black
        Me.C1item.PropBag = resources.GetString("C1item.PropBag")
        '
        'cFlexGrid1
        '
        Me.cFlexGrid1.AllowEditing = False
        Me.cFlexGrid1.ColumnInfo = "4,1,0,0,0,85,Columns:"
        Me.cFlexGrid1.Location = New System.Drawing.Point(348, 123)
        Me.cFlexGrid1.Name = "cFlexGrid1"
        Me.cFlexGrid1.Rows.Count = 0
        Me.cFlexGrid1.Rows.DefaultSize = 19
        Me.cFlexGrid1.Rows.Fixed = 0
        Me.cFlexGrid1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.cFlexGrid1.Size = New System.Drawing.Size(121, 244)
        Me.cFlexGrid1.StyleInfo = resources.GetString("cFlexGrid1.StyleInfo")
        Me.cFlexGrid1.TabIndex = 24
        Me.cFlexGrid1.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'cFlexGrid_Chart
        '
        Me.cFlexGrid_Chart.AllowEditing = False
        Me.cFlexGrid_Chart.ColumnInfo = "4,1,0,0,0,85,Columns:"
        Me.cFlexGrid_Chart.Location = New System.Drawing.Point(221, 123)
        Me.cFlexGrid_Chart.Name = "cFlexGrid_Chart"
        Me.cFlexGrid_Chart.Rows.Count = 0
        Me.cFlexGrid_Chart.Rows.DefaultSize = 19
        Me.cFlexGrid_Chart.Rows.Fixed = 0
        Me.cFlexGrid_Chart.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.cFlexGrid_Chart.Size = New System.Drawing.Size(121, 244)
        Me.cFlexGrid_Chart.StyleInfo = resources.GetString("cFlexGrid_Chart.StyleInfo")
        Me.cFlexGrid_Chart.TabIndex = 25
        Me.cFlexGrid_Chart.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'btn_Add2Flex
        '
        Me.btn_Add2Flex.Location = New System.Drawing.Point(642, 88)
        Me.btn_Add2Flex.Name = "btn_Add2Flex"
        Me.btn_Add2Flex.Size = New System.Drawing.Size(117, 27)
        Me.btn_Add2Flex.TabIndex = 26
        Me.btn_Add2Flex.Text = "新增到列表"
        Me.btn_Add2Flex.UseVisualStyleBackColor = True
        Me.btn_Add2Flex.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.btn_Add2Flex.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'c1InputPanel1
        '
        Me.c1InputPanel1.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.c1InputPanel1.Items.Add(Me.InputGroupHeader11)
        Me.c1InputPanel1.Items.Add(Me.radBtn_Regular)
        Me.c1InputPanel1.Items.Add(Me.radBtn_PowerShell)
        Me.c1InputPanel1.Items.Add(Me.InputGroupHeader1)
        Me.c1InputPanel1.Items.Add(Me.chkBtn_AutoSAVE)
        Me.c1InputPanel1.Location = New System.Drawing.Point(472, 164)
        Me.c1InputPanel1.Name = "c1InputPanel1"
        Me.c1InputPanel1.Size = New System.Drawing.Size(143, 122)
        Me.c1InputPanel1.TabIndex = 27
        '
        'InputGroupHeader11
        '
        Me.InputGroupHeader11.Name = "InputGroupHeader11"
        Me.InputGroupHeader11.Text = "執行模式"
        '
        'radBtn_Regular
        '
        Me.radBtn_Regular.Name = "radBtn_Regular"
        Me.radBtn_Regular.Text = "Regular"
        '
        'radBtn_PowerShell
        '
        Me.radBtn_PowerShell.Checked = True
        Me.radBtn_PowerShell.Name = "radBtn_PowerShell"
        Me.radBtn_PowerShell.Text = "PowerShell"
        '
        'InputGroupHeader1
        '
        Me.InputGroupHeader1.Name = "InputGroupHeader1"
        Me.InputGroupHeader1.Text = "選項"
        '
        'chkBtn_AutoSAVE
        '
        Me.chkBtn_AutoSAVE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBtn_AutoSAVE.Name = "chkBtn_AutoSAVE"
        Me.chkBtn_AutoSAVE.Text = "自動產生整理檔"
        '
        'c1InputPanel_ProBar
        '
        Me.c1InputPanel_ProBar.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.c1InputPanel_ProBar.Items.Add(Me.InputLabel4)
        Me.c1InputPanel_ProBar.Items.Add(Me.ProBar_ExcelAllCount)
        Me.c1InputPanel_ProBar.Items.Add(Me.InputLabel3)
        Me.c1InputPanel_ProBar.Items.Add(Me.ProBar_ExcelOneCount)
        Me.c1InputPanel_ProBar.Location = New System.Drawing.Point(621, 164)
        Me.c1InputPanel_ProBar.Name = "c1InputPanel_ProBar"
        Me.c1InputPanel_ProBar.Size = New System.Drawing.Size(267, 55)
        Me.c1InputPanel_ProBar.TabIndex = 28
        '
        'InputLabel4
        '
        Me.InputLabel4.Name = "InputLabel4"
        Me.InputLabel4.Text = "新增到列表"
        Me.InputLabel4.Width = 100
        '
        'ProBar_ExcelAllCount
        '
        Me.ProBar_ExcelAllCount.Name = "ProBar_ExcelAllCount"
        Me.ProBar_ExcelAllCount.Width = 150
        '
        'InputLabel3
        '
        Me.InputLabel3.Name = "InputLabel3"
        Me.InputLabel3.Text = "🔻整理封包🔻"
        Me.InputLabel3.Width = 100
        '
        'ProBar_ExcelOneCount
        '
        Me.ProBar_ExcelOneCount.Name = "ProBar_ExcelOneCount"
        Me.ProBar_ExcelOneCount.Width = 150
        '
        'c1InputPanel_ExType
        '
        Me.c1InputPanel_ExType.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.c1InputPanel_ExType.Items.Add(Me.InputGroupHeader2)
        Me.c1InputPanel_ExType.Items.Add(Me.radBtn_2003XLS)
        Me.c1InputPanel_ExType.Items.Add(Me.radBtn_2007XLSX)
        Me.c1InputPanel_ExType.Location = New System.Drawing.Point(472, 292)
        Me.c1InputPanel_ExType.Name = "c1InputPanel_ExType"
        Me.c1InputPanel_ExType.Size = New System.Drawing.Size(143, 75)
        Me.c1InputPanel_ExType.TabIndex = 30
        '
        'InputGroupHeader2
        '
        Me.InputGroupHeader2.Name = "InputGroupHeader2"
        Me.InputGroupHeader2.Text = "excel儲存檔案類型"
        '
        'radBtn_2003XLS
        '
        Me.radBtn_2003XLS.Checked = True
        Me.radBtn_2003XLS.Name = "radBtn_2003XLS"
        Me.radBtn_2003XLS.Text = "2003 XLS檔"
        '
        'radBtn_2007XLSX
        '
        Me.radBtn_2007XLSX.Name = "radBtn_2007XLSX"
        Me.radBtn_2007XLSX.Text = "2007 XLSX檔"
        '
        'btn_ExportExcel
        '
        Me.btn_ExportExcel.Location = New System.Drawing.Point(540, 373)
        Me.btn_ExportExcel.Name = "btn_ExportExcel"
        Me.btn_ExportExcel.Size = New System.Drawing.Size(75, 25)
        Me.btn_ExportExcel.TabIndex = 44
        Me.btn_ExportExcel.Text = "匯出"
        Me.btn_ExportExcel.UseVisualStyleBackColor = True
        Me.btn_ExportExcel.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.btn_ExportExcel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'ChartChart_excel
        '
        Me.ChartChart_excel.Location = New System.Drawing.Point(621, 225)
        Me.ChartChart_excel.Name = "ChartChart_excel"
        Me.ChartChart_excel.PropBag = resources.GetString("ChartChart_excel.PropBag")
        Me.ChartChart_excel.Size = New System.Drawing.Size(267, 200)
        Me.ChartChart_excel.TabIndex = 45
        '
        'btn_ExtChart
        '
        Me.btn_ExtChart.Location = New System.Drawing.Point(765, 88)
        Me.btn_ExtChart.Name = "btn_ExtChart"
        Me.btn_ExtChart.Size = New System.Drawing.Size(117, 27)
        Me.btn_ExtChart.TabIndex = 47
        Me.btn_ExtChart.Text = "建立圖表"
        Me.btn_ExtChart.UseVisualStyleBackColor = True
        Me.btn_ExtChart.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.btn_ExtChart.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'cPalNavigation1
        '
        Me.cPalNavigation1.Color1 = System.Drawing.Color.White
        Me.cPalNavigation1.Color2 = System.Drawing.Color.RoyalBlue
        Me.cPalNavigation1.Location = New System.Drawing.Point(95, 373)
        Me.cPalNavigation1.Name = "cPalNavigation1"
        Me.cPalNavigation1.Size = New System.Drawing.Size(374, 52)
        Me.cPalNavigation1.TabIndex = 46
        '
        'tabIsler: the screen's jobs, one page per group
        '
        Me.tabIsler.Controls.Add(Me.tpAyar)
        Me.tabIsler.Controls.Add(Me.tpRapor)
        Me.tabIsler.Controls.Add(Me.tpSablon)
        Me.tabIsler.Controls.Add(Me.tpGrafik)
        Me.tabIsler.Location = New System.Drawing.Point(0, 432)
        Me.tabIsler.Name = "tabIsler"
        Me.tabIsler.SelectedIndex = 0
        Me.tabIsler.Size = New System.Drawing.Size(892, 300)
        Me.tabIsler.TabIndex = 48
        '
        'tpAyar
        '
        Me.tpAyar.Controls.Add(Me.flpAyar)
        Me.tpAyar.Name = "tpAyar"
        Me.tpAyar.Text = "Ayarlar"
        Me.flpAyar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpAyar.Name = "flpAyar"
        Me.flpAyar.Controls.AddRange(New System.Windows.Forms.Control() {Me.Yil, Me.ay, Me.saat_baslangic, Me.btnKaydet, Me.btn_Guncelle, Me.btnSil})
        Me.Yil.Name = "Yil"
        Me.Yil.Size = New System.Drawing.Size(160, 21)
        Me.ay.Name = "ay"
        Me.ay.Size = New System.Drawing.Size(80, 21)
        Me.saat_baslangic.Name = "saat_baslangic"
        Me.saat_baslangic.Size = New System.Drawing.Size(60, 21)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Text = "Kaydet"
        Me.btn_Guncelle.Name = "btn_Guncelle"
        Me.btn_Guncelle.Text = "Güncelle"
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Text = "Sil"
        '
        'tpRapor
        '
        Me.tpRapor.Controls.Add(Me.flpRapor)
        Me.tpRapor.Name = "tpRapor"
        Me.tpRapor.Text = "Rapor"
        Me.flpRapor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpRapor.Name = "flpRapor"
        Me.flpRapor.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblHeader, Me.lblFromDate, Me.lblTotal, Me.lblRaisedBy, Me.lblRaisedDate, Me.lblApprovedBy, Me.lblApproveDate, Me.lblBudgetApproved, Me.lblProjectedSales, Me.lblProjectedGP, Me.lblTotalIncrment, Me.lblBalance, Me.lblVariance, Me.btnApprove, Me.btnC1CrossTabObjects, Me.btnJRXTDs, Me.txtFolder, Me.txtPeriod, Me.pnlBicim, Me.pnlGrafikTuru, Me.colorChart, Me.chkOpenFile, Me.gridReport, Me.pnlIlerleme, Me.btnReportOnExcel, Me.btnReportOnPDF, Me.btnClose})
        For Each lbl As C1.Win.C1Input.C1Label In New C1.Win.C1Input.C1Label() {Me.lblHeader, Me.lblFromDate, Me.lblTotal, Me.lblRaisedBy, Me.lblRaisedDate, Me.lblApprovedBy, Me.lblApproveDate, Me.lblBudgetApproved, Me.lblProjectedSales, Me.lblProjectedGP, Me.lblTotalIncrment, Me.lblBalance, Me.lblVariance}
            lbl.AutoSize = True
        Next
        Me.btnApprove.Name = "btnApprove"
        Me.btnC1CrossTabObjects.Name = "btnC1CrossTabObjects"
        Me.btnJRXTDs.Name = "btnJRXTDs"
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(300, 20)
        Me.txtPeriod.Name = "txtPeriod"
        Me.txtPeriod.Size = New System.Drawing.Size(100, 20)
        Me.pnlBicim.AutoSize = True
        Me.pnlBicim.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbXls, Me.rbXlsx})
        Me.pnlBicim.Name = "pnlBicim"
        Me.rbXls.AutoSize = True
        Me.rbXls.Checked = True
        Me.rbXls.Name = "rbXls"
        Me.rbXls.Text = "XLS"
        Me.rbXlsx.AutoSize = True
        Me.rbXlsx.Name = "rbXlsx"
        Me.rbXlsx.Text = "XLSX"
        Me.pnlGrafikTuru.AutoSize = True
        Me.pnlGrafikTuru.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbChartBar, Me.rbChartLine})
        Me.pnlGrafikTuru.Name = "pnlGrafikTuru"
        Me.rbChartBar.AutoSize = True
        Me.rbChartBar.Checked = True
        Me.rbChartBar.Name = "rbChartBar"
        Me.rbChartBar.Text = "Çubuk"
        Me.rbChartLine.AutoSize = True
        Me.rbChartLine.Name = "rbChartLine"
        Me.rbChartLine.Text = "Çizgi"
        Me.colorChart.Color1 = System.Drawing.Color.White
        Me.colorChart.Color2 = System.Drawing.Color.RoyalBlue
        Me.colorChart.Name = "colorChart"
        Me.colorChart.Size = New System.Drawing.Size(60, 23)
        Me.chkOpenFile.AutoSize = True
        Me.chkOpenFile.Name = "chkOpenFile"
        Me.chkOpenFile.Text = "Dosyayı aç"
        Me.gridReport.ColumnInfo = "1,0,0,0,0,200,Columns:"
        Me.gridReport.Name = "gridReport"
        Me.gridReport.Rows.Count = 1
        Me.gridReport.Rows.Fixed = 0
        Me.gridReport.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.gridReport.Size = New System.Drawing.Size(204, 80)
        Me.pnlIlerleme.Items.Add(Me.pb1)
        Me.pnlIlerleme.Items.Add(Me.pb2)
        Me.pnlIlerleme.Name = "pnlIlerleme"
        Me.pnlIlerleme.Size = New System.Drawing.Size(320, 30)
        Me.pb1.Name = "pb1"
        Me.pb1.Width = 150
        Me.pb2.Name = "pb2"
        Me.pb2.Width = 150
        Me.btnReportOnExcel.Name = "btnReportOnExcel"
        Me.btnReportOnExcel.Text = "Excel"
        Me.btnReportOnPDF.Name = "btnReportOnPDF"
        Me.btnReportOnPDF.Text = "PDF"
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "Kapat"
        '
        'tpSablon
        '
        Me.tpSablon.Controls.Add(Me.flpSablon)
        Me.tpSablon.Name = "tpSablon"
        Me.tpSablon.Text = "Şablonlar"
        Me.flpSablon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpSablon.Name = "flpSablon"
        Me.flpSablon.Controls.AddRange(New System.Windows.Forms.Control() {Me.Btn_SablonSec, Me.TB_dosyaAdi, Me.Btn_KlasorSec, Me.TB_KlasorYolu, Me.c1fgSablon, Me.c1fgKayit, Me.btn_XLUret, Me.btn_yeni, Me.btn_sil})
        Me.Btn_SablonSec.Name = "Btn_SablonSec"
        Me.Btn_SablonSec.Text = "Şablon Seç"
        Me.TB_dosyaAdi.Name = "TB_dosyaAdi"
        Me.TB_dosyaAdi.Size = New System.Drawing.Size(300, 20)
        Me.Btn_KlasorSec.Name = "Btn_KlasorSec"
        Me.Btn_KlasorSec.Text = "Klasör Seç"
        Me.TB_KlasorYolu.Name = "TB_KlasorYolu"
        Me.TB_KlasorYolu.Size = New System.Drawing.Size(300, 20)
        Me.flpSablon.SetFlowBreak(Me.TB_KlasorYolu, True)
        Me.c1fgSablon.AllowEditing = False
        Me.c1fgSablon.ColumnInfo = "1,0,0,0,0,120,Columns:"
        Me.c1fgSablon.Name = "c1fgSablon"
        Me.c1fgSablon.Rows.Count = 0
        Me.c1fgSablon.Rows.Fixed = 0
        Me.c1fgSablon.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.c1fgSablon.Size = New System.Drawing.Size(140, 200)
        Me.c1fgKayit.AllowEditing = False
        Me.c1fgKayit.ColumnInfo = "1,0,0,0,0,200,Columns:"
        Me.c1fgKayit.Name = "c1fgKayit"
        Me.c1fgKayit.Rows.Count = 0
        Me.c1fgKayit.Rows.Fixed = 0
        Me.c1fgKayit.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.c1fgKayit.Size = New System.Drawing.Size(220, 200)
        Me.btn_XLUret.Name = "btn_XLUret"
        Me.btn_XLUret.Text = "Excel Üret"
        Me.btn_yeni.Name = "btn_yeni"
        Me.btn_yeni.Text = "Yeni"
        Me.btn_sil.Name = "btn_sil"
        Me.btn_sil.Text = "Sil"
        '
        'tpGrafik
        '
        Me.tpGrafik.Controls.Add(Me.c1ChartSheet)
        Me.tpGrafik.Controls.Add(Me.TxtDataSeries)
        Me.tpGrafik.Controls.Add(Me.mnuGrafik)
        Me.tpGrafik.Name = "tpGrafik"
        Me.tpGrafik.Text = "Grafik"
        Me.mnuGrafik.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GPL, Me.Type2dRadioMnu, Me.Type3dRadioMnu, Me.ViewCodeMnu})
        Me.mnuGrafik.Name = "mnuGrafik"
        Me.GPL.Name = "GPL"
        Me.GPL.Text = "Grafik"
        Me.Type2dRadioMnu.Checked = True
        Me.Type2dRadioMnu.CheckOnClick = True
        Me.Type2dRadioMnu.Name = "Type2dRadioMnu"
        Me.Type2dRadioMnu.Text = "2B Çizgi"
        Me.Type3dRadioMnu.CheckOnClick = True
        Me.Type3dRadioMnu.Name = "Type3dRadioMnu"
        Me.Type3dRadioMnu.Text = "3B Çubuk"
        Me.ViewCodeMnu.Name = "ViewCodeMnu"
        Me.ViewCodeMnu.Text = "Kodu Göster"
        Me.TxtDataSeries.Color1 = System.Drawing.Color.White
        Me.TxtDataSeries.Color2 = System.Drawing.Color.SeaGreen
        Me.TxtDataSeries.Location = New System.Drawing.Point(620, 30)
        Me.TxtDataSeries.Name = "TxtDataSeries"
        Me.TxtDataSeries.Size = New System.Drawing.Size(60, 23)
        Me.c1ChartSheet.Location = New System.Drawing.Point(3, 30)
        Me.c1ChartSheet.Name = "c1ChartSheet"
        Me.c1ChartSheet.Size = New System.Drawing.Size(600, 235)
        '
        'The same controls under the names that the code reads
        '
        Me.SplitContainer1 = Me.sp_ComboCode
        Me.C1FlexGrid1 = Me.cFlexGrid1
        '
        'Handlers of the year and month lists, the templates and the chart
        '
        AddHandler Me.Yil.SelectedIndexChanged, AddressOf Me.Yil_SelectedIndexChanged
        AddHandler Me.ay.SelectedIndexChanged, AddressOf Me.ay_SelectedIndexChanged
        AddHandler Me.Btn_SablonSec.Click, AddressOf Me.Btn_SablonSec_Click
        AddHandler Me.Btn_KlasorSec.Click, AddressOf Me.Btn_KlasorSec_Click
        AddHandler Me.c1fgSablon.SelChange, AddressOf Me.c1fgSablon_SelChange
        AddHandler Me.c1fgSablon.RowColChange, AddressOf Me.c1fgSablon_RowColChange
        AddHandler Me.btn_yeni.Click, AddressOf Me.Btn_yeni_Click
        AddHandler Me.btn_sil.Click, AddressOf Me.Btn_Sil_Click
        AddHandler Me.GPL.Click, AddressOf Me.GPL_Click
        AddHandler Me.ViewCodeMnu.Click, AddressOf Me.ViewCodeMnu_Click
        '
        'Excell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 732)
        Me.Controls.Add(Me.tabIsler)
        Me.Controls.Add(Me.btn_ExtChart)
        Me.Controls.Add(Me.cPalNavigation1)
        Me.Controls.Add(Me.ChartChart_excel)
        Me.Controls.Add(Me.btn_ExportExcel)
        Me.Controls.Add(Me.c1InputPanel_ExType)
        Me.Controls.Add(Me.c1InputPanel_ProBar)
        Me.Controls.Add(Me.c1InputPanel1)
        Me.Controls.Add(Me.btn_Add2Flex)
        Me.Controls.Add(Me.cFlexGrid_Chart)
        Me.Controls.Add(Me.cFlexGrid1)
        Me.Controls.Add(Me.C1item)
        Me.Controls.Add(Me.C1Label3)
        Me.Controls.Add(Me.btn_CodeTOEx)
        Me.Controls.Add(Me.sp_ComboCode)
        Me.Controls.Add(Me.C1Label26)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.C1Combo1)
        Me.Controls.Add(Me.C1Label1)
        Me.Controls.Add(Me.btn_RunExcel)
        Me.Controls.Add(Me.txt_Path)
        Me.Controls.Add(Me.C1Label4)
        Me.Controls.Add(Me.btn_Dir)
        Me.Controls.Add(Me.txt_FTPhost)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Excell"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Excel"
        CType(Me.C1Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_FTPhost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Path, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Combo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sp_ComboCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sp_ComboCode.ResumeLayout(False)
        CType(Me.C1Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cFlexGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cFlexGrid_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel_ProBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel_ExType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartChart_excel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Label26 As C1.Win.C1Input.C1Label
    Friend WithEvents txt_FTPhost As C1.Win.C1Input.C1TextBox
    Friend WithEvents btn_Dir As C1.Win.C1Input.C1Button
    Friend WithEvents btn_RunExcel As C1.Win.C1Input.C1Button
    Friend WithEvents txt_Path As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label36 As C1.Win.C1Input.C1Label
    Friend WithEvents sp_ComboCode As System.Windows.Forms.SplitContainer
    Friend WithEvents btn_CodeTOEx As C1.Win.C1Input.C1Button
    Friend WithEvents C1item As C1.Win.C1List.C1Combo
    Friend WithEvents cFlexGrid1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cFlexGrid_Chart As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_Add2Flex As C1.Win.C1Input.C1Button
    Friend WithEvents InputGroupHeader11 As C1.Win.C1InputPanel.InputGroupHeader
    Friend WithEvents radBtn_Regular As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents radBtn_PowerShell As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents chkBtn_AutoSAVE As C1.Win.C1InputPanel.InputCheckBox
    Friend WithEvents c1InputPanel_ProBar As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents InputLabel4 As C1.Win.C1InputPanel.InputLabel
    Friend WithEvents ProBar_ExcelAllCount As C1.Win.C1InputPanel.InputProgressBar
    Friend WithEvents InputLabel3 As C1.Win.C1InputPanel.InputLabel
    Friend WithEvents ProBar_ExcelOneCount As C1.Win.C1InputPanel.InputProgressBar
    Friend WithEvents c1InputPanel_ExType As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents radBtn_2003XLS As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents radBtn_2007XLSX As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents btn_ExportExcel As C1.Win.C1Input.C1Button
    Friend WithEvents ChartChart_excel As C1.Win.C1Chart.C1Chart
    Friend WithEvents btn_ExtChart As C1.Win.C1Input.C1Button
    Friend WithEvents cPalNavigation1 As palBasic
    Friend WithEvents tabIsler As System.Windows.Forms.TabControl
    Friend WithEvents tpAyar As System.Windows.Forms.TabPage
    Friend WithEvents flpAyar As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Yil As C1.Win.C1List.C1Combo
    Friend WithEvents ay As C1.Win.C1List.C1Combo
    Friend WithEvents saat_baslangic As C1.Win.C1List.C1Combo
    Friend WithEvents btnKaydet As C1.Win.C1Input.C1Button
    Friend WithEvents btn_Guncelle As C1.Win.C1Input.C1Button
    Friend WithEvents btnSil As C1.Win.C1Input.C1Button
    Friend WithEvents tpRapor As System.Windows.Forms.TabPage
    Friend WithEvents flpRapor As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblHeader As C1.Win.C1Input.C1Label
    Friend WithEvents lblFromDate As C1.Win.C1Input.C1Label
    Friend WithEvents lblTotal As C1.Win.C1Input.C1Label
    Friend WithEvents lblRaisedBy As C1.Win.C1Input.C1Label
    Friend WithEvents lblRaisedDate As C1.Win.C1Input.C1Label
    Friend WithEvents lblApprovedBy As C1.Win.C1Input.C1Label
    Friend WithEvents lblApproveDate As C1.Win.C1Input.C1Label
    Friend WithEvents lblBudgetApproved As C1.Win.C1Input.C1Label
    Friend WithEvents lblProjectedSales As C1.Win.C1Input.C1Label
    Friend WithEvents lblProjectedGP As C1.Win.C1Input.C1Label
    Friend WithEvents lblTotalIncrment As C1.Win.C1Input.C1Label
    Friend WithEvents lblBalance As C1.Win.C1Input.C1Label
    Friend WithEvents lblVariance As C1.Win.C1Input.C1Label
    Friend WithEvents btnApprove As C1.Win.C1Input.C1Button
    Friend WithEvents btnC1CrossTabObjects As C1.Win.C1Input.C1Button
    Friend WithEvents btnJRXTDs As C1.Win.C1Input.C1Button
    Friend WithEvents txtFolder As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtPeriod As C1.Win.C1Input.C1TextBox
    Friend WithEvents gridReport As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents pnlBicim As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rbXls As System.Windows.Forms.RadioButton
    Friend WithEvents rbXlsx As System.Windows.Forms.RadioButton
    Friend WithEvents pnlGrafikTuru As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rbChartBar As System.Windows.Forms.RadioButton
    Friend WithEvents rbChartLine As System.Windows.Forms.RadioButton
    Friend WithEvents colorChart As palBasic
    Friend WithEvents chkOpenFile As System.Windows.Forms.CheckBox
    Friend WithEvents pnlIlerleme As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents pb1 As C1.Win.C1InputPanel.InputProgressBar
    Friend WithEvents pb2 As C1.Win.C1InputPanel.InputProgressBar
    Friend WithEvents btnReportOnExcel As C1.Win.C1Input.C1Button
    Friend WithEvents btnReportOnPDF As C1.Win.C1Input.C1Button
    Friend WithEvents btnClose As C1.Win.C1Input.C1Button
    Friend WithEvents tpSablon As System.Windows.Forms.TabPage
    Friend WithEvents flpSablon As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Btn_SablonSec As C1.Win.C1Input.C1Button
    Friend WithEvents TB_dosyaAdi As C1.Win.C1Input.C1TextBox
    Friend WithEvents Btn_KlasorSec As C1.Win.C1Input.C1Button
    Friend WithEvents TB_KlasorYolu As C1.Win.C1Input.C1TextBox
    Friend WithEvents c1fgSablon As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgKayit As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_XLUret As C1.Win.C1Input.C1Button
    Friend WithEvents btn_yeni As C1.Win.C1Input.C1Button
    Friend WithEvents btn_sil As C1.Win.C1Input.C1Button
    Friend WithEvents tpGrafik As System.Windows.Forms.TabPage
    Friend WithEvents mnuGrafik As System.Windows.Forms.MenuStrip
    Friend WithEvents GPL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Type2dRadioMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Type3dRadioMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewCodeMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents c1ChartSheet As C1.Win.C1Chart.C1Chart
    Friend WithEvents TxtDataSeries As palBasic
End Class
