Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonOpen = New System.Windows.Forms.Button()
        Me.ButtonSaveAs = New System.Windows.Forms.Button()
        Me.ButtonView = New System.Windows.Forms.Button()
        Me.ButtonFillPrefix = New System.Windows.Forms.Button()
        Me.ButtonFill = New System.Windows.Forms.Button()
        Me.ButtonIP = New System.Windows.Forms.Button()
        Me.ComboBoxType = New System.Windows.Forms.ComboBox()
        Me.ButtonFillCur = New System.Windows.Forms.Button()
        Me.ButtonAddRow = New System.Windows.Forms.Button()
        Me.ButtonFillDown = New System.Windows.Forms.Button()
        Me.ComboBoxExp = New System.Windows.Forms.ComboBox()
        Me.ButtonSetExp = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonDeleteRow = New System.Windows.Forms.Button()
        Me.ButtonAddRowFill = New System.Windows.Forms.Button()
        Me.ButtonFillTotal = New System.Windows.Forms.Button()
        Me.ButtonFillExposure = New System.Windows.Forms.Button()
        Me.ComboBoxZWO = New System.Windows.Forms.ComboBox()
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelExpTime = New System.Windows.Forms.Label()
        Me.ButtonExpTime = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ColumnDelay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnInterval = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnExposure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnISO = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnPrefix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFrameType = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnAv = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnQuality = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnFocus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SizeImage = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn5 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn6 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn7 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn8 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn9 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn10 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn11 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn12 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.DataGridView6 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn13 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn14 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn15 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn16 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.DataGridView7 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gain = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn17 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn18 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn19 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.DataGridView8 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn20 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn21 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn22 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelElapsedTime = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonOpen
        '
        Me.ButtonOpen.Location = New System.Drawing.Point(16, 12)
        Me.ButtonOpen.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.Size = New System.Drawing.Size(70, 25)
        Me.ButtonOpen.TabIndex = 1
        Me.ButtonOpen.TabStop = False
        Me.ButtonOpen.Text = "Open"
        Me.ToolTip1.SetToolTip(Me.ButtonOpen, "Open exposure file")
        Me.ButtonOpen.UseVisualStyleBackColor = True
        '
        'ButtonSaveAs
        '
        Me.ButtonSaveAs.Location = New System.Drawing.Point(94, 12)
        Me.ButtonSaveAs.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonSaveAs.Name = "ButtonSaveAs"
        Me.ButtonSaveAs.Size = New System.Drawing.Size(68, 25)
        Me.ButtonSaveAs.TabIndex = 2
        Me.ButtonSaveAs.TabStop = False
        Me.ButtonSaveAs.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.ButtonSaveAs, "Save new exposure file")
        Me.ButtonSaveAs.UseVisualStyleBackColor = True
        '
        'ButtonView
        '
        Me.ButtonView.Location = New System.Drawing.Point(170, 12)
        Me.ButtonView.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonView.Name = "ButtonView"
        Me.ButtonView.Size = New System.Drawing.Size(70, 25)
        Me.ButtonView.TabIndex = 29
        Me.ButtonView.TabStop = False
        Me.ButtonView.Text = "View"
        Me.ToolTip1.SetToolTip(Me.ButtonView, "View Exposure file")
        Me.ButtonView.UseVisualStyleBackColor = True
        '
        'ButtonFillPrefix
        '
        Me.ButtonFillPrefix.Location = New System.Drawing.Point(456, 150)
        Me.ButtonFillPrefix.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonFillPrefix.Name = "ButtonFillPrefix"
        Me.ButtonFillPrefix.Size = New System.Drawing.Size(92, 25)
        Me.ButtonFillPrefix.TabIndex = 31
        Me.ButtonFillPrefix.TabStop = False
        Me.ButtonFillPrefix.Text = "Fill Prefix"
        Me.ToolTip1.SetToolTip(Me.ButtonFillPrefix, "Set all Prefix entries to that of 1st row")
        Me.ButtonFillPrefix.UseVisualStyleBackColor = True
        '
        'ButtonFill
        '
        Me.ButtonFill.Location = New System.Drawing.Point(19, 86)
        Me.ButtonFill.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonFill.Name = "ButtonFill"
        Me.ButtonFill.Size = New System.Drawing.Size(118, 25)
        Me.ButtonFill.TabIndex = 32
        Me.ButtonFill.TabStop = False
        Me.ButtonFill.Text = "All = 1st row"
        Me.ToolTip1.SetToolTip(Me.ButtonFill, "Fill all entries with that of 1st row")
        Me.ButtonFill.UseVisualStyleBackColor = True
        '
        'ButtonIP
        '
        Me.ButtonIP.Location = New System.Drawing.Point(514, 12)
        Me.ButtonIP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonIP.Name = "ButtonIP"
        Me.ButtonIP.Size = New System.Drawing.Size(202, 25)
        Me.ButtonIP.TabIndex = 3
        Me.ButtonIP.TabStop = False
        Me.ButtonIP.Text = "ImagesPlus Camera Control"
        Me.ToolTip1.SetToolTip(Me.ButtonIP, "Run ImagesPlus Camera Control")
        Me.ButtonIP.UseVisualStyleBackColor = True
        '
        'ComboBoxType
        '
        Me.ComboBoxType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxType.DropDownWidth = 80
        Me.ComboBoxType.FormattingEnabled = True
        Me.ComboBoxType.Items.AddRange(New Object() {"Light", "Dark", "Flat", "Flat Dark", "Bias"})
        Me.ComboBoxType.Location = New System.Drawing.Point(572, 152)
        Me.ComboBoxType.MaxDropDownItems = 5
        Me.ComboBoxType.Name = "ComboBoxType"
        Me.ComboBoxType.Size = New System.Drawing.Size(93, 22)
        Me.ComboBoxType.TabIndex = 36
        Me.ComboBoxType.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComboBoxType, "Change all FrameTypes to this")
        '
        'ButtonFillCur
        '
        Me.ButtonFillCur.Location = New System.Drawing.Point(141, 86)
        Me.ButtonFillCur.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonFillCur.Name = "ButtonFillCur"
        Me.ButtonFillCur.Size = New System.Drawing.Size(135, 25)
        Me.ButtonFillCur.TabIndex = 37
        Me.ButtonFillCur.TabStop = False
        Me.ButtonFillCur.Text = "Last = current row"
        Me.ToolTip1.SetToolTip(Me.ButtonFillCur, "Fill last row with data in current row")
        Me.ButtonFillCur.UseVisualStyleBackColor = True
        '
        'ButtonAddRow
        '
        Me.ButtonAddRow.Location = New System.Drawing.Point(744, 86)
        Me.ButtonAddRow.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonAddRow.Name = "ButtonAddRow"
        Me.ButtonAddRow.Size = New System.Drawing.Size(87, 25)
        Me.ButtonAddRow.TabIndex = 33
        Me.ButtonAddRow.Text = "Add row"
        Me.ToolTip1.SetToolTip(Me.ButtonAddRow, "Add blank row to end")
        Me.ButtonAddRow.UseVisualStyleBackColor = True
        '
        'ButtonFillDown
        '
        Me.ButtonFillDown.Location = New System.Drawing.Point(280, 86)
        Me.ButtonFillDown.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonFillDown.Name = "ButtonFillDown"
        Me.ButtonFillDown.Size = New System.Drawing.Size(169, 25)
        Me.ButtonFillDown.TabIndex = 38
        Me.ButtonFillDown.TabStop = False
        Me.ButtonFillDown.Text = "All below = current row"
        Me.ToolTip1.SetToolTip(Me.ButtonFillDown, "Fill all rows below with data in current row")
        Me.ButtonFillDown.UseVisualStyleBackColor = True
        '
        'ComboBoxExp
        '
        Me.ComboBoxExp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxExp.DropDownWidth = 80
        Me.ComboBoxExp.FormattingEnabled = True
        Me.ComboBoxExp.Items.AddRange(New Object() {"360""", "300""", "240""", "200""", "180""", "120""", "90""", "60""", "31""", "30""", "25""", "20"" (1/3)", "15""", "13""", "10"" (1/3)", "8""", "6"" (1/3)", "5""", "4""", "3""2", "2""5", "2""", "1""6", "1""3", "1""", "0""8", "0""6", "0""5", "0""4", "0""3 (1/3)", "1/4", "1/5", "1/6 (1/3)", "1/8", "1/10 (1/3)", "1/13", "1/15", "1/20 (1/3)", "1/25", "1/30", "1/40", "1/50", "1/60", "1/80", "1/100", "1/125", "1/160", "1/200", "1/250", "1/320", "1/400", "1/500", "1/640", "1/800", "1/1000", "1/1250", "1/1600", "1/2000", "1/2500", "1/3200", "1/4000", "1/5000", "1/6400", "1/8000"})
        Me.ComboBoxExp.Location = New System.Drawing.Point(19, 152)
        Me.ComboBoxExp.MaxDropDownItems = 5
        Me.ComboBoxExp.Name = "ComboBoxExp"
        Me.ComboBoxExp.Size = New System.Drawing.Size(118, 22)
        Me.ComboBoxExp.TabIndex = 42
        Me.ComboBoxExp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComboBoxExp, "Change all FrameTypes to this")
        '
        'ButtonSetExp
        '
        Me.ButtonSetExp.Location = New System.Drawing.Point(141, 150)
        Me.ButtonSetExp.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonSetExp.Name = "ButtonSetExp"
        Me.ButtonSetExp.Size = New System.Drawing.Size(73, 25)
        Me.ButtonSetExp.TabIndex = 43
        Me.ButtonSetExp.Text = "Set Exp."
        Me.ToolTip1.SetToolTip(Me.ButtonSetExp, "Set exposure value")
        Me.ButtonSetExp.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(744, 45)
        Me.ButtonClear.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(87, 25)
        Me.ButtonClear.TabIndex = 44
        Me.ButtonClear.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ButtonClear, "Clear all exposures")
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonDeleteRow
        '
        Me.ButtonDeleteRow.Location = New System.Drawing.Point(744, 117)
        Me.ButtonDeleteRow.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonDeleteRow.Name = "ButtonDeleteRow"
        Me.ButtonDeleteRow.Size = New System.Drawing.Size(87, 25)
        Me.ButtonDeleteRow.TabIndex = 47
        Me.ButtonDeleteRow.Text = "Delete row"
        Me.ToolTip1.SetToolTip(Me.ButtonDeleteRow, "Delete current row")
        Me.ButtonDeleteRow.UseVisualStyleBackColor = True
        '
        'ButtonAddRowFill
        '
        Me.ButtonAddRowFill.Location = New System.Drawing.Point(553, 86)
        Me.ButtonAddRowFill.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonAddRowFill.Name = "ButtonAddRowFill"
        Me.ButtonAddRowFill.Size = New System.Drawing.Size(187, 25)
        Me.ButtonAddRowFill.TabIndex = 48
        Me.ButtonAddRowFill.Text = "Add row fill with current"
        Me.ToolTip1.SetToolTip(Me.ButtonAddRowFill, "Add blank row to end")
        Me.ButtonAddRowFill.UseVisualStyleBackColor = True
        '
        'ButtonFillTotal
        '
        Me.ButtonFillTotal.Location = New System.Drawing.Point(341, 150)
        Me.ButtonFillTotal.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonFillTotal.Name = "ButtonFillTotal"
        Me.ButtonFillTotal.Size = New System.Drawing.Size(92, 25)
        Me.ButtonFillTotal.TabIndex = 49
        Me.ButtonFillTotal.TabStop = False
        Me.ButtonFillTotal.Text = "Fill Total"
        Me.ToolTip1.SetToolTip(Me.ButtonFillTotal, "Set all Prefix entries to that of 1st row")
        Me.ButtonFillTotal.UseVisualStyleBackColor = True
        '
        'ButtonFillExposure
        '
        Me.ButtonFillExposure.Location = New System.Drawing.Point(218, 150)
        Me.ButtonFillExposure.Margin = New System.Windows.Forms.Padding(2, 4, 2, 2)
        Me.ButtonFillExposure.Name = "ButtonFillExposure"
        Me.ButtonFillExposure.Size = New System.Drawing.Size(97, 25)
        Me.ButtonFillExposure.TabIndex = 50
        Me.ButtonFillExposure.TabStop = False
        Me.ButtonFillExposure.Text = "Fill Exposure"
        Me.ToolTip1.SetToolTip(Me.ButtonFillExposure, "Set all Prefix entries to that of 1st row")
        Me.ButtonFillExposure.UseVisualStyleBackColor = True
        '
        'ComboBoxZWO
        '
        Me.ComboBoxZWO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxZWO.DropDownWidth = 80
        Me.ComboBoxZWO.FormattingEnabled = True
        Me.ComboBoxZWO.Items.AddRange(New Object() {"ASI Camera (1)", "ASI Camera (2)", "ZWO ASI120MC", "ZWO ASI120MM", "ZWO ASI120MC-S"})
        Me.ComboBoxZWO.Location = New System.Drawing.Point(687, 152)
        Me.ComboBoxZWO.MaxDropDownItems = 5
        Me.ComboBoxZWO.Name = "ComboBoxZWO"
        Me.ComboBoxZWO.Size = New System.Drawing.Size(144, 22)
        Me.ComboBoxZWO.TabIndex = 53
        Me.ComboBoxZWO.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComboBoxZWO, "ZWO Camera model")
        Me.ComboBoxZWO.Visible = False
        '
        'ButtonExit
        '
        Me.ButtonExit.Location = New System.Drawing.Point(744, 12)
        Me.ButtonExit.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Size = New System.Drawing.Size(87, 25)
        Me.ButtonExit.TabIndex = 7
        Me.ButtonExit.TabStop = False
        Me.ButtonExit.Text = "Exit"
        Me.ButtonExit.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 512)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(892, 22)
        Me.StatusStrip1.TabIndex = 30
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabel1
        '
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Location = New System.Drawing.Point(247, 17)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(75, 14)
        Me.LabelVersion.TabIndex = 34
        Me.LabelVersion.Text = "Verson 0.0"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "ImagesPlus.exe"
        Me.OpenFileDialog2.InitialDirectory = "C:\"
        Me.OpenFileDialog2.Title = "Find ImagesPlus Camera Control Program"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(247, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 14)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Total Exposure Time ="
        '
        'LabelExpTime
        '
        Me.LabelExpTime.AutoSize = True
        Me.LabelExpTime.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelExpTime.Location = New System.Drawing.Point(400, 44)
        Me.LabelExpTime.Name = "LabelExpTime"
        Me.LabelExpTime.Size = New System.Drawing.Size(71, 14)
        Me.LabelExpTime.TabIndex = 40
        Me.LabelExpTime.Text = "00:00:00"
        '
        'ButtonExpTime
        '
        Me.ButtonExpTime.Location = New System.Drawing.Point(17, 47)
        Me.ButtonExpTime.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonExpTime.Name = "ButtonExpTime"
        Me.ButtonExpTime.Size = New System.Drawing.Size(223, 25)
        Me.ButtonExpTime.TabIndex = 41
        Me.ButtonExpTime.TabStop = False
        Me.ButtonExpTime.Text = "Calculate Total  Times"
        Me.ButtonExpTime.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Location = New System.Drawing.Point(12, 182)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(868, 327)
        Me.TabControl1.TabIndex = 46
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(860, 300)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Canon EOS XS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnDelay, Me.ColumnInterval, Me.ColumnExposure, Me.ColumnTotal, Me.ColumnISO, Me.ColumnPrefix, Me.ColumnFrameType, Me.ColumnAv, Me.ColumnQuality, Me.ColumnFocus})
        Me.DataGridView1.Location = New System.Drawing.Point(-4, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(868, 304)
        Me.DataGridView1.TabIndex = 1
        '
        'ColumnDelay
        '
        Me.ColumnDelay.HeaderText = "Delay"
        Me.ColumnDelay.Name = "ColumnDelay"
        Me.ColumnDelay.Width = 60
        '
        'ColumnInterval
        '
        Me.ColumnInterval.HeaderText = "Interval"
        Me.ColumnInterval.Name = "ColumnInterval"
        Me.ColumnInterval.Width = 60
        '
        'ColumnExposure
        '
        Me.ColumnExposure.HeaderText = "Exposure"
        Me.ColumnExposure.Name = "ColumnExposure"
        Me.ColumnExposure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnExposure.Width = 80
        '
        'ColumnTotal
        '
        Me.ColumnTotal.HeaderText = "Total"
        Me.ColumnTotal.Name = "ColumnTotal"
        Me.ColumnTotal.Width = 60
        '
        'ColumnISO
        '
        Me.ColumnISO.HeaderText = "ISO"
        Me.ColumnISO.Items.AddRange(New Object() {"100", "200", "400", "800", "1600"})
        Me.ColumnISO.Name = "ColumnISO"
        Me.ColumnISO.Width = 60
        '
        'ColumnPrefix
        '
        Me.ColumnPrefix.HeaderText = "Prefix"
        Me.ColumnPrefix.Name = "ColumnPrefix"
        Me.ColumnPrefix.Width = 200
        '
        'ColumnFrameType
        '
        Me.ColumnFrameType.HeaderText = "FrameType"
        Me.ColumnFrameType.Items.AddRange(New Object() {"Light", "Dark", "Flat", "Flat Dark", "Bias"})
        Me.ColumnFrameType.Name = "ColumnFrameType"
        Me.ColumnFrameType.Width = 90
        '
        'ColumnAv
        '
        Me.ColumnAv.HeaderText = "Av"
        Me.ColumnAv.Items.AddRange(New Object() {"", "3.5 (1/3)", "4.0", "4.0 (1/3)", "5.6 (1/3)", "5.6", "6.3", "7.1", "8.0", "9.0", "10", "11", "13 (1/3)", "14", "16", "18", "20", "22"})
        Me.ColumnAv.Name = "ColumnAv"
        Me.ColumnAv.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnAv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnAv.Width = 80
        '
        'ColumnQuality
        '
        Me.ColumnQuality.HeaderText = "Quality"
        Me.ColumnQuality.Items.AddRange(New Object() {"Raw", "Large/Fine", "Large/Normal", "Medium/Fine", "Medium/Normal", "Small/Fine", "Small/Normal"})
        Me.ColumnQuality.Name = "ColumnQuality"
        Me.ColumnQuality.Width = 120
        '
        'ColumnFocus
        '
        Me.ColumnFocus.HeaderText = "Focus"
        Me.ColumnFocus.Name = "ColumnFocus"
        Me.ColumnFocus.Width = 60
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(860, 300)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ATIK Titan Mono"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewComboBoxColumn1, Me.DataGridViewTextBoxColumn5, Me.DataGridViewComboBoxColumn2, Me.DataGridViewTextBoxColumn6, Me.DataGridViewComboBoxColumn3, Me.SizeImage, Me.DataGridViewTextBoxColumn7})
        Me.DataGridView2.Location = New System.Drawing.Point(-4, 0)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(864, 323)
        Me.DataGridView2.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Delay"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Interval"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Exposure Decimal Seconds"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.HeaderText = "Gain"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewComboBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Prefix"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewComboBoxColumn2
        '
        Me.DataGridViewComboBoxColumn2.HeaderText = "FrameType"
        Me.DataGridViewComboBoxColumn2.Items.AddRange(New Object() {"Light", "Dark", "Flat", "Flat Dark", "Bias"})
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        Me.DataGridViewComboBoxColumn2.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Filter"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'DataGridViewComboBoxColumn3
        '
        Me.DataGridViewComboBoxColumn3.HeaderText = "Bin"
        Me.DataGridViewComboBoxColumn3.Items.AddRange(New Object() {"1 x 1", "1 x 2", "1 x 3", "1 x 4", "2 x 1", "2 x 2", "2 x 3", "2 x 4", "3 x 1", "3 x 2", "3 x 3", "3 x 4", "4 x 1", "4 x 2", "4 x 3"})
        Me.DataGridViewComboBoxColumn3.Name = "DataGridViewComboBoxColumn3"
        Me.DataGridViewComboBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn3.Width = 60
        '
        'SizeImage
        '
        Me.SizeImage.HeaderText = "Size"
        Me.SizeImage.Items.AddRange(New Object() {"Full", "1/2", "1/4", "1/5"})
        Me.SizeImage.Name = "SizeImage"
        Me.SizeImage.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SizeImage.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SizeImage.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Focus"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DataGridView3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(860, 300)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Orion StarShoot Pro"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToResizeRows = False
        Me.DataGridView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewComboBoxColumn4, Me.DataGridViewTextBoxColumn14, Me.DataGridViewComboBoxColumn5, Me.DataGridViewComboBoxColumn6, Me.DataGridViewTextBoxColumn15})
        Me.DataGridView3.Location = New System.Drawing.Point(-4, 0)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(864, 323)
        Me.DataGridView3.TabIndex = 3
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Delay"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Interval"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Exposure decimal seconds"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Gain"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 50
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Prefix"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 200
        '
        'DataGridViewComboBoxColumn4
        '
        Me.DataGridViewComboBoxColumn4.HeaderText = "FrameType"
        Me.DataGridViewComboBoxColumn4.Items.AddRange(New Object() {"Light", "Dark", "Flat", "Flat Dark", "Bias"})
        Me.DataGridViewComboBoxColumn4.Name = "DataGridViewComboBoxColumn4"
        Me.DataGridViewComboBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Filter"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 40
        '
        'DataGridViewComboBoxColumn5
        '
        Me.DataGridViewComboBoxColumn5.HeaderText = "Bin"
        Me.DataGridViewComboBoxColumn5.Items.AddRange(New Object() {" 1 x 1 ", " 2 x 2 "})
        Me.DataGridViewComboBoxColumn5.Name = "DataGridViewComboBoxColumn5"
        Me.DataGridViewComboBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn5.Width = 80
        '
        'DataGridViewComboBoxColumn6
        '
        Me.DataGridViewComboBoxColumn6.HeaderText = "Size"
        Me.DataGridViewComboBoxColumn6.Items.AddRange(New Object() {"Full", "1/2", "1/4", "1/5"})
        Me.DataGridViewComboBoxColumn6.Name = "DataGridViewComboBoxColumn6"
        Me.DataGridViewComboBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Focus"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.DataGridView4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(860, 300)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Canon EOS T3i"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToResizeRows = False
        Me.DataGridView4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewComboBoxColumn7, Me.DataGridViewTextBoxColumn20, Me.DataGridViewComboBoxColumn8, Me.DataGridViewTextBoxColumn21, Me.DataGridViewComboBoxColumn9, Me.DataGridViewTextBoxColumn22})
        Me.DataGridView4.Location = New System.Drawing.Point(-4, 0)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(868, 327)
        Me.DataGridView4.TabIndex = 2
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Delay"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 60
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Interval"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 60
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Exposure"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 60
        '
        'DataGridViewComboBoxColumn7
        '
        Me.DataGridViewComboBoxColumn7.HeaderText = "ISO"
        Me.DataGridViewComboBoxColumn7.Items.AddRange(New Object() {"100", "200", "400", "800", "1600", "3200", "6400"})
        Me.DataGridViewComboBoxColumn7.Name = "DataGridViewComboBoxColumn7"
        Me.DataGridViewComboBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Prefix"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 200
        '
        'DataGridViewComboBoxColumn8
        '
        Me.DataGridViewComboBoxColumn8.HeaderText = "FrameType"
        Me.DataGridViewComboBoxColumn8.Items.AddRange(New Object() {"Light", "Dark", "Flat", "Flat Dark", "Bias"})
        Me.DataGridViewComboBoxColumn8.Name = "DataGridViewComboBoxColumn8"
        Me.DataGridViewComboBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Av"
        Me.DataGridViewTextBoxColumn21.Items.AddRange(New Object() {"", "3.5 (1/3)", "4.0", "4.0 (1/3)", "5.6 (1/3)", "5.6", "6.3", "7.1", "8.0", "9.0", "10", "11", "13 (1/3)", "14", "16", "18", "20", "22"})
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewComboBoxColumn9
        '
        Me.DataGridViewComboBoxColumn9.HeaderText = "Quality"
        Me.DataGridViewComboBoxColumn9.Items.AddRange(New Object() {"Raw", "Raw+LF", "Large/Fine", "Large/Normal", "Medium/Fine", "Medium/Normal", "Small/Fine", "Small/Normal"})
        Me.DataGridViewComboBoxColumn9.Name = "DataGridViewComboBoxColumn9"
        Me.DataGridViewComboBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Focus"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 60
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.DataGridView5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(860, 300)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Starlight Xpress M25C"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToResizeRows = False
        Me.DataGridView5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewComboBoxColumn10, Me.DataGridViewTextBoxColumn29, Me.DataGridViewComboBoxColumn11, Me.DataGridViewComboBoxColumn12, Me.DataGridViewTextBoxColumn30})
        Me.DataGridView5.Location = New System.Drawing.Point(-2, 0)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Size = New System.Drawing.Size(864, 323)
        Me.DataGridView5.TabIndex = 4
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Delay"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 60
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Interval"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 60
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Exposure decimal seconds"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 60
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Gain"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 50
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Prefix"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 200
        '
        'DataGridViewComboBoxColumn10
        '
        Me.DataGridViewComboBoxColumn10.HeaderText = "FrameType"
        Me.DataGridViewComboBoxColumn10.Items.AddRange(New Object() {"Light", "Dark", "Flat", "Flat Dark", "Bias"})
        Me.DataGridViewComboBoxColumn10.Name = "DataGridViewComboBoxColumn10"
        Me.DataGridViewComboBoxColumn10.Width = 90
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Filter"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 40
        '
        'DataGridViewComboBoxColumn11
        '
        Me.DataGridViewComboBoxColumn11.HeaderText = "Bin"
        Me.DataGridViewComboBoxColumn11.Items.AddRange(New Object() {" 1 x 1 ", " 2 x 2 ", " 3 x 3", " 4 x 4", " 5 x 5", " 6 x 6", " 8 x 8"})
        Me.DataGridViewComboBoxColumn11.Name = "DataGridViewComboBoxColumn11"
        Me.DataGridViewComboBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn11.Width = 80
        '
        'DataGridViewComboBoxColumn12
        '
        Me.DataGridViewComboBoxColumn12.HeaderText = "Size"
        Me.DataGridViewComboBoxColumn12.Items.AddRange(New Object() {"Full", "1/2", "1/4", "1/5"})
        Me.DataGridViewComboBoxColumn12.Name = "DataGridViewComboBoxColumn12"
        Me.DataGridViewComboBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Focus"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 50
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.DataGridView6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(860, 300)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Canon 60Da"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'DataGridView6
        '
        Me.DataGridView6.AllowUserToResizeRows = False
        Me.DataGridView6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewComboBoxColumn13, Me.DataGridViewTextBoxColumn35, Me.DataGridViewComboBoxColumn14, Me.DataGridViewComboBoxColumn15, Me.DataGridViewComboBoxColumn16, Me.DataGridViewTextBoxColumn36})
        Me.DataGridView6.Location = New System.Drawing.Point(-4, 0)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.Size = New System.Drawing.Size(868, 327)
        Me.DataGridView6.TabIndex = 3
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Delay"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Width = 60
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Interval"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Width = 60
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Exposure"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn33.Width = 80
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Width = 60
        '
        'DataGridViewComboBoxColumn13
        '
        Me.DataGridViewComboBoxColumn13.HeaderText = "ISO"
        Me.DataGridViewComboBoxColumn13.Items.AddRange(New Object() {"100", "125", "160", "200", "250", "320", "400", "500", "640", "800", "1000", "1250", "1600", "2000", "2500", "3200", "4000", "5000", "6400", "12800"})
        Me.DataGridViewComboBoxColumn13.MaxDropDownItems = 12
        Me.DataGridViewComboBoxColumn13.MinimumWidth = 10
        Me.DataGridViewComboBoxColumn13.Name = "DataGridViewComboBoxColumn13"
        Me.DataGridViewComboBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Prefix"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Width = 200
        '
        'DataGridViewComboBoxColumn14
        '
        Me.DataGridViewComboBoxColumn14.HeaderText = "FrameType"
        Me.DataGridViewComboBoxColumn14.Items.AddRange(New Object() {"Light", "Dark", "Flat", "Flat Dark", "Bias"})
        Me.DataGridViewComboBoxColumn14.Name = "DataGridViewComboBoxColumn14"
        Me.DataGridViewComboBoxColumn14.Width = 90
        '
        'DataGridViewComboBoxColumn15
        '
        Me.DataGridViewComboBoxColumn15.HeaderText = "Av"
        Me.DataGridViewComboBoxColumn15.Items.AddRange(New Object() {"", "3.5 (1/3)", "4.0", "4.0 (1/3)", "5.6 (1/3)", "5.6", "6.3", "7.1", "8.0", "9.0", "10", "11", "13 (1/3)", "14", "16", "18", "20", "22"})
        Me.DataGridViewComboBoxColumn15.Name = "DataGridViewComboBoxColumn15"
        Me.DataGridViewComboBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn15.Width = 80
        '
        'DataGridViewComboBoxColumn16
        '
        Me.DataGridViewComboBoxColumn16.HeaderText = "Quality"
        Me.DataGridViewComboBoxColumn16.Items.AddRange(New Object() {"Raw", "Raw+LF", "Large/Fine", "Large/Normal", "Medium/Fine", "Medium/Normal", "Small/Fine", "Small/Normal", "Small 1/Fine", "Small 1/Normal", "Small 2", "Small 3"})
        Me.DataGridViewComboBoxColumn16.Name = "DataGridViewComboBoxColumn16"
        Me.DataGridViewComboBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Focus"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Width = 60
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.DataGridView7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(860, 300)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "ZWO ASI"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'DataGridView7
        '
        Me.DataGridView7.AllowUserToResizeRows = False
        Me.DataGridView7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.Gain, Me.DataGridViewTextBoxColumn42, Me.DataGridViewComboBoxColumn17, Me.DataGridViewTextBoxColumn43, Me.DataGridViewComboBoxColumn18, Me.DataGridViewComboBoxColumn19, Me.DataGridViewTextBoxColumn44})
        Me.DataGridView7.Location = New System.Drawing.Point(-2, 0)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.Size = New System.Drawing.Size(864, 323)
        Me.DataGridView7.TabIndex = 5
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Delay"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Width = 60
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Interval"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Width = 60
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Exposure decimal seconds"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn39.Width = 80
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Width = 60
        '
        'Gain
        '
        Me.Gain.HeaderText = "Gain"
        Me.Gain.Name = "Gain"
        Me.Gain.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Gain.Width = 60
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Prefix"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Width = 200
        '
        'DataGridViewComboBoxColumn17
        '
        Me.DataGridViewComboBoxColumn17.HeaderText = "FrameType"
        Me.DataGridViewComboBoxColumn17.Items.AddRange(New Object() {"Light", "Dark", "Flat", "Flat Dark", "Bias"})
        Me.DataGridViewComboBoxColumn17.Name = "DataGridViewComboBoxColumn17"
        Me.DataGridViewComboBoxColumn17.Width = 90
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Filter"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 40
        '
        'DataGridViewComboBoxColumn18
        '
        Me.DataGridViewComboBoxColumn18.HeaderText = "Bin"
        Me.DataGridViewComboBoxColumn18.Items.AddRange(New Object() {" 1 x 1 ", " 2 x 2 ", " 3 x 3 ", " 4 x 4 "})
        Me.DataGridViewComboBoxColumn18.Name = "DataGridViewComboBoxColumn18"
        Me.DataGridViewComboBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn18.Width = 80
        '
        'DataGridViewComboBoxColumn19
        '
        Me.DataGridViewComboBoxColumn19.HeaderText = "Size"
        Me.DataGridViewComboBoxColumn19.Items.AddRange(New Object() {"Full", "1/2", "1/4", "1/5"})
        Me.DataGridViewComboBoxColumn19.Name = "DataGridViewComboBoxColumn19"
        Me.DataGridViewComboBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Focus"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 50
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.DataGridView8)
        Me.TabPage8.Location = New System.Drawing.Point(4, 23)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(860, 300)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "SBIG ST2000"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'DataGridView8
        '
        Me.DataGridView8.AllowUserToResizeRows = False
        Me.DataGridView8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewComboBoxColumn20, Me.DataGridViewTextBoxColumn51, Me.DataGridViewComboBoxColumn21, Me.DataGridViewComboBoxColumn22, Me.DataGridViewTextBoxColumn52})
        Me.DataGridView8.Location = New System.Drawing.Point(-2, 0)
        Me.DataGridView8.Name = "DataGridView8"
        Me.DataGridView8.Size = New System.Drawing.Size(864, 304)
        Me.DataGridView8.TabIndex = 6
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Delay"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Width = 60
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Interval"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Width = 60
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Exposure decimal seconds"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn47.Width = 80
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Width = 60
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Gain"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn49.Width = 50
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Prefix"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.Width = 200
        '
        'DataGridViewComboBoxColumn20
        '
        Me.DataGridViewComboBoxColumn20.HeaderText = "FrameType"
        Me.DataGridViewComboBoxColumn20.Items.AddRange(New Object() {"Light", "Dark", "Flat", "Flat Dark", "Bias"})
        Me.DataGridViewComboBoxColumn20.Name = "DataGridViewComboBoxColumn20"
        Me.DataGridViewComboBoxColumn20.Width = 90
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Filter"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Width = 40
        '
        'DataGridViewComboBoxColumn21
        '
        Me.DataGridViewComboBoxColumn21.HeaderText = "Bin"
        Me.DataGridViewComboBoxColumn21.Items.AddRange(New Object() {" 1 x 1 ", " 2 x 2 ", " 3 x 3 ", " 1 x 1 VoffChip ", " 2 x 2 VoffChip ", " 3 x 3 VoffChip ", " 9 x 9 Focus "})
        Me.DataGridViewComboBoxColumn21.Name = "DataGridViewComboBoxColumn21"
        Me.DataGridViewComboBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn21.Width = 80
        '
        'DataGridViewComboBoxColumn22
        '
        Me.DataGridViewComboBoxColumn22.HeaderText = "Size"
        Me.DataGridViewComboBoxColumn22.Items.AddRange(New Object() {"Full", "1/2", "1/4", "1/5"})
        Me.DataGridViewComboBoxColumn22.Name = "DataGridViewComboBoxColumn22"
        Me.DataGridViewComboBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Focus"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Width = 50
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(247, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 14)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Total Elapsed Time ="
        '
        'LabelElapsedTime
        '
        Me.LabelElapsedTime.AutoSize = True
        Me.LabelElapsedTime.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelElapsedTime.Location = New System.Drawing.Point(400, 62)
        Me.LabelElapsedTime.Name = "LabelElapsedTime"
        Me.LabelElapsedTime.Size = New System.Drawing.Size(71, 14)
        Me.LabelElapsedTime.TabIndex = 52
        Me.LabelElapsedTime.Text = "00:00:00"
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 534)
        Me.Controls.Add(Me.ComboBoxZWO)
        Me.Controls.Add(Me.LabelElapsedTime)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonFillExposure)
        Me.Controls.Add(Me.ButtonFillTotal)
        Me.Controls.Add(Me.ButtonAddRowFill)
        Me.Controls.Add(Me.ButtonDeleteRow)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonSetExp)
        Me.Controls.Add(Me.ComboBoxExp)
        Me.Controls.Add(Me.ButtonExpTime)
        Me.Controls.Add(Me.LabelExpTime)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonFillDown)
        Me.Controls.Add(Me.ButtonFillCur)
        Me.Controls.Add(Me.ComboBoxType)
        Me.Controls.Add(Me.ButtonIP)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.ButtonAddRow)
        Me.Controls.Add(Me.ButtonFill)
        Me.Controls.Add(Me.ButtonFillPrefix)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ButtonView)
        Me.Controls.Add(Me.ButtonExit)
        Me.Controls.Add(Me.ButtonSaveAs)
        Me.Controls.Add(Me.ButtonOpen)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "MainPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.MainPos
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FormMain"
        Me.Text = "ImagesPlus Camera Control - Exposures "
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
