Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button3 = New System.Windows.Forms.Button
        Me.cmbTex = New System.Windows.Forms.ComboBox
        Me.cmbObj = New System.Windows.Forms.ComboBox
        Me.cmbshadows = New System.Windows.Forms.ComboBox
        Me.cmbPhys = New System.Windows.Forms.ComboBox
        Me.cmbShaders = New System.Windows.Forms.ComboBox
        Me.cmbVol = New System.Windows.Forms.ComboBox
        Me.cmbGame = New System.Windows.Forms.ComboBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbSound = New System.Windows.Forms.ComboBox
        Me.cmbWater = New System.Windows.Forms.ComboBox
        Me.cmbPart = New System.Windows.Forms.ComboBox
        Me.cmbPost = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbglobal = New System.Windows.Forms.ComboBox
        Me.chkVsynch = New System.Windows.Forms.CheckBox
        Me.chkClearLog = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbTimedemo = New System.Windows.Forms.ComboBox
        Me.cmbResolution = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBoxAA = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtruns = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTOD = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtCvars = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnBegin = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnSaveOutput = New System.Windows.Forms.Button
        Me.btnEnd = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.btnViewSS = New System.Windows.Forms.Button
        Me.txtSS = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.btnSavecfg = New System.Windows.Forms.Button
        Me.btnOpenCfg = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.chkWindow = New System.Windows.Forms.CheckBox
        Me.chkX64 = New System.Windows.Forms.CheckBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.btnPause = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetGamePathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.TweakingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ScreenshotsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label30 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(186, 24)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(45, 18)
        Me.Button3.TabIndex = 2
        Me.Button3.TabStop = False
        Me.Button3.Text = "Browse"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmbTex
        '
        Me.cmbTex.AccessibleName = "Texture"
        Me.cmbTex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTex.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTex.FormattingEnabled = True
        Me.cmbTex.Location = New System.Drawing.Point(113, 59)
        Me.cmbTex.Name = "cmbTex"
        Me.cmbTex.Size = New System.Drawing.Size(81, 21)
        Me.cmbTex.TabIndex = 1
        '
        'cmbObj
        '
        Me.cmbObj.AccessibleName = "ObjectDetail"
        Me.cmbObj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbObj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbObj.FormattingEnabled = True
        Me.cmbObj.Location = New System.Drawing.Point(113, 86)
        Me.cmbObj.Name = "cmbObj"
        Me.cmbObj.Size = New System.Drawing.Size(81, 21)
        Me.cmbObj.TabIndex = 2
        '
        'cmbshadows
        '
        Me.cmbshadows.AccessibleName = "Shadows"
        Me.cmbshadows.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbshadows.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbshadows.FormattingEnabled = True
        Me.cmbshadows.Location = New System.Drawing.Point(113, 114)
        Me.cmbshadows.Name = "cmbshadows"
        Me.cmbshadows.Size = New System.Drawing.Size(81, 21)
        Me.cmbshadows.TabIndex = 3
        '
        'cmbPhys
        '
        Me.cmbPhys.AccessibleName = "Physics"
        Me.cmbPhys.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPhys.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPhys.FormattingEnabled = True
        Me.cmbPhys.Location = New System.Drawing.Point(113, 141)
        Me.cmbPhys.Name = "cmbPhys"
        Me.cmbPhys.Size = New System.Drawing.Size(81, 21)
        Me.cmbPhys.TabIndex = 4
        '
        'cmbShaders
        '
        Me.cmbShaders.AccessibleName = "Shading"
        Me.cmbShaders.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShaders.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShaders.FormattingEnabled = True
        Me.cmbShaders.Location = New System.Drawing.Point(113, 169)
        Me.cmbShaders.Name = "cmbShaders"
        Me.cmbShaders.Size = New System.Drawing.Size(81, 21)
        Me.cmbShaders.TabIndex = 5
        '
        'cmbVol
        '
        Me.cmbVol.AccessibleName = "VolumetricEffects"
        Me.cmbVol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVol.FormattingEnabled = True
        Me.cmbVol.Location = New System.Drawing.Point(113, 197)
        Me.cmbVol.Name = "cmbVol"
        Me.cmbVol.Size = New System.Drawing.Size(81, 21)
        Me.cmbVol.TabIndex = 6
        '
        'cmbGame
        '
        Me.cmbGame.AccessibleName = "GameEffects"
        Me.cmbGame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGame.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGame.FormattingEnabled = True
        Me.cmbGame.Location = New System.Drawing.Point(113, 225)
        Me.cmbGame.Name = "cmbGame"
        Me.cmbGame.Size = New System.Drawing.Size(81, 21)
        Me.cmbGame.TabIndex = 7
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(15, 370)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(179, 21)
        Me.Button5.TabIndex = 25
        Me.Button5.TabStop = False
        Me.Button5.Text = "Reset to current game settings"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(29, 336)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 18)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Sound Quality"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(29, 309)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 18)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Water Quality"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 282)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 18)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Particles Quality"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 255)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 18)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Postprocessing"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbSound
        '
        Me.cmbSound.AccessibleName = "Sound"
        Me.cmbSound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSound.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSound.FormattingEnabled = True
        Me.cmbSound.Location = New System.Drawing.Point(113, 333)
        Me.cmbSound.Name = "cmbSound"
        Me.cmbSound.Size = New System.Drawing.Size(81, 21)
        Me.cmbSound.TabIndex = 11
        '
        'cmbWater
        '
        Me.cmbWater.AccessibleName = "Water"
        Me.cmbWater.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWater.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbWater.FormattingEnabled = True
        Me.cmbWater.Location = New System.Drawing.Point(113, 306)
        Me.cmbWater.Name = "cmbWater"
        Me.cmbWater.Size = New System.Drawing.Size(81, 21)
        Me.cmbWater.TabIndex = 10
        '
        'cmbPart
        '
        Me.cmbPart.AccessibleName = "Particles"
        Me.cmbPart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPart.FormattingEnabled = True
        Me.cmbPart.Location = New System.Drawing.Point(113, 279)
        Me.cmbPart.Name = "cmbPart"
        Me.cmbPart.Size = New System.Drawing.Size(81, 21)
        Me.cmbPart.TabIndex = 9
        '
        'cmbPost
        '
        Me.cmbPost.AccessibleName = "PostProcessing"
        Me.cmbPost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPost.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPost.FormattingEnabled = True
        Me.cmbPost.Location = New System.Drawing.Point(113, 252)
        Me.cmbPost.Name = "cmbPost"
        Me.cmbPost.Size = New System.Drawing.Size(81, 21)
        Me.cmbPost.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(29, 228)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 18)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Game Effects"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 18)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Volumetric Effects"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 18)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Shaders Quality"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 18)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Physics Quality"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 18)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Shadows Quality"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 18)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Objects Quality"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 18)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Texture Quality"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Overall Quality"
        '
        'cmbglobal
        '
        Me.cmbglobal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbglobal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbglobal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbglobal.FormattingEnabled = True
        Me.cmbglobal.IntegralHeight = False
        Me.cmbglobal.ItemHeight = 13
        Me.cmbglobal.Location = New System.Drawing.Point(113, 32)
        Me.cmbglobal.Name = "cmbglobal"
        Me.cmbglobal.Size = New System.Drawing.Size(81, 21)
        Me.cmbglobal.TabIndex = 0
        '
        'chkVsynch
        '
        Me.chkVsynch.AutoSize = True
        Me.chkVsynch.Enabled = False
        Me.chkVsynch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVsynch.Location = New System.Drawing.Point(14, 92)
        Me.chkVsynch.Name = "chkVsynch"
        Me.chkVsynch.Size = New System.Drawing.Size(89, 17)
        Me.chkVsynch.TabIndex = 11
        Me.chkVsynch.TabStop = False
        Me.chkVsynch.Text = "Enable Vsync"
        Me.chkVsynch.UseVisualStyleBackColor = True
        '
        'chkClearLog
        '
        Me.chkClearLog.AutoSize = True
        Me.chkClearLog.Checked = True
        Me.chkClearLog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClearLog.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClearLog.Location = New System.Drawing.Point(14, 72)
        Me.chkClearLog.Name = "chkClearLog"
        Me.chkClearLog.Size = New System.Drawing.Size(128, 17)
        Me.chkClearLog.TabIndex = 12
        Me.chkClearLog.TabStop = False
        Me.chkClearLog.Text = "Clear Log Before Run"
        Me.ToolTip1.SetToolTip(Me.chkClearLog, "This will delete the current benchmark log at next run.")
        Me.chkClearLog.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Timedemo"
        '
        'cmbTimedemo
        '
        Me.cmbTimedemo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimedemo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTimedemo.FormattingEnabled = True
        Me.cmbTimedemo.Location = New System.Drawing.Point(67, 23)
        Me.cmbTimedemo.Name = "cmbTimedemo"
        Me.cmbTimedemo.Size = New System.Drawing.Size(117, 21)
        Me.cmbTimedemo.TabIndex = 17
        '
        'cmbResolution
        '
        Me.cmbResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResolution.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbResolution.FormattingEnabled = True
        Me.cmbResolution.Location = New System.Drawing.Point(113, 20)
        Me.cmbResolution.Name = "cmbResolution"
        Me.cmbResolution.Size = New System.Drawing.Size(77, 21)
        Me.cmbResolution.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Custom Resolution"
        Me.ToolTip1.SetToolTip(Me.Label14, "Custom resolutions are provided.  Crysis handles them well but be sure your displ" & _
                "ay does too.")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(45, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "AntiAliasing"
        '
        'ComboBoxAA
        '
        Me.ComboBoxAA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAA.FormattingEnabled = True
        Me.ComboBoxAA.Location = New System.Drawing.Point(113, 47)
        Me.ComboBoxAA.Name = "ComboBoxAA"
        Me.ComboBoxAA.Size = New System.Drawing.Size(77, 21)
        Me.ComboBoxAA.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(42, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Demo Loops"
        Me.ToolTip1.SetToolTip(Me.Label16, "Number of repeat loops")
        '
        'txtruns
        '
        Me.txtruns.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtruns.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtruns.Location = New System.Drawing.Point(113, 76)
        Me.txtruns.MaxLength = 2
        Me.txtruns.Name = "txtruns"
        Me.txtruns.ShortcutsEnabled = False
        Me.txtruns.Size = New System.Drawing.Size(32, 21)
        Me.txtruns.TabIndex = 14
        '
        'TextBox3
        '
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox3.Location = New System.Drawing.Point(12, 447)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox3.Size = New System.Drawing.Size(723, 178)
        Me.TextBox3.TabIndex = 33
        Me.TextBox3.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 437)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 13)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Results:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtTOD)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtruns)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.ComboBoxAA)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.cmbResolution)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(228, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(243, 134)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Add Runs"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(150, 79)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 38
        Me.Label29.Text = "(1 -99)"
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Button9.Location = New System.Drawing.Point(204, 20)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(27, 48)
        Me.Button9.TabIndex = 18
        Me.Button9.Text = ">>"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(150, 108)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "(0 -24)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(43, 108)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 13)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Time of Day"
        Me.ToolTip1.SetToolTip(Me.Label18, "Time in military time.")
        '
        'txtTOD
        '
        Me.txtTOD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOD.Location = New System.Drawing.Point(113, 103)
        Me.txtTOD.MaxLength = 2
        Me.txtTOD.Name = "txtTOD"
        Me.txtTOD.ShortcutsEnabled = False
        Me.txtTOD.Size = New System.Drawing.Size(32, 21)
        Me.txtTOD.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.Location = New System.Drawing.Point(203, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(29, 52)
        Me.Panel1.TabIndex = 62
        Me.Panel1.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkGray
        Me.Label23.Location = New System.Drawing.Point(88, 143)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(119, 12)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "(1 per line ie: r_display = 1)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label22.Location = New System.Drawing.Point(16, 221)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(106, 11)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Values are not validated"
        Me.ToolTip1.SetToolTip(Me.Label22, "They are assumed to be correct.  If an incorrect value is fed the game will likel" & _
                "y assume a default value which could affect testing.")
        '
        'txtCvars
        '
        Me.txtCvars.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCvars.Location = New System.Drawing.Point(14, 157)
        Me.txtCvars.Multiline = True
        Me.txtCvars.Name = "txtCvars"
        Me.txtCvars.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCvars.Size = New System.Drawing.Size(217, 64)
        Me.txtCvars.TabIndex = 37
        Me.txtCvars.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(11, 141)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Custom Cvars:"
        Me.ToolTip1.SetToolTip(Me.Label21, "Custom variables can be added globally here to change many things in game.")
        '
        'btnBegin
        '
        Me.btnBegin.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBegin.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnBegin.Location = New System.Drawing.Point(478, 256)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(257, 30)
        Me.btnBegin.TabIndex = 19
        Me.btnBegin.Text = "Begin Benchmarking Run"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnSaveOutput
        '
        Me.btnSaveOutput.Enabled = False
        Me.btnSaveOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveOutput.Location = New System.Drawing.Point(642, 631)
        Me.btnSaveOutput.Name = "btnSaveOutput"
        Me.btnSaveOutput.Size = New System.Drawing.Size(93, 23)
        Me.btnSaveOutput.TabIndex = 38
        Me.btnSaveOutput.TabStop = False
        Me.btnSaveOutput.Text = "Save Results"
        Me.btnSaveOutput.UseVisualStyleBackColor = True
        '
        'btnEnd
        '
        Me.btnEnd.Enabled = False
        Me.btnEnd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(478, 296)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(105, 23)
        Me.btnEnd.TabIndex = 39
        Me.btnEnd.Text = "Stop Testing Run"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(478, 328)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(259, 105)
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label24.Location = New System.Drawing.Point(214, 673)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(321, 13)
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "This tool is not affiliated or endorsed by Electronic Arts or Crytek."
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(14, 637)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox5.TabIndex = 44
        Me.CheckBox5.TabStop = False
        Me.CheckBox5.Text = "Disable tooltips"
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "Tired of seeing these?")
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListBox2)
        Me.GroupBox3.Controls.Add(Me.btnViewSS)
        Me.GroupBox3.Controls.Add(Me.txtSS)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.btnSavecfg)
        Me.GroupBox3.Controls.Add(Me.btnOpenCfg)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.chkWindow)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.chkX64)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtCvars)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.chkClearLog)
        Me.GroupBox3.Controls.Add(Me.chkVsynch)
        Me.GroupBox3.Controls.Add(Me.cmbTimedemo)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(228, 185)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(243, 248)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Global Settings"
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "These settings will be used globally on every run in the queue.")
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 16
        Me.ListBox2.Location = New System.Drawing.Point(-217, 149)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.ScrollAlwaysVisible = True
        Me.ListBox2.Size = New System.Drawing.Size(748, 52)
        Me.ListBox2.TabIndex = 61
        Me.ListBox2.Visible = False
        '
        'btnViewSS
        '
        Me.btnViewSS.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewSS.Location = New System.Drawing.Point(190, 113)
        Me.btnViewSS.Name = "btnViewSS"
        Me.btnViewSS.Size = New System.Drawing.Size(41, 18)
        Me.btnViewSS.TabIndex = 66
        Me.btnViewSS.TabStop = False
        Me.btnViewSS.Text = "View"
        Me.btnViewSS.UseVisualStyleBackColor = True
        '
        'txtSS
        '
        Me.txtSS.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtSS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSS.Location = New System.Drawing.Point(138, 113)
        Me.txtSS.MaxLength = 5
        Me.txtSS.Name = "txtSS"
        Me.txtSS.ShortcutsEnabled = False
        Me.txtSS.Size = New System.Drawing.Size(46, 21)
        Me.txtSS.TabIndex = 65
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(11, 116)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 13)
        Me.Label28.TabIndex = 64
        Me.Label28.Text = "Screenshot Each Frame"
        Me.ToolTip1.SetToolTip(Me.Label28, "Takes a screenshot on each specified frame.  If negative value then do screen sho" & _
                "ot every N frame(ie -399).")
        '
        'btnSavecfg
        '
        Me.btnSavecfg.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSavecfg.Location = New System.Drawing.Point(190, 224)
        Me.btnSavecfg.Name = "btnSavecfg"
        Me.btnSavecfg.Size = New System.Drawing.Size(41, 18)
        Me.btnSavecfg.TabIndex = 62
        Me.btnSavecfg.TabStop = False
        Me.btnSavecfg.Text = "Clear"
        Me.btnSavecfg.UseVisualStyleBackColor = True
        '
        'btnOpenCfg
        '
        Me.btnOpenCfg.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenCfg.Location = New System.Drawing.Point(128, 224)
        Me.btnOpenCfg.Name = "btnOpenCfg"
        Me.btnOpenCfg.Size = New System.Drawing.Size(56, 18)
        Me.btnOpenCfg.TabIndex = 63
        Me.btnOpenCfg.TabStop = False
        Me.btnOpenCfg.Text = "open cfg"
        Me.btnOpenCfg.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label26.Location = New System.Drawing.Point(109, 4)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(78, 11)
        Me.Label26.TabIndex = 57
        Me.Label26.Text = "(used for all tests)"
        Me.ToolTip1.SetToolTip(Me.Label26, "Custom resolutions are provided.  Crysis handles them well but insure your displ" & _
                "ay does too.")
        '
        'chkWindow
        '
        Me.chkWindow.AutoSize = True
        Me.chkWindow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWindow.Location = New System.Drawing.Point(14, 52)
        Me.chkWindow.Name = "chkWindow"
        Me.chkWindow.Size = New System.Drawing.Size(76, 17)
        Me.chkWindow.TabIndex = 55
        Me.chkWindow.TabStop = False
        Me.chkWindow.Text = "Windowed"
        Me.chkWindow.UseVisualStyleBackColor = True
        '
        'chkX64
        '
        Me.chkX64.AutoSize = True
        Me.chkX64.Enabled = False
        Me.chkX64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkX64.Location = New System.Drawing.Point(169, 52)
        Me.chkX64.Name = "chkX64"
        Me.chkX64.Size = New System.Drawing.Size(53, 17)
        Me.chkX64.TabIndex = 54
        Me.chkX64.TabStop = False
        Me.chkX64.Text = "64 bit"
        Me.ToolTip1.SetToolTip(Me.chkX64, "Default is 32 bit, specify 64 bit if desired.")
        Me.chkX64.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Enabled = False
        Me.RadioButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(169, 91)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton2.TabIndex = 53
        Me.RadioButton2.Text = "DX10"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "If not selected game uses default.")
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(169, 71)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton1.TabIndex = 52
        Me.RadioButton1.Text = "DX9"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "If not selected game uses default.")
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 11
        Me.ListBox1.Location = New System.Drawing.Point(6, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(245, 167)
        Me.ListBox1.TabIndex = 45
        Me.ListBox1.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(11, 660)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(729, 10)
        Me.ProgressBar1.TabIndex = 47
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 189)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 11)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "Appx. ETA"
        Me.Label20.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label25.Location = New System.Drawing.Point(60, 189)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(10, 11)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "0"
        Me.Label25.Visible = False
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(76, 190)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 11)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "minutes"
        Me.Label27.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(210, 191)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(41, 18)
        Me.Button2.TabIndex = 53
        Me.Button2.TabStop = False
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(146, 191)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(45, 18)
        Me.Button8.TabIndex = 54
        Me.Button8.TabStop = False
        Me.Button8.Text = "Clear"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'btnPause
        '
        Me.btnPause.Enabled = False
        Me.btnPause.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.Location = New System.Drawing.Point(624, 296)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(111, 23)
        Me.btnPause.TabIndex = 55
        Me.btnPause.Text = "Pause"
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(748, 24)
        Me.MenuStrip1.TabIndex = 56
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.SetGamePathToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem3.Text = "Import Saved Queue"
        '
        'SetGamePathToolStripMenuItem
        '
        Me.SetGamePathToolStripMenuItem.Name = "SetGamePathToolStripMenuItem"
        Me.SetGamePathToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SetGamePathToolStripMenuItem.Text = "Set Game Path"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TweakingToolStripMenuItem, Me.ScreenshotsToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem2.Text = "View"
        Me.ToolStripMenuItem2.Visible = False
        '
        'TweakingToolStripMenuItem
        '
        Me.TweakingToolStripMenuItem.Name = "TweakingToolStripMenuItem"
        Me.TweakingToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.TweakingToolStripMenuItem.Text = "Tweaking"
        '
        'ScreenshotsToolStripMenuItem
        '
        Me.ScreenshotsToolStripMenuItem.Enabled = False
        Me.ScreenshotsToolStripMenuItem.Name = "ScreenshotsToolStripMenuItem"
        Me.ScreenshotsToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ScreenshotsToolStripMenuItem.Text = "Screenshot options"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label30.Location = New System.Drawing.Point(274, 634)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(204, 23)
        Me.Label30.TabIndex = 57
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.RestoreDirectory = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(543, 631)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(93, 23)
        Me.Button4.TabIndex = 58
        Me.Button4.TabStop = False
        Me.Button4.Text = "Show Last Runs"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.cmbVol)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbglobal)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cmbTex)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmbObj)
        Me.GroupBox1.Controls.Add(Me.cmbSound)
        Me.GroupBox1.Controls.Add(Me.cmbshadows)
        Me.GroupBox1.Controls.Add(Me.cmbWater)
        Me.GroupBox1.Controls.Add(Me.cmbPhys)
        Me.GroupBox1.Controls.Add(Me.cmbPart)
        Me.GroupBox1.Controls.Add(Me.cmbShaders)
        Me.GroupBox1.Controls.Add(Me.cmbPost)
        Me.GroupBox1.Controls.Add(Me.cmbGame)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 397)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quality Settings"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.ListBox1)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(478, 36)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(257, 213)
        Me.GroupBox4.TabIndex = 60
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Queue"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 687)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.btnPause)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.btnSaveOutput)
        Me.Controls.Add(Me.btnBegin)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Crysis Benchmarking"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
