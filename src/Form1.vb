Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnConnect = New System.Windows.Forms.Button
        Me.tbStatus = New System.Windows.Forms.TextBox
        Me.lbl1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.cbChar = New System.Windows.Forms.ComboBox
        Me.tbNewName = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabChar = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbSP = New System.Windows.Forms.TextBox
        Me.tbHP = New System.Windows.Forms.TextBox
        Me.dgConditionsExt = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgConditions = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgStats = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tabSkill = New System.Windows.Forms.TabPage
        Me.chkTheif = New System.Windows.Forms.CheckBox
        Me.dgResist = New System.Windows.Forms.DataGridView
        Me.dgresist_header = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgresist_tb = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgGuild = New System.Windows.Forms.DataGridView
        Me.dgSkill_guide = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgSkill_skillchk = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgSkill = New System.Windows.Forms.DataGridView
        Me.dgSkill_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgSkill_skillcheck = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.tabWeapon = New System.Windows.Forms.TabPage
        Me.dgWeapon = New System.Windows.Forms.DataGridView
        Me.Slot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weapon = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Attribute = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Misc = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Broken = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Cursed = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.tabArmor = New System.Windows.Forms.TabPage
        Me.dgArmor = New System.Windows.Forms.DataGridView
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.tabAcc = New System.Windows.Forms.TabPage
        Me.dgAcces = New System.Windows.Forms.DataGridView
        Me.DataGridViewComboBoxColumn3 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn4 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.tabMisc = New System.Windows.Forms.TabPage
        Me.dgMisc = New System.Windows.Forms.DataGridView
        Me.DataGridViewComboBoxColumn5 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn6 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Charges = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgGeneral = New System.Windows.Forms.DataGridView
        Me.Variable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Max = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Offset = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnCommit = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.chkAuto = New System.Windows.Forms.CheckBox
        Me.btnLoc = New System.Windows.Forms.Button
        Me.btnCopyChar = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnAbout = New System.Windows.Forms.Button
        Me.lblVersion = New System.Windows.Forms.Label
        Me.btnLocMap = New System.Windows.Forms.Button
        Me.btnReRead = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.gbWorld = New System.Windows.Forms.GroupBox
        Me.rbDark = New System.Windows.Forms.RadioButton
        Me.rbCloud = New System.Windows.Forms.RadioButton
        Me.TabControl1.SuspendLayout()
        Me.tabChar.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgConditionsExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgConditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgStats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSkill.SuspendLayout()
        CType(Me.dgResist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgGuild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSkill, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWeapon.SuspendLayout()
        CType(Me.dgWeapon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabArmor.SuspendLayout()
        CType(Me.dgArmor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAcc.SuspendLayout()
        CType(Me.dgAcces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMisc.SuspendLayout()
        CType(Me.dgMisc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbWorld.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(12, 12)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(75, 23)
        Me.btnConnect.TabIndex = 0
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'tbStatus
        '
        Me.tbStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbStatus.Location = New System.Drawing.Point(70, 337)
        Me.tbStatus.Multiline = True
        Me.tbStatus.Name = "tbStatus"
        Me.tbStatus.ReadOnly = True
        Me.tbStatus.Size = New System.Drawing.Size(546, 62)
        Me.tbStatus.TabIndex = 11
        '
        'lbl1
        '
        Me.lbl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl1.Location = New System.Drawing.Point(12, 359)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(51, 20)
        Me.lbl1.TabIndex = 10
        Me.lbl1.Text = "Status:"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Xeen Files|*.sav"
        Me.OpenFileDialog1.Title = "Select Xeen File"
        '
        'cbChar
        '
        Me.cbChar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChar.FormattingEnabled = True
        Me.cbChar.Location = New System.Drawing.Point(12, 41)
        Me.cbChar.Name = "cbChar"
        Me.cbChar.Size = New System.Drawing.Size(121, 21)
        Me.cbChar.TabIndex = 6
        '
        'tbNewName
        '
        Me.tbNewName.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNewName.Location = New System.Drawing.Point(139, 41)
        Me.tbNewName.MaxLength = 10
        Me.tbNewName.Name = "tbNewName"
        Me.tbNewName.Size = New System.Drawing.Size(152, 22)
        Me.tbNewName.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabChar)
        Me.TabControl1.Controls.Add(Me.tabSkill)
        Me.TabControl1.Controls.Add(Me.tabWeapon)
        Me.TabControl1.Controls.Add(Me.tabArmor)
        Me.TabControl1.Controls.Add(Me.tabAcc)
        Me.TabControl1.Controls.Add(Me.tabMisc)
        Me.TabControl1.Location = New System.Drawing.Point(12, 69)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(576, 262)
        Me.TabControl1.TabIndex = 9
        '
        'tabChar
        '
        Me.tabChar.AutoScroll = True
        Me.tabChar.Controls.Add(Me.GroupBox2)
        Me.tabChar.Controls.Add(Me.dgConditionsExt)
        Me.tabChar.Controls.Add(Me.dgConditions)
        Me.tabChar.Controls.Add(Me.dgStats)
        Me.tabChar.Location = New System.Drawing.Point(4, 22)
        Me.tabChar.Name = "tabChar"
        Me.tabChar.Padding = New System.Windows.Forms.Padding(3)
        Me.tabChar.Size = New System.Drawing.Size(568, 236)
        Me.tabChar.TabIndex = 0
        Me.tabChar.Text = "Character"
        Me.tabChar.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.tbSP)
        Me.GroupBox2.Controls.Add(Me.tbHP)
        Me.GroupBox2.Location = New System.Drawing.Point(227, 108)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(140, 102)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "*Current* (not Max)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "(max: 32767)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "SP"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "HP"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbSP
        '
        Me.tbSP.Location = New System.Drawing.Point(41, 45)
        Me.tbSP.MaxLength = 6
        Me.tbSP.Name = "tbSP"
        Me.tbSP.Size = New System.Drawing.Size(93, 20)
        Me.tbSP.TabIndex = 3
        '
        'tbHP
        '
        Me.tbHP.Location = New System.Drawing.Point(41, 19)
        Me.tbHP.MaxLength = 6
        Me.tbHP.Name = "tbHP"
        Me.tbHP.Size = New System.Drawing.Size(93, 20)
        Me.tbHP.TabIndex = 1
        '
        'dgConditionsExt
        '
        Me.dgConditionsExt.AllowUserToAddRows = False
        Me.dgConditionsExt.AllowUserToDeleteRows = False
        Me.dgConditionsExt.AllowUserToResizeColumns = False
        Me.dgConditionsExt.AllowUserToResizeRows = False
        Me.dgConditionsExt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgConditionsExt.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgConditionsExt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgConditionsExt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.dgConditionsExt.Location = New System.Drawing.Point(373, 6)
        Me.dgConditionsExt.MultiSelect = False
        Me.dgConditionsExt.Name = "dgConditionsExt"
        Me.dgConditionsExt.RowHeadersVisible = False
        Me.dgConditionsExt.Size = New System.Drawing.Size(189, 227)
        Me.dgConditionsExt.TabIndex = 3
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn7.HeaderText = "Condition"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Level"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 3
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn9.HeaderText = "Max"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgConditions
        '
        Me.dgConditions.AllowUserToAddRows = False
        Me.dgConditions.AllowUserToDeleteRows = False
        Me.dgConditions.AllowUserToResizeColumns = False
        Me.dgConditions.AllowUserToResizeRows = False
        Me.dgConditions.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgConditions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgConditions.ColumnHeadersVisible = False
        Me.dgConditions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.dgConditions.Location = New System.Drawing.Point(227, 6)
        Me.dgConditions.MultiSelect = False
        Me.dgConditions.Name = "dgConditions"
        Me.dgConditions.RowHeadersVisible = False
        Me.dgConditions.Size = New System.Drawing.Size(140, 96)
        Me.dgConditions.TabIndex = 1
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.HeaderText = "Condition"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dgStats
        '
        Me.dgStats.AllowUserToAddRows = False
        Me.dgStats.AllowUserToDeleteRows = False
        Me.dgStats.AllowUserToResizeColumns = False
        Me.dgStats.AllowUserToResizeRows = False
        Me.dgStats.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgStats.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgStats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgStats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.dgStats.Location = New System.Drawing.Point(6, 6)
        Me.dgStats.MultiSelect = False
        Me.dgStats.Name = "dgStats"
        Me.dgStats.RowHeadersVisible = False
        Me.dgStats.Size = New System.Drawing.Size(215, 227)
        Me.dgStats.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "Stats"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 5
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "Max"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Offset"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'tabSkill
        '
        Me.tabSkill.AutoScroll = True
        Me.tabSkill.Controls.Add(Me.chkTheif)
        Me.tabSkill.Controls.Add(Me.dgResist)
        Me.tabSkill.Controls.Add(Me.dgGuild)
        Me.tabSkill.Controls.Add(Me.dgSkill)
        Me.tabSkill.Location = New System.Drawing.Point(4, 22)
        Me.tabSkill.Name = "tabSkill"
        Me.tabSkill.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSkill.Size = New System.Drawing.Size(568, 236)
        Me.tabSkill.TabIndex = 1
        Me.tabSkill.Text = "Skills/Resists"
        Me.tabSkill.UseVisualStyleBackColor = True
        '
        'chkTheif
        '
        Me.chkTheif.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTheif.AutoSize = True
        Me.chkTheif.Location = New System.Drawing.Point(422, 148)
        Me.chkTheif.Name = "chkTheif"
        Me.chkTheif.Size = New System.Drawing.Size(142, 17)
        Me.chkTheif.TabIndex = 3
        Me.chkTheif.Text = "Convicted Theif (Clouds)"
        Me.chkTheif.UseVisualStyleBackColor = True
        '
        'dgResist
        '
        Me.dgResist.AllowUserToAddRows = False
        Me.dgResist.AllowUserToDeleteRows = False
        Me.dgResist.AllowUserToResizeColumns = False
        Me.dgResist.AllowUserToResizeRows = False
        Me.dgResist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgResist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgResist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgResist.ColumnHeadersVisible = False
        Me.dgResist.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgresist_header, Me.dgresist_tb})
        Me.dgResist.Location = New System.Drawing.Point(195, 6)
        Me.dgResist.MultiSelect = False
        Me.dgResist.Name = "dgResist"
        Me.dgResist.RowHeadersVisible = False
        Me.dgResist.Size = New System.Drawing.Size(183, 140)
        Me.dgResist.TabIndex = 1
        '
        'dgresist_header
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgresist_header.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgresist_header.HeaderText = "Resist"
        Me.dgresist_header.Name = "dgresist_header"
        Me.dgresist_header.ReadOnly = True
        Me.dgresist_header.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgresist_header.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgresist_tb
        '
        Me.dgresist_tb.HeaderText = "resist- value"
        Me.dgresist_tb.MaxInputLength = 5
        Me.dgresist_tb.Name = "dgresist_tb"
        Me.dgresist_tb.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgresist_tb.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgGuild
        '
        Me.dgGuild.AllowUserToAddRows = False
        Me.dgGuild.AllowUserToDeleteRows = False
        Me.dgGuild.AllowUserToResizeColumns = False
        Me.dgGuild.AllowUserToResizeRows = False
        Me.dgGuild.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgGuild.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgGuild.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGuild.ColumnHeadersVisible = False
        Me.dgGuild.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgSkill_guide, Me.dgSkill_skillchk})
        Me.dgGuild.Location = New System.Drawing.Point(384, 6)
        Me.dgGuild.MultiSelect = False
        Me.dgGuild.Name = "dgGuild"
        Me.dgGuild.RowHeadersVisible = False
        Me.dgGuild.Size = New System.Drawing.Size(183, 113)
        Me.dgGuild.TabIndex = 2
        '
        'dgSkill_guide
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgSkill_guide.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgSkill_guide.HeaderText = "Guild"
        Me.dgSkill_guide.Name = "dgSkill_guide"
        Me.dgSkill_guide.ReadOnly = True
        Me.dgSkill_guide.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSkill_guide.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgSkill_skillchk
        '
        Me.dgSkill_skillchk.HeaderText = "Skill"
        Me.dgSkill_skillchk.Name = "dgSkill_skillchk"
        Me.dgSkill_skillchk.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'dgSkill
        '
        Me.dgSkill.AllowUserToAddRows = False
        Me.dgSkill.AllowUserToDeleteRows = False
        Me.dgSkill.AllowUserToResizeColumns = False
        Me.dgSkill.AllowUserToResizeRows = False
        Me.dgSkill.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgSkill.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgSkill.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSkill.ColumnHeadersVisible = False
        Me.dgSkill.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgSkill_Name, Me.dgSkill_skillcheck})
        Me.dgSkill.Location = New System.Drawing.Point(6, 6)
        Me.dgSkill.MultiSelect = False
        Me.dgSkill.Name = "dgSkill"
        Me.dgSkill.RowHeadersVisible = False
        Me.dgSkill.Size = New System.Drawing.Size(183, 207)
        Me.dgSkill.TabIndex = 0
        '
        'dgSkill_Name
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgSkill_Name.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgSkill_Name.HeaderText = "skill"
        Me.dgSkill_Name.Name = "dgSkill_Name"
        Me.dgSkill_Name.ReadOnly = True
        Me.dgSkill_Name.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSkill_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgSkill_skillcheck
        '
        Me.dgSkill_skillcheck.HeaderText = "Skill"
        Me.dgSkill_skillcheck.Name = "dgSkill_skillcheck"
        Me.dgSkill_skillcheck.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'tabWeapon
        '
        Me.tabWeapon.Controls.Add(Me.dgWeapon)
        Me.tabWeapon.Location = New System.Drawing.Point(4, 22)
        Me.tabWeapon.Name = "tabWeapon"
        Me.tabWeapon.Size = New System.Drawing.Size(568, 236)
        Me.tabWeapon.TabIndex = 2
        Me.tabWeapon.Text = "Weapons"
        Me.tabWeapon.UseVisualStyleBackColor = True
        '
        'dgWeapon
        '
        Me.dgWeapon.AllowUserToAddRows = False
        Me.dgWeapon.AllowUserToDeleteRows = False
        Me.dgWeapon.AllowUserToResizeColumns = False
        Me.dgWeapon.AllowUserToResizeRows = False
        Me.dgWeapon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgWeapon.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgWeapon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgWeapon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Slot, Me.Weapon, Me.Attribute, Me.Misc, Me.Broken, Me.Cursed})
        Me.dgWeapon.Location = New System.Drawing.Point(3, 3)
        Me.dgWeapon.MultiSelect = False
        Me.dgWeapon.Name = "dgWeapon"
        Me.dgWeapon.RowHeadersVisible = False
        Me.dgWeapon.Size = New System.Drawing.Size(562, 230)
        Me.dgWeapon.TabIndex = 0
        '
        'Slot
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Slot.DefaultCellStyle = DataGridViewCellStyle9
        Me.Slot.HeaderText = "Slot"
        Me.Slot.Name = "Slot"
        Me.Slot.ReadOnly = True
        Me.Slot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Weapon
        '
        Me.Weapon.AutoComplete = False
        Me.Weapon.HeaderText = "Weapon"
        Me.Weapon.Items.AddRange(New Object() {"(none)", "Long Sword (1h)", "Short Sword (1h)", "Broad Sword (1h)", "Scimitar (1h)", "Cutlass (1h)", "Sabre (1h)", "Club (1h)", "Hand Axe (1h)", "Katana (1h)", "Nunchakas (1h)", "Wakazashi (1h)", "Dagger (1h)", "Mace (1h)", "Flail (1h)", "Cudgel (1h)", "Maul (1h)", "Spear (1h)", "Bardiche (2h)", "Glaive (2h)", "Halberd (2h)", "Pike (2h)", "Flamberge (2h)", "Trident (2h)", "Staff (2h)", "Hammer (2h)", "Naginata (2h)", "BattleAxe (2h)", "Grand Axe (2h)", "Great Axe (2h)", "Short Bow (m)", "Long Bow (m)", "Crossbow (m)", "Sling (m)", "Xeen Slayer Sword (!)"})
        Me.Weapon.Name = "Weapon"
        Me.Weapon.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Attribute
        '
        Me.Attribute.HeaderText = "Attribute"
        Me.Attribute.Items.AddRange(New Object() {"(none)", "Burning (fire)", "Fiery (fire)", "Pyric (fire)", "Fuming (fire)", "Flaming (fire)", "Seething (fire)", "Blazing (fire)", "Scorching (fire)", "Flickering (electric)", "Sparking (electric)", "Static (electric)", "Flashing (electric)", "Shocking (electric)", "Electric (electric)", "Dyna (electric)", "Icy (cold)", "Frost (cold)", "Freezing (cold)", "Cold (cold)", "Cryo (cold)", "Acidic (poison)", "Venomous (poison)", "Poisonous (poison)", "Toxic (poison)", "Noxious (poison)", "Glowing (energy)", "Incandescent (energy)", "Dense (energy)", "Sonic (energy)", "Power (energy)", "Thermal (energy)", "Radiating (energy)", "Kinetic (energy)", "Mystic (magic)", "Magical (magic)", "Ectoplasmic (magic)", "Wooden (materials)", "Leather (materials)", "Brass (materials)", "Bronze (materials)", "Iron (materials)", "Silver (materials)", "Steel (materials)", "Gold (materials)", "Platinum (materials)", "Glass (materials)", "Coral (materials)", "Crystal (materials)", "Lapis (materials)", "Pearl (materials)", "Amber (materials)", "Ebony (materials)", "Quartz (materials)", "Ruby (materials)", "Emerald (materials)", "Sapphire (materials)", "Diamond (materials)", "Obsidian (materials)", "Might (might)", "Strength (might)", "Warrior (might)", "Ogre (might)", "Giant (might)", "Thunder (might)", "Force (might)", "Power (might)", "Dragon (might)", "Photon (might)", "Clever (intellect)", "Mind (intellect)", "Sage (intellect)", "Thought (intellect)", "Knowledge (intellect)", "Intellect (intellect)", "Wisdom (intellect)", "Genius (intellect)", "Buddy (personality)", "Friendship (personality)", "Charm (personality)", "Personality (personality)", "Charisma (personality)", "Leadership (personality)", "Ego (personality)", "Holy (personality)", "Quick (speed)", "Swift (speed)", "Fast (speed)", "Rapid (speed)", "Speed (speed)", "Wind (speed)", "Accelerator (speed)", "Velocity (speed)", "Sharp (accuracy)", "Accurate (accuracy)", "Marksman (accuracy)", "Precision (accuracy)", "True (accuracy)", "Exacto (accuracy)", "Clover (luck)", "Chance (luck)", "Winners (luck)", "Luck (luck)", "Gamblers (luck)", "Leprechauns (luck)", "Vigor (hit points)", "Health (hit points)", "Life (hit points)", "Troll (hit points)", "Vampyric (hit points)", "Spell (spell points)", "Castors (spell points)", "Witch (spell points)", "Mage (spell points)", "Archmage (spell points)", "Arcane (spell points)", "Protection (armor class)", "Armored (armor class)", "Defender (armor class)", "Stealth (armor class)", "Divine (armor class)", "Mugger (thievery)", "Burglar (thievery)", "Looter (thievery)", "Brigand (thievery)", "Filch (thievery)", "Thief (thievery)", "Rogue (thievery)", "Plunderer (thievery)", "Criminal (thievery)", "Pirate (thievery)"})
        Me.Attribute.Name = "Attribute"
        Me.Attribute.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Misc
        '
        Me.Misc.HeaderText = "Misc"
        Me.Misc.Items.AddRange(New Object() {"(none)", "Dragon Slayer", "Undead Eater", "Golem Smasher", "Bug Zapper", "Monster Masher", "Beast Bopper"})
        Me.Misc.Name = "Misc"
        Me.Misc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Broken
        '
        Me.Broken.HeaderText = "Broken?"
        Me.Broken.Name = "Broken"
        Me.Broken.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Cursed
        '
        Me.Cursed.HeaderText = "Cursed?"
        Me.Cursed.Name = "Cursed"
        Me.Cursed.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'tabArmor
        '
        Me.tabArmor.Controls.Add(Me.dgArmor)
        Me.tabArmor.Location = New System.Drawing.Point(4, 22)
        Me.tabArmor.Name = "tabArmor"
        Me.tabArmor.Size = New System.Drawing.Size(568, 236)
        Me.tabArmor.TabIndex = 3
        Me.tabArmor.Text = "Armor"
        Me.tabArmor.UseVisualStyleBackColor = True
        '
        'dgArmor
        '
        Me.dgArmor.AllowUserToAddRows = False
        Me.dgArmor.AllowUserToDeleteRows = False
        Me.dgArmor.AllowUserToResizeColumns = False
        Me.dgArmor.AllowUserToResizeRows = False
        Me.dgArmor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgArmor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgArmor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArmor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewComboBoxColumn1, Me.DataGridViewComboBoxColumn2, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2})
        Me.dgArmor.Location = New System.Drawing.Point(3, 3)
        Me.dgArmor.MultiSelect = False
        Me.dgArmor.Name = "dgArmor"
        Me.dgArmor.RowHeadersVisible = False
        Me.dgArmor.Size = New System.Drawing.Size(562, 230)
        Me.dgArmor.TabIndex = 1
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.AutoComplete = False
        Me.DataGridViewComboBoxColumn1.HeaderText = "Armor"
        Me.DataGridViewComboBoxColumn1.Items.AddRange(New Object() {"(none)", "Robes", "Scale Mail", "Ring Mail", "Chain Mail", "Splint Mail", "Plate Mail", "Plate Armor", "Shield", "Helm", "Boots", "Cloak", "Cape", "Gauntlets"})
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewComboBoxColumn2
        '
        Me.DataGridViewComboBoxColumn2.HeaderText = "Attribute"
        Me.DataGridViewComboBoxColumn2.Items.AddRange(New Object() {"(none)", "Burning (fire)", "Fiery (fire)", "Pyric (fire)", "Fuming (fire)", "Flaming (fire)", "Seething (fire)", "Blazing (fire)", "Scorching (fire)", "Flickering (electric)", "Sparking (electric)", "Static (electric)", "Flashing (electric)", "Shocking (electric)", "Electric (electric)", "Dyna (electric)", "Icy (cold)", "Frost (cold)", "Freezing (cold)", "Cold (cold)", "Cryo (cold)", "Acidic (poison)", "Venomous (poison)", "Poisonous (poison)", "Toxic (poison)", "Noxious (poison)", "Glowing (energy)", "Incandescent (energy)", "Dense (energy)", "Sonic (energy)", "Power (energy)", "Thermal (energy)", "Radiating (energy)", "Kinetic (energy)", "Mystic (magic)", "Magical (magic)", "Ectoplasmic (magic)", "Wooden (materials)", "Leather (materials)", "Brass (materials)", "Bronze (materials)", "Iron (materials)", "Silver (materials)", "Steel (materials)", "Gold (materials)", "Platinum (materials)", "Glass (materials)", "Coral (materials)", "Crystal (materials)", "Lapis (materials)", "Pearl (materials)", "Amber (materials)", "Ebony (materials)", "Quartz (materials)", "Ruby (materials)", "Emerald (materials)", "Sapphire (materials)", "Diamond (materials)", "Obsidian (materials)", "Might (might)", "Strength (might)", "Warrior (might)", "Ogre (might)", "Giant (might)", "Thunder (might)", "Force (might)", "Power (might)", "Dragon (might)", "Photon (might)", "Clever (intellect)", "Mind (intellect)", "Sage (intellect)", "Thought (intellect)", "Knowledge (intellect)", "Intellect (intellect)", "Wisdom (intellect)", "Genius (intellect)", "Buddy (personality)", "Friendship (personality)", "Charm (personality)", "Personality (personality)", "Charisma (personality)", "Leadership (personality)", "Ego (personality)", "Holy (personality)", "Quick (speed)", "Swift (speed)", "Fast (speed)", "Rapid (speed)", "Speed (speed)", "Wind (speed)", "Accelerator (speed)", "Velocity (speed)", "Sharp (accuracy)", "Accurate (accuracy)", "Marksman (accuracy)", "Precision (accuracy)", "True (accuracy)", "Exacto (accuracy)", "Clover (luck)", "Chance (luck)", "Winners (luck)", "Luck (luck)", "Gamblers (luck)", "Leprechauns (luck)", "Vigor (hit points)", "Health (hit points)", "Life (hit points)", "Troll (hit points)", "Vampyric (hit points)", "Spell (spell points)", "Castors (spell points)", "Witch (spell points)", "Mage (spell points)", "Archmage (spell points)", "Arcane (spell points)", "Protection (armor class)", "Armored (armor class)", "Defender (armor class)", "Stealth (armor class)", "Divine (armor class)", "Mugger (thievery)", "Burglar (thievery)", "Looter (thievery)", "Brigand (thievery)", "Filch (thievery)", "Thief (thievery)", "Rogue (thievery)", "Plunderer (thievery)", "Criminal (thievery)", "Pirate (thievery)"})
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        Me.DataGridViewComboBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Broken?"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Cursed?"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'tabAcc
        '
        Me.tabAcc.Controls.Add(Me.dgAcces)
        Me.tabAcc.Location = New System.Drawing.Point(4, 22)
        Me.tabAcc.Name = "tabAcc"
        Me.tabAcc.Size = New System.Drawing.Size(568, 236)
        Me.tabAcc.TabIndex = 4
        Me.tabAcc.Text = "Accessories"
        Me.tabAcc.UseVisualStyleBackColor = True
        '
        'dgAcces
        '
        Me.dgAcces.AllowUserToAddRows = False
        Me.dgAcces.AllowUserToDeleteRows = False
        Me.dgAcces.AllowUserToResizeColumns = False
        Me.dgAcces.AllowUserToResizeRows = False
        Me.dgAcces.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgAcces.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgAcces.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAcces.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewComboBoxColumn3, Me.DataGridViewComboBoxColumn4, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4})
        Me.dgAcces.Location = New System.Drawing.Point(3, 3)
        Me.dgAcces.MultiSelect = False
        Me.dgAcces.Name = "dgAcces"
        Me.dgAcces.RowHeadersVisible = False
        Me.dgAcces.Size = New System.Drawing.Size(562, 230)
        Me.dgAcces.TabIndex = 2
        '
        'DataGridViewComboBoxColumn3
        '
        Me.DataGridViewComboBoxColumn3.AutoComplete = False
        Me.DataGridViewComboBoxColumn3.HeaderText = "Item"
        Me.DataGridViewComboBoxColumn3.Items.AddRange(New Object() {"(none)", "Ring", "Belt", "Broach", "Medal", "Charm", "Cameo", "Scarab", "Pendant", "Necklace", "Amulet"})
        Me.DataGridViewComboBoxColumn3.Name = "DataGridViewComboBoxColumn3"
        Me.DataGridViewComboBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewComboBoxColumn4
        '
        Me.DataGridViewComboBoxColumn4.HeaderText = "Attribute"
        Me.DataGridViewComboBoxColumn4.Items.AddRange(New Object() {"(none)", "Burning (fire)", "Fiery (fire)", "Pyric (fire)", "Fuming (fire)", "Flaming (fire)", "Seething (fire)", "Blazing (fire)", "Scorching (fire)", "Flickering (electric)", "Sparking (electric)", "Static (electric)", "Flashing (electric)", "Shocking (electric)", "Electric (electric)", "Dyna (electric)", "Icy (cold)", "Frost (cold)", "Freezing (cold)", "Cold (cold)", "Cryo (cold)", "Acidic (poison)", "Venomous (poison)", "Poisonous (poison)", "Toxic (poison)", "Noxious (poison)", "Glowing (energy)", "Incandescent (energy)", "Dense (energy)", "Sonic (energy)", "Power (energy)", "Thermal (energy)", "Radiating (energy)", "Kinetic (energy)", "Mystic (magic)", "Magical (magic)", "Ectoplasmic (magic)", "Wooden (materials)", "Leather (materials)", "Brass (materials)", "Bronze (materials)", "Iron (materials)", "Silver (materials)", "Steel (materials)", "Gold (materials)", "Platinum (materials)", "Glass (materials)", "Coral (materials)", "Crystal (materials)", "Lapis (materials)", "Pearl (materials)", "Amber (materials)", "Ebony (materials)", "Quartz (materials)", "Ruby (materials)", "Emerald (materials)", "Sapphire (materials)", "Diamond (materials)", "Obsidian (materials)", "Might (might)", "Strength (might)", "Warrior (might)", "Ogre (might)", "Giant (might)", "Thunder (might)", "Force (might)", "Power (might)", "Dragon (might)", "Photon (might)", "Clever (intellect)", "Mind (intellect)", "Sage (intellect)", "Thought (intellect)", "Knowledge (intellect)", "Intellect (intellect)", "Wisdom (intellect)", "Genius (intellect)", "Buddy (personality)", "Friendship (personality)", "Charm (personality)", "Personality (personality)", "Charisma (personality)", "Leadership (personality)", "Ego (personality)", "Holy (personality)", "Quick (speed)", "Swift (speed)", "Fast (speed)", "Rapid (speed)", "Speed (speed)", "Wind (speed)", "Accelerator (speed)", "Velocity (speed)", "Sharp (accuracy)", "Accurate (accuracy)", "Marksman (accuracy)", "Precision (accuracy)", "True (accuracy)", "Exacto (accuracy)", "Clover (luck)", "Chance (luck)", "Winners (luck)", "Luck (luck)", "Gamblers (luck)", "Leprechauns (luck)", "Vigor (hit points)", "Health (hit points)", "Life (hit points)", "Troll (hit points)", "Vampyric (hit points)", "Spell (spell points)", "Castors (spell points)", "Witch (spell points)", "Mage (spell points)", "Archmage (spell points)", "Arcane (spell points)", "Protection (armor class)", "Armored (armor class)", "Defender (armor class)", "Stealth (armor class)", "Divine (armor class)", "Mugger (thievery)", "Burglar (thievery)", "Looter (thievery)", "Brigand (thievery)", "Filch (thievery)", "Thief (thievery)", "Rogue (thievery)", "Plunderer (thievery)", "Criminal (thievery)", "Pirate (thievery)"})
        Me.DataGridViewComboBoxColumn4.Name = "DataGridViewComboBoxColumn4"
        Me.DataGridViewComboBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = "Broken?"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.HeaderText = "Cursed?"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'tabMisc
        '
        Me.tabMisc.Controls.Add(Me.dgMisc)
        Me.tabMisc.Location = New System.Drawing.Point(4, 22)
        Me.tabMisc.Name = "tabMisc"
        Me.tabMisc.Size = New System.Drawing.Size(568, 236)
        Me.tabMisc.TabIndex = 5
        Me.tabMisc.Text = "Misc"
        Me.tabMisc.UseVisualStyleBackColor = True
        '
        'dgMisc
        '
        Me.dgMisc.AllowUserToAddRows = False
        Me.dgMisc.AllowUserToDeleteRows = False
        Me.dgMisc.AllowUserToResizeColumns = False
        Me.dgMisc.AllowUserToResizeRows = False
        Me.dgMisc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMisc.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgMisc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMisc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewComboBoxColumn5, Me.DataGridViewComboBoxColumn6, Me.Charges, Me.DataGridViewCheckBoxColumn5, Me.DataGridViewCheckBoxColumn6})
        Me.dgMisc.Location = New System.Drawing.Point(3, 3)
        Me.dgMisc.MultiSelect = False
        Me.dgMisc.Name = "dgMisc"
        Me.dgMisc.RowHeadersVisible = False
        Me.dgMisc.Size = New System.Drawing.Size(562, 230)
        Me.dgMisc.TabIndex = 3
        '
        'DataGridViewComboBoxColumn5
        '
        Me.DataGridViewComboBoxColumn5.AutoComplete = False
        Me.DataGridViewComboBoxColumn5.HeaderText = "Item"
        Me.DataGridViewComboBoxColumn5.Items.AddRange(New Object() {"(none)", "Rod", "Jewel", "Gem", "Box", "Orb", "Horn", "Coin", "Wand", "Whistle", "Potion", "Scroll"})
        Me.DataGridViewComboBoxColumn5.Name = "DataGridViewComboBoxColumn5"
        Me.DataGridViewComboBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewComboBoxColumn6
        '
        Me.DataGridViewComboBoxColumn6.HeaderText = "Attribute"
        Me.DataGridViewComboBoxColumn6.Items.AddRange(New Object() {"(none)", "Light", "Awakening", "Magic Arrows", "First Aid", "Fists", "Energy Blasts", "Sleeping", "Revitalization", "Curing", "Sparking", "Shrapmetal", "Insect Repellant", "Toxic Clouds", "Elemental Prot", "Pain", "Jumping", "Beast Control", "Clairvoyance", "Undead Turning", "Levitation", "Wizard Eyes", "Blessing", "Monster Identify", "Lightning", "Holy Bonuses", "Power Curing", "Nature's Cures", "Beacons", "Shielding", "Heroism", "Hypnotism", "Water Walking", "Frost Biting", "Monster Finding", "Fireballs", "Cold Rays", "Antidotes", "Acid Spraying", "Time Distortion", "Dragon Sleep", "Vaccination", "Teleportation", "Death", "Free Movement", "Golem Stopping", "Poison Volleys", "Deadly Swarms", "Shelter", "Daily Protection", "Daily Sorcery", "Feasting", "Fiery Flails", "Recharging", "Freezing", "Town Portals", "Stone To Flesh", "Raising The Dead", "Etherealization", "Dancing Swords", "Moon Rays", "Mass Distortion", "Prismatic Light", "Enchant Item", "Incinerating", "Holy Words", "Resurrection", "Storms", "Megavoltage", "Infernos", "Sun Rays", "Implosions", "Star Bursts", "of the GODS! (Divine Intervention)"})
        Me.DataGridViewComboBoxColumn6.Name = "DataGridViewComboBoxColumn6"
        Me.DataGridViewComboBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Charges
        '
        Me.Charges.HeaderText = "Charges"
        Me.Charges.MaxInputLength = 2
        Me.Charges.Name = "Charges"
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.HeaderText = "Broken?"
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.HeaderText = "Cursed?"
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        Me.DataGridViewCheckBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.dgGeneral)
        Me.GroupBox1.Location = New System.Drawing.Point(594, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(316, 271)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "General"
        '
        'dgGeneral
        '
        Me.dgGeneral.AllowUserToAddRows = False
        Me.dgGeneral.AllowUserToDeleteRows = False
        Me.dgGeneral.AllowUserToResizeColumns = False
        Me.dgGeneral.AllowUserToResizeRows = False
        Me.dgGeneral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgGeneral.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgGeneral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGeneral.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Variable, Me.Value, Me.Max, Me.Offset})
        Me.dgGeneral.Location = New System.Drawing.Point(6, 19)
        Me.dgGeneral.MultiSelect = False
        Me.dgGeneral.Name = "dgGeneral"
        Me.dgGeneral.RowHeadersVisible = False
        Me.dgGeneral.Size = New System.Drawing.Size(303, 246)
        Me.dgGeneral.TabIndex = 0
        '
        'Variable
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Variable.DefaultCellStyle = DataGridViewCellStyle10
        Me.Variable.HeaderText = "Variable"
        Me.Variable.Name = "Variable"
        Me.Variable.ReadOnly = True
        Me.Variable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Value
        '
        Me.Value.HeaderText = "Value"
        Me.Value.MaxInputLength = 10
        Me.Value.Name = "Value"
        Me.Value.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Max
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Max.DefaultCellStyle = DataGridViewCellStyle11
        Me.Max.HeaderText = "Max"
        Me.Max.Name = "Max"
        Me.Max.ReadOnly = True
        Me.Max.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Offset
        '
        Me.Offset.HeaderText = "Offset"
        Me.Offset.Name = "Offset"
        Me.Offset.ReadOnly = True
        Me.Offset.Visible = False
        '
        'btnCommit
        '
        Me.btnCommit.Location = New System.Drawing.Point(174, 12)
        Me.btnCommit.Name = "btnCommit"
        Me.btnCommit.Size = New System.Drawing.Size(75, 23)
        Me.btnCommit.TabIndex = 2
        Me.btnCommit.Text = "Commit"
        Me.btnCommit.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(300, 41)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "Clear Box"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'chkAuto
        '
        Me.chkAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAuto.Checked = True
        Me.chkAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAuto.Location = New System.Drawing.Point(837, 289)
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Size = New System.Drawing.Size(86, 42)
        Me.chkAuto.TabIndex = 16
        Me.chkAuto.Text = "Auto Commit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(on exit)"
        Me.chkAuto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAuto.UseVisualStyleBackColor = True
        '
        'btnLoc
        '
        Me.btnLoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoc.Location = New System.Drawing.Point(675, 289)
        Me.btnLoc.Name = "btnLoc"
        Me.btnLoc.Size = New System.Drawing.Size(75, 23)
        Me.btnLoc.TabIndex = 14
        Me.btnLoc.Text = "Locations"
        Me.btnLoc.UseVisualStyleBackColor = True
        '
        'btnCopyChar
        '
        Me.btnCopyChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyChar.Location = New System.Drawing.Point(594, 289)
        Me.btnCopyChar.Name = "btnCopyChar"
        Me.btnCopyChar.Size = New System.Drawing.Size(75, 23)
        Me.btnCopyChar.TabIndex = 13
        Me.btnCopyChar.Text = "Copy Char"
        Me.btnCopyChar.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(335, 12)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "E&xit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(254, 12)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(75, 23)
        Me.btnAbout.TabIndex = 3
        Me.btnAbout.Text = "Aboot"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblVersion.Location = New System.Drawing.Point(416, 13)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(49, 14)
        Me.lblVersion.TabIndex = 5
        Me.lblVersion.Text = "(Nope)"
        '
        'btnLocMap
        '
        Me.btnLocMap.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLocMap.Location = New System.Drawing.Point(756, 289)
        Me.btnLocMap.Name = "btnLocMap"
        Me.btnLocMap.Size = New System.Drawing.Size(75, 23)
        Me.btnLocMap.TabIndex = 15
        Me.btnLocMap.Text = "Maps"
        Me.btnLocMap.UseVisualStyleBackColor = True
        '
        'btnReRead
        '
        Me.btnReRead.Location = New System.Drawing.Point(93, 12)
        Me.btnReRead.Name = "btnReRead"
        Me.btnReRead.Size = New System.Drawing.Size(75, 23)
        Me.btnReRead.TabIndex = 1
        Me.btnReRead.Text = "ReRead"
        Me.btnReRead.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(622, 337)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(311, 62)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'gbWorld
        '
        Me.gbWorld.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbWorld.Controls.Add(Me.rbDark)
        Me.gbWorld.Controls.Add(Me.rbCloud)
        Me.gbWorld.Location = New System.Drawing.Point(631, 337)
        Me.gbWorld.Name = "gbWorld"
        Me.gbWorld.Size = New System.Drawing.Size(161, 42)
        Me.gbWorld.TabIndex = 17
        Me.gbWorld.TabStop = False
        Me.gbWorld.Text = "World Side"
        '
        'rbDark
        '
        Me.rbDark.Location = New System.Drawing.Point(80, 18)
        Me.rbDark.Name = "rbDark"
        Me.rbDark.Size = New System.Drawing.Size(70, 18)
        Me.rbDark.TabIndex = 1
        Me.rbDark.TabStop = True
        Me.rbDark.Text = "Darkside"
        Me.rbDark.UseVisualStyleBackColor = True
        '
        'rbCloud
        '
        Me.rbCloud.Location = New System.Drawing.Point(6, 18)
        Me.rbCloud.Name = "rbCloud"
        Me.rbCloud.Size = New System.Drawing.Size(68, 18)
        Me.rbCloud.TabIndex = 0
        Me.rbCloud.TabStop = True
        Me.rbCloud.Text = "Clouds"
        Me.rbCloud.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 403)
        Me.Controls.Add(Me.gbWorld)
        Me.Controls.Add(Me.btnReRead)
        Me.Controls.Add(Me.btnLocMap)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnCopyChar)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnLoc)
        Me.Controls.Add(Me.chkAuto)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnCommit)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.tbNewName)
        Me.Controls.Add(Me.cbChar)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.tbStatus)
        Me.Controls.Add(Me.btnConnect)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Xeen SGE"
        Me.TabControl1.ResumeLayout(False)
        Me.tabChar.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgConditionsExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgConditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSkill.ResumeLayout(False)
        Me.tabSkill.PerformLayout()
        CType(Me.dgResist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgGuild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSkill, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWeapon.ResumeLayout(False)
        CType(Me.dgWeapon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabArmor.ResumeLayout(False)
        CType(Me.dgArmor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAcc.ResumeLayout(False)
        CType(Me.dgAcces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMisc.ResumeLayout(False)
        CType(Me.dgMisc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbWorld.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
