Partial Class main_frm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main_frm))
        Me.btnConnect = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveValuesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NightVisionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NetbookModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pb_dv = New System.Windows.Forms.PictureBox
        Me.pb_nv = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkDisable = New System.Windows.Forms.CheckBox
        Me.chkTrack1 = New System.Windows.Forms.CheckBox
        Me.lblTemp = New System.Windows.Forms.Label
        Me.rdoDegF = New System.Windows.Forms.RadioButton
        Me.rdoDegC = New System.Windows.Forms.RadioButton
        Me.tmrTemp = New System.Windows.Forms.Timer(Me.components)
        Me.btnExp = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtMoved_Debug = New System.Windows.Forms.TextBox
        Me.txtCurr_Debug = New System.Windows.Forms.TextBox
        Me.txtLast_Debug = New System.Windows.Forms.TextBox
        Me.txtComp_Debug = New System.Windows.Forms.TextBox
        Me.btn_Clear = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkIgnore = New System.Windows.Forms.CheckBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Slope = New System.Windows.Forms.Label
        Me.txtSlope = New System.Windows.Forms.TextBox
        Me.btnCalc = New System.Windows.Forms.Button
        Me.chkTrack = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnSample = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.chkSample = New System.Windows.Forms.CheckBox
        Me.txtSample = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtTemp20 = New System.Windows.Forms.TextBox
        Me.txtTemp19 = New System.Windows.Forms.TextBox
        Me.txtTemp18 = New System.Windows.Forms.TextBox
        Me.txtTemp17 = New System.Windows.Forms.TextBox
        Me.txtTemp16 = New System.Windows.Forms.TextBox
        Me.txtTemp15 = New System.Windows.Forms.TextBox
        Me.txtTemp14 = New System.Windows.Forms.TextBox
        Me.txtTemp13 = New System.Windows.Forms.TextBox
        Me.txtTemp12 = New System.Windows.Forms.TextBox
        Me.txtTemp11 = New System.Windows.Forms.TextBox
        Me.txtTemp10 = New System.Windows.Forms.TextBox
        Me.txtTemp09 = New System.Windows.Forms.TextBox
        Me.txtTemp08 = New System.Windows.Forms.TextBox
        Me.txtTemp07 = New System.Windows.Forms.TextBox
        Me.txtTemp06 = New System.Windows.Forms.TextBox
        Me.txtTemp05 = New System.Windows.Forms.TextBox
        Me.txtTemp04 = New System.Windows.Forms.TextBox
        Me.txtTemp03 = New System.Windows.Forms.TextBox
        Me.txtTemp02 = New System.Windows.Forms.TextBox
        Me.txtTemp01 = New System.Windows.Forms.TextBox
        Me.txtPos20 = New System.Windows.Forms.TextBox
        Me.txtPos19 = New System.Windows.Forms.TextBox
        Me.txtPos18 = New System.Windows.Forms.TextBox
        Me.txtPos17 = New System.Windows.Forms.TextBox
        Me.txtPos16 = New System.Windows.Forms.TextBox
        Me.txtPos15 = New System.Windows.Forms.TextBox
        Me.txtPos14 = New System.Windows.Forms.TextBox
        Me.txtPos13 = New System.Windows.Forms.TextBox
        Me.txtPos12 = New System.Windows.Forms.TextBox
        Me.txtPos11 = New System.Windows.Forms.TextBox
        Me.txtPos10 = New System.Windows.Forms.TextBox
        Me.txtPos09 = New System.Windows.Forms.TextBox
        Me.txtPos08 = New System.Windows.Forms.TextBox
        Me.txtPos07 = New System.Windows.Forms.TextBox
        Me.txtPos06 = New System.Windows.Forms.TextBox
        Me.txtPos05 = New System.Windows.Forms.TextBox
        Me.txtPos04 = New System.Windows.Forms.TextBox
        Me.txtPos03 = New System.Windows.Forms.TextBox
        Me.txtPos02 = New System.Windows.Forms.TextBox
        Me.txtPos01 = New System.Windows.Forms.TextBox
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Focus_In = New System.Windows.Forms.Button
        Me.Focus_Out = New System.Windows.Forms.Button
        Me.txtFSpeed = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkSwap = New System.Windows.Forms.CheckBox
        Me.lblAbs = New System.Windows.Forms.Label
        Me.txtCurrent = New System.Windows.Forms.TextBox
        Me.lblCurr1 = New System.Windows.Forms.Label
        Me.lblCurr2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtNewPos = New System.Windows.Forms.TextBox
        Me.btnSet = New System.Windows.Forms.Button
        Me.btnGoto = New System.Windows.Forms.Button
        Me.btnP1 = New System.Windows.Forms.Button
        Me.txtP1 = New System.Windows.Forms.TextBox
        Me.txtP2 = New System.Windows.Forms.TextBox
        Me.txtP3 = New System.Windows.Forms.TextBox
        Me.txtP4 = New System.Windows.Forms.TextBox
        Me.btnP2 = New System.Windows.Forms.Button
        Me.btnP3 = New System.Windows.Forms.Button
        Me.btnP4 = New System.Windows.Forms.Button
        Me.lblPre = New System.Windows.Forms.Label
        Me.rdoCont = New System.Windows.Forms.RadioButton
        Me.rdoStep = New System.Windows.Forms.RadioButton
        Me.txtSteps = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtSize = New System.Windows.Forms.TextBox
        Me.tmrSample = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.rdoFull = New System.Windows.Forms.RadioButton
        Me.rdoHalf = New System.Windows.Forms.RadioButton
        Me.tmrCurrent = New System.Windows.Forms.Timer(Me.components)
        Me.Label43 = New System.Windows.Forms.Label
        Me.lblFirm1 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lblFirm2 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.lblFirm3 = New System.Windows.Forms.Label
        Me.lblDeluxe = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pb_dv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_nv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnConnect
        '
        Me.btnConnect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnConnect.Location = New System.Drawing.Point(388, 449)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnConnect.Size = New System.Drawing.Size(89, 40)
        Me.btnConnect.TabIndex = 62
        Me.btnConnect.Text = "&Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(388, 495)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(89, 33)
        Me.btnExit.TabIndex = 64
        Me.btnExit.Text = "&Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ViewToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(501, 24)
        Me.MenuStrip1.TabIndex = 65
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveValuesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SaveValuesToolStripMenuItem
        '
        Me.SaveValuesToolStripMenuItem.Name = "SaveValuesToolStripMenuItem"
        Me.SaveValuesToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SaveValuesToolStripMenuItem.Text = "&Save Values"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ConnectToolStripMenuItem.Text = "&Connect"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NightVisionToolStripMenuItem, Me.NetbookModeToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'NightVisionToolStripMenuItem
        '
        Me.NightVisionToolStripMenuItem.CheckOnClick = True
        Me.NightVisionToolStripMenuItem.Name = "NightVisionToolStripMenuItem"
        Me.NightVisionToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.NightVisionToolStripMenuItem.Text = "&Night Vision"
        '
        'NetbookModeToolStripMenuItem
        '
        Me.NetbookModeToolStripMenuItem.CheckOnClick = True
        Me.NetbookModeToolStripMenuItem.Name = "NetbookModeToolStripMenuItem"
        Me.NetbookModeToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.NetbookModeToolStripMenuItem.Text = "N&etbook Mode"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'pb_dv
        '
        Me.pb_dv.Image = CType(resources.GetObject("pb_dv.Image"), System.Drawing.Image)
        Me.pb_dv.Location = New System.Drawing.Point(19, 31)
        Me.pb_dv.Name = "pb_dv"
        Me.pb_dv.Size = New System.Drawing.Size(64, 348)
        Me.pb_dv.TabIndex = 66
        Me.pb_dv.TabStop = False
        '
        'pb_nv
        '
        Me.pb_nv.Image = CType(resources.GetObject("pb_nv.Image"), System.Drawing.Image)
        Me.pb_nv.Location = New System.Drawing.Point(19, 31)
        Me.pb_nv.Name = "pb_nv"
        Me.pb_nv.Size = New System.Drawing.Size(62, 345)
        Me.pb_nv.TabIndex = 67
        Me.pb_nv.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkDisable)
        Me.GroupBox1.Controls.Add(Me.chkTrack1)
        Me.GroupBox1.Controls.Add(Me.lblTemp)
        Me.GroupBox1.Controls.Add(Me.rdoDegF)
        Me.GroupBox1.Controls.Add(Me.rdoDegC)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(102, 449)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(279, 75)
        Me.GroupBox1.TabIndex = 68
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Temperature"
        '
        'chkDisable
        '
        Me.chkDisable.AutoSize = True
        Me.chkDisable.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisable.Location = New System.Drawing.Point(204, 46)
        Me.chkDisable.Name = "chkDisable"
        Me.chkDisable.Size = New System.Drawing.Size(70, 24)
        Me.chkDisable.TabIndex = 161
        Me.chkDisable.Text = "Disable"
        Me.chkDisable.UseVisualStyleBackColor = True
        '
        'chkTrack1
        '
        Me.chkTrack1.AutoSize = True
        Me.chkTrack1.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrack1.Location = New System.Drawing.Point(204, 19)
        Me.chkTrack1.Name = "chkTrack1"
        Me.chkTrack1.Size = New System.Drawing.Size(61, 24)
        Me.chkTrack1.TabIndex = 160
        Me.chkTrack1.Text = "Track"
        Me.chkTrack1.UseVisualStyleBackColor = True
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp.Location = New System.Drawing.Point(69, 26)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(68, 32)
        Me.lblTemp.TabIndex = 2
        Me.lblTemp.Text = "00.0"
        '
        'rdoDegF
        '
        Me.rdoDegF.AutoSize = True
        Me.rdoDegF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.rdoDegF.Location = New System.Drawing.Point(12, 46)
        Me.rdoDegF.Name = "rdoDegF"
        Me.rdoDegF.Size = New System.Drawing.Size(39, 20)
        Me.rdoDegF.TabIndex = 1
        Me.rdoDegF.TabStop = True
        Me.rdoDegF.Text = "°F"
        Me.rdoDegF.UseVisualStyleBackColor = True
        '
        'rdoDegC
        '
        Me.rdoDegC.AutoSize = True
        Me.rdoDegC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.rdoDegC.Location = New System.Drawing.Point(12, 20)
        Me.rdoDegC.Name = "rdoDegC"
        Me.rdoDegC.Size = New System.Drawing.Size(40, 20)
        Me.rdoDegC.TabIndex = 0
        Me.rdoDegC.TabStop = True
        Me.rdoDegC.Text = "°C"
        Me.rdoDegC.UseVisualStyleBackColor = True
        '
        'tmrTemp
        '
        Me.tmrTemp.Interval = 6000
        '
        'btnExp
        '
        Me.btnExp.Location = New System.Drawing.Point(460, 1)
        Me.btnExp.Name = "btnExp"
        Me.btnExp.Size = New System.Drawing.Size(27, 23)
        Me.btnExp.TabIndex = 69
        Me.btnExp.Text = ">>"
        Me.btnExp.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtMoved_Debug)
        Me.GroupBox2.Controls.Add(Me.txtCurr_Debug)
        Me.GroupBox2.Controls.Add(Me.txtLast_Debug)
        Me.GroupBox2.Controls.Add(Me.txtComp_Debug)
        Me.GroupBox2.Controls.Add(Me.btn_Clear)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.txtTemp20)
        Me.GroupBox2.Controls.Add(Me.txtTemp19)
        Me.GroupBox2.Controls.Add(Me.txtTemp18)
        Me.GroupBox2.Controls.Add(Me.txtTemp17)
        Me.GroupBox2.Controls.Add(Me.txtTemp16)
        Me.GroupBox2.Controls.Add(Me.txtTemp15)
        Me.GroupBox2.Controls.Add(Me.txtTemp14)
        Me.GroupBox2.Controls.Add(Me.txtTemp13)
        Me.GroupBox2.Controls.Add(Me.txtTemp12)
        Me.GroupBox2.Controls.Add(Me.txtTemp11)
        Me.GroupBox2.Controls.Add(Me.txtTemp10)
        Me.GroupBox2.Controls.Add(Me.txtTemp09)
        Me.GroupBox2.Controls.Add(Me.txtTemp08)
        Me.GroupBox2.Controls.Add(Me.txtTemp07)
        Me.GroupBox2.Controls.Add(Me.txtTemp06)
        Me.GroupBox2.Controls.Add(Me.txtTemp05)
        Me.GroupBox2.Controls.Add(Me.txtTemp04)
        Me.GroupBox2.Controls.Add(Me.txtTemp03)
        Me.GroupBox2.Controls.Add(Me.txtTemp02)
        Me.GroupBox2.Controls.Add(Me.txtTemp01)
        Me.GroupBox2.Controls.Add(Me.txtPos20)
        Me.GroupBox2.Controls.Add(Me.txtPos19)
        Me.GroupBox2.Controls.Add(Me.txtPos18)
        Me.GroupBox2.Controls.Add(Me.txtPos17)
        Me.GroupBox2.Controls.Add(Me.txtPos16)
        Me.GroupBox2.Controls.Add(Me.txtPos15)
        Me.GroupBox2.Controls.Add(Me.txtPos14)
        Me.GroupBox2.Controls.Add(Me.txtPos13)
        Me.GroupBox2.Controls.Add(Me.txtPos12)
        Me.GroupBox2.Controls.Add(Me.txtPos11)
        Me.GroupBox2.Controls.Add(Me.txtPos10)
        Me.GroupBox2.Controls.Add(Me.txtPos09)
        Me.GroupBox2.Controls.Add(Me.txtPos08)
        Me.GroupBox2.Controls.Add(Me.txtPos07)
        Me.GroupBox2.Controls.Add(Me.txtPos06)
        Me.GroupBox2.Controls.Add(Me.txtPos05)
        Me.GroupBox2.Controls.Add(Me.txtPos04)
        Me.GroupBox2.Controls.Add(Me.txtPos03)
        Me.GroupBox2.Controls.Add(Me.txtPos02)
        Me.GroupBox2.Controls.Add(Me.txtPos01)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(520, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(607, 459)
        Me.GroupBox2.TabIndex = 70
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Temperature Training/Tracking"
        '
        'txtMoved_Debug
        '
        Me.txtMoved_Debug.Location = New System.Drawing.Point(267, 389)
        Me.txtMoved_Debug.Name = "txtMoved_Debug"
        Me.txtMoved_Debug.Size = New System.Drawing.Size(100, 25)
        Me.txtMoved_Debug.TabIndex = 231
        '
        'txtCurr_Debug
        '
        Me.txtCurr_Debug.Location = New System.Drawing.Point(202, 376)
        Me.txtCurr_Debug.Name = "txtCurr_Debug"
        Me.txtCurr_Debug.Size = New System.Drawing.Size(42, 25)
        Me.txtCurr_Debug.TabIndex = 230
        '
        'txtLast_Debug
        '
        Me.txtLast_Debug.Location = New System.Drawing.Point(154, 376)
        Me.txtLast_Debug.Name = "txtLast_Debug"
        Me.txtLast_Debug.Size = New System.Drawing.Size(42, 25)
        Me.txtLast_Debug.TabIndex = 229
        '
        'txtComp_Debug
        '
        Me.txtComp_Debug.Location = New System.Drawing.Point(48, 376)
        Me.txtComp_Debug.Name = "txtComp_Debug"
        Me.txtComp_Debug.Size = New System.Drawing.Size(100, 25)
        Me.txtComp_Debug.TabIndex = 228
        '
        'btn_Clear
        '
        Me.btn_Clear.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ForeColor = System.Drawing.Color.Black
        Me.btn_Clear.Location = New System.Drawing.Point(323, 356)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(57, 22)
        Me.btn_Clear.TabIndex = 227
        Me.btn_Clear.Text = "Clear &All"
        Me.btn_Clear.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkIgnore)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(399, 312)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(199, 104)
        Me.GroupBox6.TabIndex = 226
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Move Commands"
        '
        'chkIgnore
        '
        Me.chkIgnore.AutoSize = True
        Me.chkIgnore.Location = New System.Drawing.Point(89, 75)
        Me.chkIgnore.Name = "chkIgnore"
        Me.chkIgnore.Size = New System.Drawing.Size(15, 14)
        Me.chkIgnore.TabIndex = 149
        Me.chkIgnore.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Black
        Me.Label46.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(6, 47)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(188, 16)
        Me.Label46.TabIndex = 148
        Me.Label46.Text = "when Temp Comp. Enabled?"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Black
        Me.Label45.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(6, 28)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(161, 16)
        Me.Label45.TabIndex = 147
        Me.Label45.Text = "Ignore Move Commands"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.Slope)
        Me.GroupBox5.Controls.Add(Me.txtSlope)
        Me.GroupBox5.Controls.Add(Me.btnCalc)
        Me.GroupBox5.Controls.Add(Me.chkTrack)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(399, 176)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(199, 126)
        Me.GroupBox5.TabIndex = 225
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Slope and Tracking"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(147, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(41, 23)
        Me.Button1.TabIndex = 150
        Me.Button1.Text = "Set"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Slope
        '
        Me.Slope.AutoSize = True
        Me.Slope.BackColor = System.Drawing.Color.Black
        Me.Slope.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Slope.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Slope.Location = New System.Drawing.Point(6, 28)
        Me.Slope.Name = "Slope"
        Me.Slope.Size = New System.Drawing.Size(48, 16)
        Me.Slope.TabIndex = 147
        Me.Slope.Text = "Slope:"
        '
        'txtSlope
        '
        Me.txtSlope.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtSlope.ForeColor = System.Drawing.Color.DarkRed
        Me.txtSlope.Location = New System.Drawing.Point(60, 24)
        Me.txtSlope.Name = "txtSlope"
        Me.txtSlope.Size = New System.Drawing.Size(81, 25)
        Me.txtSlope.TabIndex = 146
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnCalc.ForeColor = System.Drawing.Color.Black
        Me.btnCalc.Location = New System.Drawing.Point(17, 63)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(87, 25)
        Me.btnCalc.TabIndex = 148
        Me.btnCalc.Text = "Calc Slope"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'chkTrack
        '
        Me.chkTrack.AutoSize = True
        Me.chkTrack.Location = New System.Drawing.Point(125, 93)
        Me.chkTrack.Name = "chkTrack"
        Me.chkTrack.Size = New System.Drawing.Size(66, 22)
        Me.chkTrack.TabIndex = 149
        Me.chkTrack.Text = "Track"
        Me.chkTrack.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnSample)
        Me.GroupBox4.Controls.Add(Me.btnStop)
        Me.GroupBox4.Controls.Add(Me.chkSample)
        Me.GroupBox4.Controls.Add(Me.txtSample)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(399, 31)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(199, 139)
        Me.GroupBox4.TabIndex = 224
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sampling"
        '
        'btnSample
        '
        Me.btnSample.ForeColor = System.Drawing.Color.Black
        Me.btnSample.Location = New System.Drawing.Point(12, 32)
        Me.btnSample.Name = "btnSample"
        Me.btnSample.Size = New System.Drawing.Size(92, 25)
        Me.btnSample.TabIndex = 156
        Me.btnSample.Text = "&Sample"
        Me.btnSample.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.ForeColor = System.Drawing.Color.Black
        Me.btnStop.Location = New System.Drawing.Point(12, 98)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(92, 25)
        Me.btnStop.TabIndex = 223
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'chkSample
        '
        Me.chkSample.AutoSize = True
        Me.chkSample.Location = New System.Drawing.Point(12, 65)
        Me.chkSample.Name = "chkSample"
        Me.chkSample.Size = New System.Drawing.Size(67, 22)
        Me.chkSample.TabIndex = 157
        Me.chkSample.Text = "every"
        Me.chkSample.UseVisualStyleBackColor = True
        '
        'txtSample
        '
        Me.txtSample.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtSample.ForeColor = System.Drawing.Color.DarkRed
        Me.txtSample.Location = New System.Drawing.Point(80, 62)
        Me.txtSample.Name = "txtSample"
        Me.txtSample.Size = New System.Drawing.Size(41, 25)
        Me.txtSample.TabIndex = 158
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Black
        Me.Label47.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(127, 67)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(64, 18)
        Me.Label47.TabIndex = 159
        Me.Label47.Text = "minutes"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Black
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(208, 331)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(26, 16)
        Me.Label34.TabIndex = 222
        Me.Label34.Text = "20."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Black
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(208, 301)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 16)
        Me.Label35.TabIndex = 221
        Me.Label35.Text = "19."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Black
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(208, 270)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(26, 16)
        Me.Label36.TabIndex = 220
        Me.Label36.Text = "18."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Black
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(208, 239)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(26, 16)
        Me.Label37.TabIndex = 219
        Me.Label37.Text = "17."
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Black
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(208, 208)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 16)
        Me.Label38.TabIndex = 218
        Me.Label38.Text = "16."
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Black
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(208, 177)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(26, 16)
        Me.Label39.TabIndex = 217
        Me.Label39.Text = "15."
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Black
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(208, 146)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(26, 16)
        Me.Label40.TabIndex = 216
        Me.Label40.Text = "14."
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Black
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(208, 115)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(26, 16)
        Me.Label41.TabIndex = 215
        Me.Label41.Text = "13."
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Black
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(208, 84)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(26, 16)
        Me.Label42.TabIndex = 214
        Me.Label42.Text = "12."
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Black
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(208, 53)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(25, 16)
        Me.Label44.TabIndex = 213
        Me.Label44.Text = "11."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Black
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(16, 331)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 16)
        Me.Label33.TabIndex = 212
        Me.Label33.Text = "10."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Black
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(16, 301)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 16)
        Me.Label32.TabIndex = 211
        Me.Label32.Text = "9."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Black
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(16, 270)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 16)
        Me.Label31.TabIndex = 210
        Me.Label31.Text = "8."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Black
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(16, 239)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 16)
        Me.Label30.TabIndex = 209
        Me.Label30.Text = "7."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Black
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(16, 208)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 16)
        Me.Label29.TabIndex = 208
        Me.Label29.Text = "6."
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Black
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(16, 177)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 16)
        Me.Label28.TabIndex = 207
        Me.Label28.Text = "5."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Black
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(16, 146)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 16)
        Me.Label27.TabIndex = 206
        Me.Label27.Text = "4."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Black
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(16, 115)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 16)
        Me.Label26.TabIndex = 205
        Me.Label26.Text = "3."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(16, 84)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 16)
        Me.Label25.TabIndex = 204
        Me.Label25.Text = "2."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Black
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(16, 53)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 16)
        Me.Label24.TabIndex = 203
        Me.Label24.Text = "1."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Black
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(324, 28)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 16)
        Me.Label22.TabIndex = 202
        Me.Label22.Text = "Temp."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Black
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(234, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 16)
        Me.Label23.TabIndex = 201
        Me.Label23.Text = "Position"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(134, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 16)
        Me.Label21.TabIndex = 200
        Me.Label21.Text = "Temp."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(44, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 16)
        Me.Label20.TabIndex = 96
        Me.Label20.Text = "Position"
        '
        'txtTemp20
        '
        Me.txtTemp20.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp20.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp20.Location = New System.Drawing.Point(321, 327)
        Me.txtTemp20.Name = "txtTemp20"
        Me.txtTemp20.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp20.TabIndex = 199
        '
        'txtTemp19
        '
        Me.txtTemp19.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp19.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp19.Location = New System.Drawing.Point(321, 297)
        Me.txtTemp19.Name = "txtTemp19"
        Me.txtTemp19.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp19.TabIndex = 198
        '
        'txtTemp18
        '
        Me.txtTemp18.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp18.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp18.Location = New System.Drawing.Point(321, 266)
        Me.txtTemp18.Name = "txtTemp18"
        Me.txtTemp18.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp18.TabIndex = 197
        '
        'txtTemp17
        '
        Me.txtTemp17.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp17.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp17.Location = New System.Drawing.Point(321, 235)
        Me.txtTemp17.Name = "txtTemp17"
        Me.txtTemp17.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp17.TabIndex = 196
        '
        'txtTemp16
        '
        Me.txtTemp16.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp16.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp16.Location = New System.Drawing.Point(321, 204)
        Me.txtTemp16.Name = "txtTemp16"
        Me.txtTemp16.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp16.TabIndex = 195
        '
        'txtTemp15
        '
        Me.txtTemp15.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp15.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp15.Location = New System.Drawing.Point(321, 173)
        Me.txtTemp15.Name = "txtTemp15"
        Me.txtTemp15.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp15.TabIndex = 194
        '
        'txtTemp14
        '
        Me.txtTemp14.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp14.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp14.Location = New System.Drawing.Point(321, 142)
        Me.txtTemp14.Name = "txtTemp14"
        Me.txtTemp14.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp14.TabIndex = 193
        '
        'txtTemp13
        '
        Me.txtTemp13.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp13.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp13.Location = New System.Drawing.Point(321, 111)
        Me.txtTemp13.Name = "txtTemp13"
        Me.txtTemp13.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp13.TabIndex = 192
        '
        'txtTemp12
        '
        Me.txtTemp12.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp12.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp12.Location = New System.Drawing.Point(321, 80)
        Me.txtTemp12.Name = "txtTemp12"
        Me.txtTemp12.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp12.TabIndex = 191
        '
        'txtTemp11
        '
        Me.txtTemp11.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp11.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp11.Location = New System.Drawing.Point(321, 49)
        Me.txtTemp11.Name = "txtTemp11"
        Me.txtTemp11.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp11.TabIndex = 190
        '
        'txtTemp10
        '
        Me.txtTemp10.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp10.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp10.Location = New System.Drawing.Point(137, 327)
        Me.txtTemp10.Name = "txtTemp10"
        Me.txtTemp10.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp10.TabIndex = 189
        '
        'txtTemp09
        '
        Me.txtTemp09.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp09.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp09.Location = New System.Drawing.Point(137, 297)
        Me.txtTemp09.Name = "txtTemp09"
        Me.txtTemp09.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp09.TabIndex = 188
        '
        'txtTemp08
        '
        Me.txtTemp08.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp08.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp08.Location = New System.Drawing.Point(137, 266)
        Me.txtTemp08.Name = "txtTemp08"
        Me.txtTemp08.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp08.TabIndex = 187
        '
        'txtTemp07
        '
        Me.txtTemp07.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp07.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp07.Location = New System.Drawing.Point(137, 235)
        Me.txtTemp07.Name = "txtTemp07"
        Me.txtTemp07.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp07.TabIndex = 186
        '
        'txtTemp06
        '
        Me.txtTemp06.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp06.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp06.Location = New System.Drawing.Point(137, 204)
        Me.txtTemp06.Name = "txtTemp06"
        Me.txtTemp06.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp06.TabIndex = 185
        '
        'txtTemp05
        '
        Me.txtTemp05.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp05.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp05.Location = New System.Drawing.Point(137, 173)
        Me.txtTemp05.Name = "txtTemp05"
        Me.txtTemp05.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp05.TabIndex = 184
        '
        'txtTemp04
        '
        Me.txtTemp04.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp04.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp04.Location = New System.Drawing.Point(137, 142)
        Me.txtTemp04.Name = "txtTemp04"
        Me.txtTemp04.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp04.TabIndex = 183
        '
        'txtTemp03
        '
        Me.txtTemp03.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp03.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp03.Location = New System.Drawing.Point(137, 111)
        Me.txtTemp03.Name = "txtTemp03"
        Me.txtTemp03.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp03.TabIndex = 182
        '
        'txtTemp02
        '
        Me.txtTemp02.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp02.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp02.Location = New System.Drawing.Point(137, 80)
        Me.txtTemp02.Name = "txtTemp02"
        Me.txtTemp02.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp02.TabIndex = 181
        '
        'txtTemp01
        '
        Me.txtTemp01.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp01.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTemp01.Location = New System.Drawing.Point(137, 49)
        Me.txtTemp01.Name = "txtTemp01"
        Me.txtTemp01.Size = New System.Drawing.Size(59, 25)
        Me.txtTemp01.TabIndex = 180
        '
        'txtPos20
        '
        Me.txtPos20.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos20.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos20.Location = New System.Drawing.Point(237, 327)
        Me.txtPos20.Name = "txtPos20"
        Me.txtPos20.Size = New System.Drawing.Size(78, 25)
        Me.txtPos20.TabIndex = 179
        '
        'txtPos19
        '
        Me.txtPos19.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos19.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos19.Location = New System.Drawing.Point(237, 297)
        Me.txtPos19.Name = "txtPos19"
        Me.txtPos19.Size = New System.Drawing.Size(78, 25)
        Me.txtPos19.TabIndex = 178
        '
        'txtPos18
        '
        Me.txtPos18.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos18.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos18.Location = New System.Drawing.Point(237, 266)
        Me.txtPos18.Name = "txtPos18"
        Me.txtPos18.Size = New System.Drawing.Size(78, 25)
        Me.txtPos18.TabIndex = 177
        '
        'txtPos17
        '
        Me.txtPos17.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos17.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos17.Location = New System.Drawing.Point(237, 235)
        Me.txtPos17.Name = "txtPos17"
        Me.txtPos17.Size = New System.Drawing.Size(78, 25)
        Me.txtPos17.TabIndex = 176
        '
        'txtPos16
        '
        Me.txtPos16.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos16.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos16.Location = New System.Drawing.Point(237, 204)
        Me.txtPos16.Name = "txtPos16"
        Me.txtPos16.Size = New System.Drawing.Size(78, 25)
        Me.txtPos16.TabIndex = 175
        '
        'txtPos15
        '
        Me.txtPos15.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos15.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos15.Location = New System.Drawing.Point(237, 173)
        Me.txtPos15.Name = "txtPos15"
        Me.txtPos15.Size = New System.Drawing.Size(78, 25)
        Me.txtPos15.TabIndex = 174
        '
        'txtPos14
        '
        Me.txtPos14.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos14.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos14.Location = New System.Drawing.Point(237, 142)
        Me.txtPos14.Name = "txtPos14"
        Me.txtPos14.Size = New System.Drawing.Size(78, 25)
        Me.txtPos14.TabIndex = 173
        '
        'txtPos13
        '
        Me.txtPos13.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos13.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos13.Location = New System.Drawing.Point(237, 111)
        Me.txtPos13.Name = "txtPos13"
        Me.txtPos13.Size = New System.Drawing.Size(78, 25)
        Me.txtPos13.TabIndex = 172
        '
        'txtPos12
        '
        Me.txtPos12.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos12.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos12.Location = New System.Drawing.Point(237, 80)
        Me.txtPos12.Name = "txtPos12"
        Me.txtPos12.Size = New System.Drawing.Size(78, 25)
        Me.txtPos12.TabIndex = 171
        '
        'txtPos11
        '
        Me.txtPos11.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos11.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos11.Location = New System.Drawing.Point(237, 49)
        Me.txtPos11.Name = "txtPos11"
        Me.txtPos11.Size = New System.Drawing.Size(78, 25)
        Me.txtPos11.TabIndex = 170
        '
        'txtPos10
        '
        Me.txtPos10.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos10.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos10.Location = New System.Drawing.Point(47, 327)
        Me.txtPos10.Name = "txtPos10"
        Me.txtPos10.Size = New System.Drawing.Size(84, 25)
        Me.txtPos10.TabIndex = 169
        '
        'txtPos09
        '
        Me.txtPos09.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos09.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos09.Location = New System.Drawing.Point(47, 297)
        Me.txtPos09.Name = "txtPos09"
        Me.txtPos09.Size = New System.Drawing.Size(84, 25)
        Me.txtPos09.TabIndex = 168
        '
        'txtPos08
        '
        Me.txtPos08.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos08.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos08.Location = New System.Drawing.Point(47, 266)
        Me.txtPos08.Name = "txtPos08"
        Me.txtPos08.Size = New System.Drawing.Size(84, 25)
        Me.txtPos08.TabIndex = 167
        '
        'txtPos07
        '
        Me.txtPos07.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos07.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos07.Location = New System.Drawing.Point(47, 235)
        Me.txtPos07.Name = "txtPos07"
        Me.txtPos07.Size = New System.Drawing.Size(84, 25)
        Me.txtPos07.TabIndex = 166
        '
        'txtPos06
        '
        Me.txtPos06.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos06.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos06.Location = New System.Drawing.Point(47, 204)
        Me.txtPos06.Name = "txtPos06"
        Me.txtPos06.Size = New System.Drawing.Size(84, 25)
        Me.txtPos06.TabIndex = 165
        '
        'txtPos05
        '
        Me.txtPos05.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos05.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos05.Location = New System.Drawing.Point(47, 173)
        Me.txtPos05.Name = "txtPos05"
        Me.txtPos05.Size = New System.Drawing.Size(84, 25)
        Me.txtPos05.TabIndex = 164
        '
        'txtPos04
        '
        Me.txtPos04.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos04.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos04.Location = New System.Drawing.Point(47, 142)
        Me.txtPos04.Name = "txtPos04"
        Me.txtPos04.Size = New System.Drawing.Size(84, 25)
        Me.txtPos04.TabIndex = 163
        '
        'txtPos03
        '
        Me.txtPos03.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos03.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos03.Location = New System.Drawing.Point(47, 111)
        Me.txtPos03.Name = "txtPos03"
        Me.txtPos03.Size = New System.Drawing.Size(84, 25)
        Me.txtPos03.TabIndex = 162
        '
        'txtPos02
        '
        Me.txtPos02.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos02.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos02.Location = New System.Drawing.Point(47, 80)
        Me.txtPos02.Name = "txtPos02"
        Me.txtPos02.Size = New System.Drawing.Size(84, 25)
        Me.txtPos02.TabIndex = 161
        '
        'txtPos01
        '
        Me.txtPos01.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtPos01.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPos01.Location = New System.Drawing.Point(47, 49)
        Me.txtPos01.Name = "txtPos01"
        Me.txtPos01.Size = New System.Drawing.Size(84, 25)
        Me.txtPos01.TabIndex = 160
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(11, 110)
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrackBar1.Size = New System.Drawing.Size(260, 45)
        Me.TrackBar1.TabIndex = 53
        Me.TrackBar1.Value = 1
        '
        'Focus_In
        '
        Me.Focus_In.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Focus_In.ForeColor = System.Drawing.Color.Black
        Me.Focus_In.Location = New System.Drawing.Point(11, 25)
        Me.Focus_In.Name = "Focus_In"
        Me.Focus_In.Size = New System.Drawing.Size(99, 31)
        Me.Focus_In.TabIndex = 16
        Me.Focus_In.Text = "Focus &In"
        Me.Focus_In.UseVisualStyleBackColor = True
        '
        'Focus_Out
        '
        Me.Focus_Out.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Focus_Out.ForeColor = System.Drawing.Color.Black
        Me.Focus_Out.Location = New System.Drawing.Point(117, 25)
        Me.Focus_Out.Name = "Focus_Out"
        Me.Focus_Out.Size = New System.Drawing.Size(95, 31)
        Me.Focus_Out.TabIndex = 17
        Me.Focus_Out.Text = "Focus &Out"
        Me.Focus_Out.UseVisualStyleBackColor = True
        '
        'txtFSpeed
        '
        Me.txtFSpeed.BackColor = System.Drawing.Color.Black
        Me.txtFSpeed.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFSpeed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtFSpeed.Location = New System.Drawing.Point(276, 109)
        Me.txtFSpeed.Name = "txtFSpeed"
        Me.txtFSpeed.Size = New System.Drawing.Size(52, 29)
        Me.txtFSpeed.TabIndex = 54
        Me.txtFSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(18, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 16)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Focus Speed"
        '
        'chkSwap
        '
        Me.chkSwap.AutoSize = True
        Me.chkSwap.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkSwap.Location = New System.Drawing.Point(12, 61)
        Me.chkSwap.Name = "chkSwap"
        Me.chkSwap.Size = New System.Drawing.Size(130, 20)
        Me.chkSwap.TabIndex = 62
        Me.chkSwap.Text = "Swap Directions"
        Me.chkSwap.UseVisualStyleBackColor = True
        '
        'lblAbs
        '
        Me.lblAbs.AutoSize = True
        Me.lblAbs.BackColor = System.Drawing.Color.Black
        Me.lblAbs.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblAbs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAbs.Location = New System.Drawing.Point(6, 197)
        Me.lblAbs.Name = "lblAbs"
        Me.lblAbs.Size = New System.Drawing.Size(136, 16)
        Me.lblAbs.TabIndex = 63
        Me.lblAbs.Text = "Absolute Positioning"
        '
        'txtCurrent
        '
        Me.txtCurrent.BackColor = System.Drawing.Color.Black
        Me.txtCurrent.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.txtCurrent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCurrent.Location = New System.Drawing.Point(65, 219)
        Me.txtCurrent.Name = "txtCurrent"
        Me.txtCurrent.Size = New System.Drawing.Size(72, 29)
        Me.txtCurrent.TabIndex = 64
        Me.txtCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCurr1
        '
        Me.lblCurr1.AutoSize = True
        Me.lblCurr1.BackColor = System.Drawing.Color.Black
        Me.lblCurr1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblCurr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCurr1.Location = New System.Drawing.Point(5, 216)
        Me.lblCurr1.Name = "lblCurr1"
        Me.lblCurr1.Size = New System.Drawing.Size(56, 16)
        Me.lblCurr1.TabIndex = 65
        Me.lblCurr1.Text = "Current"
        '
        'lblCurr2
        '
        Me.lblCurr2.AutoSize = True
        Me.lblCurr2.BackColor = System.Drawing.Color.Black
        Me.lblCurr2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblCurr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCurr2.Location = New System.Drawing.Point(5, 232)
        Me.lblCurr2.Name = "lblCurr2"
        Me.lblCurr2.Size = New System.Drawing.Size(58, 16)
        Me.lblCurr2.TabIndex = 66
        Me.lblCurr2.Text = "Position"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 286)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 16)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "New"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(6, 302)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 16)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = "Position"
        '
        'txtNewPos
        '
        Me.txtNewPos.BackColor = System.Drawing.Color.Black
        Me.txtNewPos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtNewPos.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.txtNewPos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNewPos.Location = New System.Drawing.Point(65, 286)
        Me.txtNewPos.Name = "txtNewPos"
        Me.txtNewPos.Size = New System.Drawing.Size(72, 29)
        Me.txtNewPos.TabIndex = 69
        Me.txtNewPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSet
        '
        Me.btnSet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSet.ForeColor = System.Drawing.Color.Black
        Me.btnSet.Location = New System.Drawing.Point(80, 251)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(41, 29)
        Me.btnSet.TabIndex = 70
        Me.btnSet.Text = "S&et"
        Me.btnSet.UseVisualStyleBackColor = True
        '
        'btnGoto
        '
        Me.btnGoto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoto.ForeColor = System.Drawing.Color.Black
        Me.btnGoto.Location = New System.Drawing.Point(65, 318)
        Me.btnGoto.Name = "btnGoto"
        Me.btnGoto.Size = New System.Drawing.Size(72, 23)
        Me.btnGoto.TabIndex = 71
        Me.btnGoto.Text = "Sle&w"
        Me.btnGoto.UseVisualStyleBackColor = True
        '
        'btnP1
        '
        Me.btnP1.ForeColor = System.Drawing.Color.Black
        Me.btnP1.Location = New System.Drawing.Point(215, 254)
        Me.btnP1.Name = "btnP1"
        Me.btnP1.Size = New System.Drawing.Size(32, 23)
        Me.btnP1.TabIndex = 72
        Me.btnP1.Text = "1"
        Me.btnP1.UseVisualStyleBackColor = True
        '
        'txtP1
        '
        Me.txtP1.BackColor = System.Drawing.Color.Black
        Me.txtP1.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.txtP1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtP1.Location = New System.Drawing.Point(194, 219)
        Me.txtP1.Name = "txtP1"
        Me.txtP1.Size = New System.Drawing.Size(72, 29)
        Me.txtP1.TabIndex = 73
        Me.txtP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP2
        '
        Me.txtP2.BackColor = System.Drawing.Color.Black
        Me.txtP2.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.txtP2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtP2.Location = New System.Drawing.Point(275, 219)
        Me.txtP2.Name = "txtP2"
        Me.txtP2.Size = New System.Drawing.Size(72, 29)
        Me.txtP2.TabIndex = 74
        Me.txtP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP3
        '
        Me.txtP3.BackColor = System.Drawing.Color.Black
        Me.txtP3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtP3.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.txtP3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtP3.Location = New System.Drawing.Point(194, 282)
        Me.txtP3.Name = "txtP3"
        Me.txtP3.Size = New System.Drawing.Size(72, 29)
        Me.txtP3.TabIndex = 75
        Me.txtP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP4
        '
        Me.txtP4.BackColor = System.Drawing.Color.Black
        Me.txtP4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtP4.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.txtP4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtP4.Location = New System.Drawing.Point(274, 282)
        Me.txtP4.Name = "txtP4"
        Me.txtP4.Size = New System.Drawing.Size(72, 29)
        Me.txtP4.TabIndex = 76
        Me.txtP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnP2
        '
        Me.btnP2.ForeColor = System.Drawing.Color.Black
        Me.btnP2.Location = New System.Drawing.Point(292, 254)
        Me.btnP2.Name = "btnP2"
        Me.btnP2.Size = New System.Drawing.Size(32, 23)
        Me.btnP2.TabIndex = 77
        Me.btnP2.Text = "2"
        Me.btnP2.UseVisualStyleBackColor = True
        '
        'btnP3
        '
        Me.btnP3.ForeColor = System.Drawing.Color.Black
        Me.btnP3.Location = New System.Drawing.Point(215, 319)
        Me.btnP3.Name = "btnP3"
        Me.btnP3.Size = New System.Drawing.Size(32, 23)
        Me.btnP3.TabIndex = 78
        Me.btnP3.Text = "3"
        Me.btnP3.UseVisualStyleBackColor = True
        '
        'btnP4
        '
        Me.btnP4.ForeColor = System.Drawing.Color.Black
        Me.btnP4.Location = New System.Drawing.Point(292, 319)
        Me.btnP4.Name = "btnP4"
        Me.btnP4.Size = New System.Drawing.Size(32, 23)
        Me.btnP4.TabIndex = 79
        Me.btnP4.Text = "4"
        Me.btnP4.UseVisualStyleBackColor = True
        '
        'lblPre
        '
        Me.lblPre.AutoSize = True
        Me.lblPre.BackColor = System.Drawing.Color.Black
        Me.lblPre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPre.Location = New System.Drawing.Point(192, 197)
        Me.lblPre.Name = "lblPre"
        Me.lblPre.Size = New System.Drawing.Size(53, 16)
        Me.lblPre.TabIndex = 80
        Me.lblPre.Text = "Presets"
        '
        'rdoCont
        '
        Me.rdoCont.AutoSize = True
        Me.rdoCont.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.rdoCont.Location = New System.Drawing.Point(221, 22)
        Me.rdoCont.Name = "rdoCont"
        Me.rdoCont.Size = New System.Drawing.Size(97, 20)
        Me.rdoCont.TabIndex = 81
        Me.rdoCont.TabStop = True
        Me.rdoCont.Text = "Continuous"
        Me.rdoCont.UseVisualStyleBackColor = True
        '
        'rdoStep
        '
        Me.rdoStep.AutoSize = True
        Me.rdoStep.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.rdoStep.Location = New System.Drawing.Point(221, 45)
        Me.rdoStep.Name = "rdoStep"
        Me.rdoStep.Size = New System.Drawing.Size(61, 20)
        Me.rdoStep.TabIndex = 82
        Me.rdoStep.TabStop = True
        Me.rdoStep.Text = "Steps"
        Me.rdoStep.UseVisualStyleBackColor = True
        '
        'txtSteps
        '
        Me.txtSteps.BackColor = System.Drawing.Color.Black
        Me.txtSteps.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtSteps.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.txtSteps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSteps.Location = New System.Drawing.Point(287, 43)
        Me.txtSteps.Name = "txtSteps"
        Me.txtSteps.Size = New System.Drawing.Size(58, 29)
        Me.txtSteps.TabIndex = 83
        Me.txtSteps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(251, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 16)
        Me.Label6.TabIndex = 84
        Me.Label6.Text = "1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(225, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 16)
        Me.Label7.TabIndex = 85
        Me.Label7.Text = "2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(199, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 16)
        Me.Label8.TabIndex = 86
        Me.Label8.Text = "3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(173, 138)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 16)
        Me.Label9.TabIndex = 87
        Me.Label9.Text = "4"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(147, 138)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 16)
        Me.Label12.TabIndex = 88
        Me.Label12.Text = "5"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(122, 138)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 16)
        Me.Label13.TabIndex = 89
        Me.Label13.Text = "6"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(96, 138)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 16)
        Me.Label14.TabIndex = 90
        Me.Label14.Text = "7"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(70, 138)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 16)
        Me.Label15.TabIndex = 91
        Me.Label15.Text = "8"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(44, 138)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 16)
        Me.Label16.TabIndex = 92
        Me.Label16.Text = "9"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(14, 138)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 16)
        Me.Label17.TabIndex = 93
        Me.Label17.Text = "10"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(6, 155)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 15)
        Me.Label18.TabIndex = 94
        Me.Label18.Text = "Slower"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.Font = New System.Drawing.Font("Arial Narrow", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(245, 155)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 15)
        Me.Label19.TabIndex = 95
        Me.Label19.Text = "Faster"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Black
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.txtSize)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtSteps)
        Me.GroupBox3.Controls.Add(Me.rdoStep)
        Me.GroupBox3.Controls.Add(Me.rdoCont)
        Me.GroupBox3.Controls.Add(Me.lblPre)
        Me.GroupBox3.Controls.Add(Me.btnP4)
        Me.GroupBox3.Controls.Add(Me.btnP3)
        Me.GroupBox3.Controls.Add(Me.btnP2)
        Me.GroupBox3.Controls.Add(Me.txtP4)
        Me.GroupBox3.Controls.Add(Me.txtP3)
        Me.GroupBox3.Controls.Add(Me.txtP2)
        Me.GroupBox3.Controls.Add(Me.txtP1)
        Me.GroupBox3.Controls.Add(Me.btnP1)
        Me.GroupBox3.Controls.Add(Me.btnGoto)
        Me.GroupBox3.Controls.Add(Me.btnSet)
        Me.GroupBox3.Controls.Add(Me.txtNewPos)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lblCurr2)
        Me.GroupBox3.Controls.Add(Me.lblCurr1)
        Me.GroupBox3.Controls.Add(Me.txtCurrent)
        Me.GroupBox3.Controls.Add(Me.lblAbs)
        Me.GroupBox3.Controls.Add(Me.chkSwap)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtFSpeed)
        Me.GroupBox3.Controls.Add(Me.Focus_Out)
        Me.GroupBox3.Controls.Add(Me.Focus_In)
        Me.GroupBox3.Controls.Add(Me.TrackBar1)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(101, 27)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(376, 369)
        Me.GroupBox3.TabIndex = 59
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Focus Control"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Black
        Me.Label50.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(213, 84)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(71, 16)
        Me.Label50.TabIndex = 72
        Me.Label50.Text = "Step Size:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Black
        Me.Label48.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(345, 84)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(27, 16)
        Me.Label48.TabIndex = 71
        Me.Label48.Text = "uM"
        '
        'txtSize
        '
        Me.txtSize.BackColor = System.Drawing.Color.Black
        Me.txtSize.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSize.Location = New System.Drawing.Point(287, 75)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(58, 29)
        Me.txtSize.TabIndex = 70
        Me.txtSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rdoFull)
        Me.GroupBox7.Controls.Add(Me.rdoHalf)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox7.Location = New System.Drawing.Point(102, 402)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(375, 41)
        Me.GroupBox7.TabIndex = 73
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Step Mode"
        '
        'rdoFull
        '
        Me.rdoFull.AutoSize = True
        Me.rdoFull.Location = New System.Drawing.Point(97, 17)
        Me.rdoFull.Name = "rdoFull"
        Me.rdoFull.Size = New System.Drawing.Size(89, 22)
        Me.rdoFull.TabIndex = 1
        Me.rdoFull.TabStop = True
        Me.rdoFull.Text = "Full Step"
        Me.rdoFull.UseVisualStyleBackColor = True
        '
        'rdoHalf
        '
        Me.rdoHalf.AutoSize = True
        Me.rdoHalf.Location = New System.Drawing.Point(5, 17)
        Me.rdoHalf.Name = "rdoHalf"
        Me.rdoHalf.Size = New System.Drawing.Size(91, 22)
        Me.rdoHalf.TabIndex = 0
        Me.rdoHalf.TabStop = True
        Me.rdoHalf.Text = "Half Step"
        Me.rdoHalf.UseVisualStyleBackColor = True
        '
        'tmrCurrent
        '
        Me.tmrCurrent.Interval = 5000
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Black
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(7, 449)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 16)
        Me.Label43.TabIndex = 81
        Me.Label43.Text = "Firmware Rev."
        '
        'lblFirm1
        '
        Me.lblFirm1.AutoSize = True
        Me.lblFirm1.BackColor = System.Drawing.Color.Black
        Me.lblFirm1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirm1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFirm1.Location = New System.Drawing.Point(20, 469)
        Me.lblFirm1.Name = "lblFirm1"
        Me.lblFirm1.Size = New System.Drawing.Size(15, 16)
        Me.lblFirm1.TabIndex = 82
        Me.lblFirm1.Text = "0"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Black
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(32, 469)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(12, 16)
        Me.Label49.TabIndex = 83
        Me.Label49.Text = "."
        '
        'lblFirm2
        '
        Me.lblFirm2.AutoSize = True
        Me.lblFirm2.BackColor = System.Drawing.Color.Black
        Me.lblFirm2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirm2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFirm2.Location = New System.Drawing.Point(41, 469)
        Me.lblFirm2.Name = "lblFirm2"
        Me.lblFirm2.Size = New System.Drawing.Size(15, 16)
        Me.lblFirm2.TabIndex = 84
        Me.lblFirm2.Text = "0"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Black
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(53, 469)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(12, 16)
        Me.Label51.TabIndex = 85
        Me.Label51.Text = "."
        '
        'lblFirm3
        '
        Me.lblFirm3.AutoSize = True
        Me.lblFirm3.BackColor = System.Drawing.Color.Black
        Me.lblFirm3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirm3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFirm3.Location = New System.Drawing.Point(62, 469)
        Me.lblFirm3.Name = "lblFirm3"
        Me.lblFirm3.Size = New System.Drawing.Size(15, 16)
        Me.lblFirm3.TabIndex = 86
        Me.lblFirm3.Text = "0"
        '
        'lblDeluxe
        '
        Me.lblDeluxe.AutoSize = True
        Me.lblDeluxe.BackColor = System.Drawing.Color.Black
        Me.lblDeluxe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeluxe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDeluxe.Location = New System.Drawing.Point(23, 495)
        Me.lblDeluxe.Name = "lblDeluxe"
        Me.lblDeluxe.Size = New System.Drawing.Size(48, 16)
        Me.lblDeluxe.TabIndex = 87
        Me.lblDeluxe.Text = "Deluxe"
        '
        'main_frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(501, 540)
        Me.Controls.Add(Me.lblDeluxe)
        Me.Controls.Add(Me.lblFirm3)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.lblFirm2)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.lblFirm1)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnExp)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pb_nv)
        Me.Controls.Add(Me.pb_dv)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "main_frm"
        Me.Text = "ValdaniaFocus v1.1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pb_dv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_nv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
