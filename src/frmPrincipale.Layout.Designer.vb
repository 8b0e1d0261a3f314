Partial Class frmPrincipale
    Inherits System.Windows.Forms.Form
#Region "Codice generato da Progettazione Windows Form "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipale))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HScroll2 = New System.Windows.Forms.HScrollBar
        Me.tmrComm = New System.Windows.Forms.Timer(Me.components)
        Me.SerialComm = New AxMSCommLib.AxMSComm
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Menu_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me._Menu_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuFile_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._Menu_1 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuSettings_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuSettings_1 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuSettings_2 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuSettings_5 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuSettings_3 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuSettings_4 = New System.Windows.Forms.ToolStripMenuItem
        Me._Menu_3 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuHelp_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuHelp_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuDownload = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.MenuFile = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.MenuHelp = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.MenuSettings = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.Picture3 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.cmdAll = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.lblCom = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblData = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblPot = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.picLancetta = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.picPot = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.shpLed = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me._Menu_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Upload = New System.Windows.Forms.ToolStripMenuItem
        Me.Download = New System.Windows.Forms.ToolStripMenuItem
        Me.HScroll3 = New System.Windows.Forms.HScrollBar
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblVOLT = New System.Windows.Forms.Label
        Me.picGouge1 = New System.Windows.Forms.PictureBox
        Me.lblHertz = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.picGouge2 = New System.Windows.Forms.PictureBox
        Me.picGrafico3 = New System.Windows.Forms.PictureBox
        Me.lblScala3 = New System.Windows.Forms.Label
        Me.picGrafico1 = New System.Windows.Forms.PictureBox
        Me.lblScala1 = New System.Windows.Forms.Label
        Me.lblScala2 = New System.Windows.Forms.Label
        Me.picGrafico2 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblAmp = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblPot4 = New System.Windows.Forms.Label
        Me.lblPot2 = New System.Windows.Forms.Label
        Me.lblPot3 = New System.Windows.Forms.Label
        Me._picLancetta_1 = New System.Windows.Forms.PictureBox
        Me.lblPot1 = New System.Windows.Forms.Label
        Me._picLancetta_3 = New System.Windows.Forms.PictureBox
        Me._picLancetta_2 = New System.Windows.Forms.PictureBox
        Me._picPot_0 = New System.Windows.Forms.Panel
        Me._picLancetta_0 = New System.Windows.Forms.PictureBox
        Me.Label27 = New System.Windows.Forms.Label
        Me._picPot_3 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me._picPot_2 = New System.Windows.Forms.Panel
        Me.Label29 = New System.Windows.Forms.Label
        Me._picPot_1 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.picLedAlarm10 = New System.Windows.Forms.PictureBox
        Me.picLedAlarm9 = New System.Windows.Forms.PictureBox
        Me.picLedAlarm8 = New System.Windows.Forms.PictureBox
        Me.picLedAlarm7 = New System.Windows.Forms.PictureBox
        Me.picLedAlarm6 = New System.Windows.Forms.PictureBox
        Me.picLedAlarm5 = New System.Windows.Forms.PictureBox
        Me.picLedAlarm4 = New System.Windows.Forms.PictureBox
        Me.picLedAlarm3 = New System.Windows.Forms.PictureBox
        Me.picLedAlarm2 = New System.Windows.Forms.PictureBox
        Me.picLedAlarm1 = New System.Windows.Forms.PictureBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblHours = New System.Windows.Forms.Label
        Me.cmdHours = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.shpLedCom3 = New System.Windows.Forms.PictureBox
        Me.shpLedCom2 = New System.Windows.Forms.PictureBox
        Me.shpLedCom1 = New System.Windows.Forms.PictureBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.cmdComm = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.picLedGrigio = New System.Windows.Forms.PictureBox
        Me.picLedGiallo = New System.Windows.Forms.PictureBox
        Me.picLedVerde = New System.Windows.Forms.PictureBox
        Me.picLedRosso = New System.Windows.Forms.PictureBox
        Me.lblScala1A = New System.Windows.Forms.Label
        Me.lblScala1B = New System.Windows.Forms.Label
        Me.lblScala1C = New System.Windows.Forms.Label
        Me.lblScala1D = New System.Windows.Forms.Label
        Me.lblScala1E = New System.Windows.Forms.Label
        Me.lblScala2E = New System.Windows.Forms.Label
        Me.lblScala2D = New System.Windows.Forms.Label
        Me.lblScala2C = New System.Windows.Forms.Label
        Me.lblScala2B = New System.Windows.Forms.Label
        Me.lblScala2A = New System.Windows.Forms.Label
        Me.lblScala3E = New System.Windows.Forms.Label
        Me.lblScala3D = New System.Windows.Forms.Label
        Me.lblScala3C = New System.Windows.Forms.Label
        Me.lblScala3B = New System.Windows.Forms.Label
        Me.lblScala3A = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblAmp1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.lblScala2G = New System.Windows.Forms.Label
        Me.lblScala2F = New System.Windows.Forms.Label
        Me.lblScala1F = New System.Windows.Forms.Label
        Me.lblScala1G = New System.Windows.Forms.Label
        Me.lblScala3G = New System.Windows.Forms.Label
        Me.lblScala3F = New System.Windows.Forms.Label
        Me.picFondoscalaVolt600 = New System.Windows.Forms.PictureBox
        Me.picFondoscalaVolt300 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.txtData = New System.Windows.Forms.TextBox
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.lblJpHz = New System.Windows.Forms.Label
        Me.picLedAlarm11 = New System.Windows.Forms.PictureBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.picLedAlarm12 = New System.Windows.Forms.PictureBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblTipo = New System.Windows.Forms.Label
        Me.lblMode = New System.Windows.Forms.Label
        Me.picPotON = New System.Windows.Forms.Panel
        Me.picPotOFF = New System.Windows.Forms.Panel
        Me.optPotTags = New System.Windows.Forms.RadioButton
        Me.optPotInt = New System.Windows.Forms.RadioButton
        Me.optPotPerc = New System.Windows.Forms.RadioButton
        Me.cmd1 = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.butCFG = New System.Windows.Forms.Button
        Me.butCOM = New System.Windows.Forms.Button
        Me.butPWD = New System.Windows.Forms.Button
        Me.butHELP = New System.Windows.Forms.Button
        Me.butEDIT = New System.Windows.Forms.Button
        Me.optVolt3 = New System.Windows.Forms.RadioButton
        Me.optVolt2 = New System.Windows.Forms.RadioButton
        Me.optVolt1 = New System.Windows.Forms.RadioButton
        Me.optVolt0 = New System.Windows.Forms.RadioButton
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label63 = New System.Windows.Forms.Label
        CType(Me.SerialComm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Menu_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLancetta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shpLed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGouge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGouge2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGrafico3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGrafico1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGrafico2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picLancetta_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picLancetta_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picLancetta_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._picPot_0.SuspendLayout()
        CType(Me._picLancetta_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._picPot_3.SuspendLayout()
        Me._picPot_2.SuspendLayout()
        Me._picPot_1.SuspendLayout()
        CType(Me.picLedAlarm10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shpLedCom3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shpLedCom2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shpLedCom1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedGrigio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedGiallo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedVerde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedRosso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFondoscalaVolt600, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFondoscalaVolt300, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLedAlarm12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'HScroll2
        '
        Me.HScroll2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll2.Location = New System.Drawing.Point(97, 647)
        Me.HScroll2.Maximum = 108
        Me.HScroll2.Name = "HScroll2"
        Me.HScroll2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll2.Size = New System.Drawing.Size(174, 17)
        Me.HScroll2.TabIndex = 19
        Me.HScroll2.TabStop = True
        Me.HScroll2.Value = 50
        Me.HScroll2.Visible = False
        '
        'tmrComm
        '
        Me.tmrComm.Enabled = True
        '
        'SerialComm
        '
        Me.SerialComm.Enabled = True
        Me.SerialComm.Location = New System.Drawing.Point(0, 62)
        Me.SerialComm.Name = "SerialComm"
        Me.SerialComm.OcxState = CType(resources.GetObject("SerialComm.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SerialComm.Size = New System.Drawing.Size(38, 38)
        Me.SerialComm.TabIndex = 54
        '
        '_Menu_0
        '
        Me._Menu_0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuFile_0})
        Me.Menu_Renamed.SetIndex(Me._Menu_0, CType(0, Short))
        Me._Menu_0.Name = "_Menu_0"
        Me._Menu_0.Size = New System.Drawing.Size(40, 20)
        Me._Menu_0.Text = "&File"
        '
        '_MenuFile_0
        '
        Me._MenuFile_0.Image = CType(resources.GetObject("_MenuFile_0.Image"), System.Drawing.Image)
        Me.MenuFile.SetIndex(Me._MenuFile_0, CType(0, Short))
        Me._MenuFile_0.Name = "_MenuFile_0"
        Me._MenuFile_0.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me._MenuFile_0.Size = New System.Drawing.Size(150, 22)
        Me._MenuFile_0.Text = "E&xit"
        '
        '_Menu_1
        '
        Me._Menu_1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuSettings_0, Me._MenuSettings_1, Me._MenuSettings_2, Me._MenuSettings_5, Me._MenuSettings_3, Me._MenuSettings_4})
        Me.Menu_Renamed.SetIndex(Me._Menu_1, CType(1, Short))
        Me._Menu_1.Name = "_Menu_1"
        Me._Menu_1.Size = New System.Drawing.Size(66, 20)
        Me._Menu_1.Text = "&Settings"
        '
        '_MenuSettings_0
        '
        Me._MenuSettings_0.Image = CType(resources.GetObject("_MenuSettings_0.Image"), System.Drawing.Image)
        Me.MenuSettings.SetIndex(Me._MenuSettings_0, CType(0, Short))
        Me._MenuSettings_0.Name = "_MenuSettings_0"
        Me._MenuSettings_0.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me._MenuSettings_0.Size = New System.Drawing.Size(221, 22)
        Me._MenuSettings_0.Text = "&Potentiometers"
        '
        '_MenuSettings_1
        '
        Me._MenuSettings_1.Image = CType(resources.GetObject("_MenuSettings_1.Image"), System.Drawing.Image)
        Me.MenuSettings.SetIndex(Me._MenuSettings_1, CType(1, Short))
        Me._MenuSettings_1.Name = "_MenuSettings_1"
        Me._MenuSettings_1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me._MenuSettings_1.Size = New System.Drawing.Size(221, 22)
        Me._MenuSettings_1.Text = "&APO"
        '
        '_MenuSettings_2
        '
        Me._MenuSettings_2.Image = CType(resources.GetObject("_MenuSettings_2.Image"), System.Drawing.Image)
        Me.MenuSettings.SetIndex(Me._MenuSettings_2, CType(2, Short))
        Me._MenuSettings_2.Name = "_MenuSettings_2"
        Me._MenuSettings_2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me._MenuSettings_2.Size = New System.Drawing.Size(221, 22)
        Me._MenuSettings_2.Text = "Ad&vanced"
        '
        '_MenuSettings_5
        '
        Me._MenuSettings_5.Image = CType(resources.GetObject("_MenuSettings_5.Image"), System.Drawing.Image)
        Me._MenuSettings_5.Name = "_MenuSettings_5"
        Me._MenuSettings_5.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me._MenuSettings_5.Size = New System.Drawing.Size(221, 22)
        Me._MenuSettings_5.Text = "&UFLO and LAMS"
        '
        '_MenuSettings_3
        '
        Me._MenuSettings_3.Image = CType(resources.GetObject("_MenuSettings_3.Image"), System.Drawing.Image)
        Me.MenuSettings.SetIndex(Me._MenuSettings_3, CType(3, Short))
        Me._MenuSettings_3.Name = "_MenuSettings_3"
        Me._MenuSettings_3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me._MenuSettings_3.Size = New System.Drawing.Size(221, 22)
        Me._MenuSettings_3.Text = "&COM Port"
        '
        '_MenuSettings_4
        '
        Me._MenuSettings_4.Image = CType(resources.GetObject("_MenuSettings_4.Image"), System.Drawing.Image)
        Me._MenuSettings_4.Name = "_MenuSettings_4"
        Me._MenuSettings_4.Size = New System.Drawing.Size(221, 22)
        Me._MenuSettings_4.Text = "Modify Password"
        '
        '_Menu_3
        '
        Me._Menu_3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuHelp_0, Me._MenuHelp_1})
        Me.Menu_Renamed.SetIndex(Me._Menu_3, CType(3, Short))
        Me._Menu_3.Name = "_Menu_3"
        Me._Menu_3.Size = New System.Drawing.Size(45, 20)
        Me._Menu_3.Text = "&Help"
        '
        '_MenuHelp_0
        '
        Me._MenuHelp_0.Image = CType(resources.GetObject("_MenuHelp_0.Image"), System.Drawing.Image)
        Me.MenuHelp.SetIndex(Me._MenuHelp_0, CType(0, Short))
        Me._MenuHelp_0.Name = "_MenuHelp_0"
        Me._MenuHelp_0.Size = New System.Drawing.Size(109, 22)
        Me._MenuHelp_0.Text = "Help"
        '
        '_MenuHelp_1
        '
        Me.MenuHelp.SetIndex(Me._MenuHelp_1, CType(1, Short))
        Me._MenuHelp_1.Name = "_MenuHelp_1"
        Me._MenuHelp_1.Size = New System.Drawing.Size(109, 22)
        Me._MenuHelp_1.Text = "About"
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Menu_0, Me._Menu_1, Me._Menu_2, Me._Menu_3})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(822, 24)
        Me.MainMenu1.TabIndex = 65
        Me.MainMenu1.Visible = False
        '
        '_Menu_2
        '
        Me._Menu_2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Upload, Me.Download})
        Me._Menu_2.Name = "_Menu_2"
        Me._Menu_2.Size = New System.Drawing.Size(58, 20)
        Me._Menu_2.Text = "&Up/Dw"
        '
        'Upload
        '
        Me.Upload.Image = CType(resources.GetObject("Upload.Image"), System.Drawing.Image)
        Me.Upload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Upload.Name = "Upload"
        Me.Upload.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.Upload.Size = New System.Drawing.Size(186, 22)
        Me.Upload.Text = "Upload"
        '
        'Download
        '
        Me.Download.Image = CType(resources.GetObject("Download.Image"), System.Drawing.Image)
        Me.Download.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Download.Name = "Download"
        Me.Download.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Download.Size = New System.Drawing.Size(186, 22)
        Me.Download.Text = "Download"
        '
        'HScroll3
        '
        Me.HScroll3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll3.Location = New System.Drawing.Point(109, 680)
        Me.HScroll3.Maximum = 610
        Me.HScroll3.Name = "HScroll3"
        Me.HScroll3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll3.Size = New System.Drawing.Size(172, 15)
        Me.HScroll3.TabIndex = 24
        Me.HScroll3.TabStop = True
        Me.HScroll3.Value = 50
        Me.HScroll3.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(835, 603)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(186, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 71
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'lblVOLT
        '
        Me.lblVOLT.BackColor = System.Drawing.Color.Gainsboro
        Me.lblVOLT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVOLT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVOLT.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVOLT.ForeColor = System.Drawing.Color.Black
        Me.lblVOLT.Location = New System.Drawing.Point(238, 209)
        Me.lblVOLT.Name = "lblVOLT"
        Me.lblVOLT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVOLT.Size = New System.Drawing.Size(135, 36)
        Me.lblVOLT.TabIndex = 21
        Me.lblVOLT.Text = " 0"
        Me.lblVOLT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picGouge1
        '
        Me.picGouge1.BackgroundImage = CType(resources.GetObject("picGouge1.BackgroundImage"), System.Drawing.Image)
        Me.picGouge1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGouge1.ErrorImage = CType(resources.GetObject("picGouge1.ErrorImage"), System.Drawing.Image)
        Me.picGouge1.Location = New System.Drawing.Point(238, 110)
        Me.picGouge1.Name = "picGouge1"
        Me.picGouge1.Size = New System.Drawing.Size(135, 60)
        Me.picGouge1.TabIndex = 69
        Me.picGouge1.TabStop = False
        '
        'lblHertz
        '
        Me.lblHertz.BackColor = System.Drawing.Color.Gainsboro
        Me.lblHertz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHertz.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHertz.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHertz.ForeColor = System.Drawing.Color.Black
        Me.lblHertz.Location = New System.Drawing.Point(238, 428)
        Me.lblHertz.Name = "lblHertz"
        Me.lblHertz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHertz.Size = New System.Drawing.Size(135, 36)
        Me.lblHertz.TabIndex = 42
        Me.lblHertz.Text = " 0"
        Me.lblHertz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(247, 399)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 24)
        Me.Label3.TabIndex = 71
        Me.Label3.Text = "HERTZ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picGouge2
        '
        Me.picGouge2.BackgroundImage = CType(resources.GetObject("picGouge2.BackgroundImage"), System.Drawing.Image)
        Me.picGouge2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGouge2.ErrorImage = Nothing
        Me.picGouge2.Location = New System.Drawing.Point(238, 329)
        Me.picGouge2.Name = "picGouge2"
        Me.picGouge2.Size = New System.Drawing.Size(135, 60)
        Me.picGouge2.TabIndex = 70
        Me.picGouge2.TabStop = False
        '
        'picGrafico3
        '
        Me.picGrafico3.BackColor = System.Drawing.Color.Gainsboro
        Me.picGrafico3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGrafico3.Location = New System.Drawing.Point(420, 521)
        Me.picGrafico3.Name = "picGrafico3"
        Me.picGrafico3.Size = New System.Drawing.Size(360, 155)
        Me.picGrafico3.TabIndex = 80
        Me.picGrafico3.TabStop = False
        '
        'lblScala3
        '
        Me.lblScala3.BackColor = System.Drawing.Color.Transparent
        Me.lblScala3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala3.ForeColor = System.Drawing.Color.White
        Me.lblScala3.Location = New System.Drawing.Point(420, 678)
        Me.lblScala3.Name = "lblScala3"
        Me.lblScala3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala3.Size = New System.Drawing.Size(377, 15)
        Me.lblScala3.TabIndex = 81
        '
        'picGrafico1
        '
        Me.picGrafico1.BackColor = System.Drawing.Color.Gainsboro
        Me.picGrafico1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGrafico1.Location = New System.Drawing.Point(420, 110)
        Me.picGrafico1.Name = "picGrafico1"
        Me.picGrafico1.Size = New System.Drawing.Size(360, 155)
        Me.picGrafico1.TabIndex = 82
        Me.picGrafico1.TabStop = False
        '
        'lblScala1
        '
        Me.lblScala1.BackColor = System.Drawing.Color.Transparent
        Me.lblScala1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala1.ForeColor = System.Drawing.Color.White
        Me.lblScala1.Location = New System.Drawing.Point(420, 267)
        Me.lblScala1.Name = "lblScala1"
        Me.lblScala1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala1.Size = New System.Drawing.Size(373, 15)
        Me.lblScala1.TabIndex = 83
        '
        'lblScala2
        '
        Me.lblScala2.BackColor = System.Drawing.Color.Transparent
        Me.lblScala2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala2.ForeColor = System.Drawing.Color.White
        Me.lblScala2.Location = New System.Drawing.Point(420, 475)
        Me.lblScala2.Name = "lblScala2"
        Me.lblScala2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala2.Size = New System.Drawing.Size(377, 15)
        Me.lblScala2.TabIndex = 85
        '
        'picGrafico2
        '
        Me.picGrafico2.BackColor = System.Drawing.Color.Gainsboro
        Me.picGrafico2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGrafico2.Location = New System.Drawing.Point(420, 317)
        Me.picGrafico2.Name = "picGrafico2"
        Me.picGrafico2.Size = New System.Drawing.Size(360, 155)
        Me.picGrafico2.TabIndex = 84
        Me.picGrafico2.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(245, 179)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 24)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "VOLT"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAmp
        '
        Me.lblAmp.BackColor = System.Drawing.Color.Gainsboro
        Me.lblAmp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAmp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAmp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblAmp.Location = New System.Drawing.Point(247, 552)
        Me.lblAmp.Name = "lblAmp"
        Me.lblAmp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAmp.Size = New System.Drawing.Size(120, 38)
        Me.lblAmp.TabIndex = 87
        Me.lblAmp.Text = " 0 %"
        Me.lblAmp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(217, 521)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 30)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Excitation Limit"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPot4
        '
        Me.lblPot4.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPot4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPot4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPot4.ForeColor = System.Drawing.Color.Black
        Me.lblPot4.Location = New System.Drawing.Point(30, 225)
        Me.lblPot4.Name = "lblPot4"
        Me.lblPot4.Size = New System.Drawing.Size(51, 29)
        Me.lblPot4.TabIndex = 100
        Me.lblPot4.Text = " 0 %"
        Me.lblPot4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPot2
        '
        Me.lblPot2.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPot2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPot2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPot2.ForeColor = System.Drawing.Color.Black
        Me.lblPot2.Location = New System.Drawing.Point(30, 147)
        Me.lblPot2.Name = "lblPot2"
        Me.lblPot2.Size = New System.Drawing.Size(51, 29)
        Me.lblPot2.TabIndex = 98
        Me.lblPot2.Text = "0 %"
        Me.lblPot2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPot3
        '
        Me.lblPot3.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPot3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPot3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPot3.ForeColor = System.Drawing.Color.Black
        Me.lblPot3.Location = New System.Drawing.Point(30, 186)
        Me.lblPot3.Name = "lblPot3"
        Me.lblPot3.Size = New System.Drawing.Size(51, 29)
        Me.lblPot3.TabIndex = 99
        Me.lblPot3.Text = "0 %"
        Me.lblPot3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_picLancetta_1
        '
        Me._picLancetta_1.BackColor = System.Drawing.Color.Transparent
        Me._picLancetta_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picLancetta_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picLancetta_1.Image = CType(resources.GetObject("_picLancetta_1.Image"), System.Drawing.Image)
        Me._picLancetta_1.Location = New System.Drawing.Point(0, 0)
        Me._picLancetta_1.Name = "_picLancetta_1"
        Me._picLancetta_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picLancetta_1.Size = New System.Drawing.Size(350, 350)
        Me._picLancetta_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me._picLancetta_1.TabIndex = 13
        Me._picLancetta_1.TabStop = False
        '
        'lblPot1
        '
        Me.lblPot1.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPot1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPot1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPot1.ForeColor = System.Drawing.Color.Black
        Me.lblPot1.Location = New System.Drawing.Point(30, 108)
        Me.lblPot1.Name = "lblPot1"
        Me.lblPot1.Size = New System.Drawing.Size(51, 29)
        Me.lblPot1.TabIndex = 97
        Me.lblPot1.Text = "0 %"
        Me.lblPot1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_picLancetta_3
        '
        Me._picLancetta_3.BackColor = System.Drawing.Color.Transparent
        Me._picLancetta_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picLancetta_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picLancetta_3.Image = CType(resources.GetObject("_picLancetta_3.Image"), System.Drawing.Image)
        Me._picLancetta_3.Location = New System.Drawing.Point(0, 0)
        Me._picLancetta_3.Name = "_picLancetta_3"
        Me._picLancetta_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picLancetta_3.Size = New System.Drawing.Size(350, 350)
        Me._picLancetta_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me._picLancetta_3.TabIndex = 17
        Me._picLancetta_3.TabStop = False
        '
        '_picLancetta_2
        '
        Me._picLancetta_2.BackColor = System.Drawing.Color.Transparent
        Me._picLancetta_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picLancetta_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picLancetta_2.Image = CType(resources.GetObject("_picLancetta_2.Image"), System.Drawing.Image)
        Me._picLancetta_2.Location = New System.Drawing.Point(0, 0)
        Me._picLancetta_2.Name = "_picLancetta_2"
        Me._picLancetta_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picLancetta_2.Size = New System.Drawing.Size(350, 350)
        Me._picLancetta_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me._picLancetta_2.TabIndex = 15
        Me._picLancetta_2.TabStop = False
        '
        '_picPot_0
        '
        Me._picPot_0.BackColor = System.Drawing.SystemColors.Control
        Me._picPot_0.BackgroundImage = CType(resources.GetObject("_picPot_0.BackgroundImage"), System.Drawing.Image)
        Me._picPot_0.Controls.Add(Me._picLancetta_0)
        Me._picPot_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPot_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picPot_0.Location = New System.Drawing.Point(137, 105)
        Me._picPot_0.Name = "_picPot_0"
        Me._picPot_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPot_0.Size = New System.Drawing.Size(35, 35)
        Me._picPot_0.TabIndex = 89
        Me._picPot_0.TabStop = True
        '
        '_picLancetta_0
        '
        Me._picLancetta_0.BackColor = System.Drawing.Color.Transparent
        Me._picLancetta_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picLancetta_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picLancetta_0.Image = CType(resources.GetObject("_picLancetta_0.Image"), System.Drawing.Image)
        Me._picLancetta_0.Location = New System.Drawing.Point(0, 0)
        Me._picLancetta_0.Margin = New System.Windows.Forms.Padding(0)
        Me._picLancetta_0.Name = "_picLancetta_0"
        Me._picLancetta_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picLancetta_0.Size = New System.Drawing.Size(350, 350)
        Me._picLancetta_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me._picLancetta_0.TabIndex = 11
        Me._picLancetta_0.TabStop = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(87, 230)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(47, 18)
        Me.Label27.TabIndex = 96
        Me.Label27.Text = "AMP"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_picPot_3
        '
        Me._picPot_3.BackColor = System.Drawing.SystemColors.Control
        Me._picPot_3.BackgroundImage = CType(resources.GetObject("_picPot_3.BackgroundImage"), System.Drawing.Image)
        Me._picPot_3.Controls.Add(Me._picLancetta_3)
        Me._picPot_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPot_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picPot_3.Location = New System.Drawing.Point(138, 222)
        Me._picPot_3.Name = "_picPot_3"
        Me._picPot_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPot_3.Size = New System.Drawing.Size(35, 35)
        Me._picPot_3.TabIndex = 92
        Me._picPot_3.TabStop = True
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(87, 191)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(41, 18)
        Me.Label28.TabIndex = 95
        Me.Label28.Text = "Hz"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_picPot_2
        '
        Me._picPot_2.BackColor = System.Drawing.SystemColors.Control
        Me._picPot_2.BackgroundImage = CType(resources.GetObject("_picPot_2.BackgroundImage"), System.Drawing.Image)
        Me._picPot_2.Controls.Add(Me._picLancetta_2)
        Me._picPot_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPot_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picPot_2.Location = New System.Drawing.Point(138, 183)
        Me._picPot_2.Name = "_picPot_2"
        Me._picPot_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPot_2.Size = New System.Drawing.Size(35, 35)
        Me._picPot_2.TabIndex = 91
        Me._picPot_2.TabStop = True
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(79, 152)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(56, 18)
        Me.Label29.TabIndex = 94
        Me.Label29.Text = "STAB"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_picPot_1
        '
        Me._picPot_1.BackColor = System.Drawing.SystemColors.Control
        Me._picPot_1.BackgroundImage = CType(resources.GetObject("_picPot_1.BackgroundImage"), System.Drawing.Image)
        Me._picPot_1.Controls.Add(Me._picLancetta_1)
        Me._picPot_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPot_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picPot_1.Location = New System.Drawing.Point(137, 144)
        Me._picPot_1.Name = "_picPot_1"
        Me._picPot_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPot_1.Size = New System.Drawing.Size(35, 35)
        Me._picPot_1.TabIndex = 90
        Me._picPot_1.TabStop = True
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(84, 113)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(50, 18)
        Me.Label30.TabIndex = 93
        Me.Label30.Text = "VOLT"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(31, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(142, 14)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Potentiometers"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picLedAlarm10
        '
        Me.picLedAlarm10.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm10.Location = New System.Drawing.Point(30, 491)
        Me.picLedAlarm10.Name = "picLedAlarm10"
        Me.picLedAlarm10.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm10.TabIndex = 121
        Me.picLedAlarm10.TabStop = False
        '
        'picLedAlarm9
        '
        Me.picLedAlarm9.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm9.Location = New System.Drawing.Point(30, 473)
        Me.picLedAlarm9.Name = "picLedAlarm9"
        Me.picLedAlarm9.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm9.TabIndex = 120
        Me.picLedAlarm9.TabStop = False
        '
        'picLedAlarm8
        '
        Me.picLedAlarm8.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm8.Location = New System.Drawing.Point(30, 455)
        Me.picLedAlarm8.Name = "picLedAlarm8"
        Me.picLedAlarm8.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm8.TabIndex = 119
        Me.picLedAlarm8.TabStop = False
        '
        'picLedAlarm7
        '
        Me.picLedAlarm7.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm7.Location = New System.Drawing.Point(30, 417)
        Me.picLedAlarm7.Name = "picLedAlarm7"
        Me.picLedAlarm7.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm7.TabIndex = 118
        Me.picLedAlarm7.TabStop = False
        '
        'picLedAlarm6
        '
        Me.picLedAlarm6.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm6.Location = New System.Drawing.Point(30, 398)
        Me.picLedAlarm6.Name = "picLedAlarm6"
        Me.picLedAlarm6.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm6.TabIndex = 117
        Me.picLedAlarm6.TabStop = False
        '
        'picLedAlarm5
        '
        Me.picLedAlarm5.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm5.Location = New System.Drawing.Point(30, 379)
        Me.picLedAlarm5.Name = "picLedAlarm5"
        Me.picLedAlarm5.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm5.TabIndex = 116
        Me.picLedAlarm5.TabStop = False
        '
        'picLedAlarm4
        '
        Me.picLedAlarm4.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm4.Location = New System.Drawing.Point(30, 360)
        Me.picLedAlarm4.Name = "picLedAlarm4"
        Me.picLedAlarm4.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm4.TabIndex = 115
        Me.picLedAlarm4.TabStop = False
        '
        'picLedAlarm3
        '
        Me.picLedAlarm3.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm3.Location = New System.Drawing.Point(30, 341)
        Me.picLedAlarm3.Name = "picLedAlarm3"
        Me.picLedAlarm3.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm3.TabIndex = 114
        Me.picLedAlarm3.TabStop = False
        '
        'picLedAlarm2
        '
        Me.picLedAlarm2.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm2.Location = New System.Drawing.Point(30, 322)
        Me.picLedAlarm2.Name = "picLedAlarm2"
        Me.picLedAlarm2.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm2.TabIndex = 113
        Me.picLedAlarm2.TabStop = False
        '
        'picLedAlarm1
        '
        Me.picLedAlarm1.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm1.Location = New System.Drawing.Point(30, 303)
        Me.picLedAlarm1.Name = "picLedAlarm1"
        Me.picLedAlarm1.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm1.TabIndex = 112
        Me.picLedAlarm1.TabStop = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(50, 493)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(122, 18)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "Shutdown"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(50, 475)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(99, 18)
        Me.Label19.TabIndex = 110
        Me.Label19.Text = "Stop"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(50, 456)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(123, 18)
        Me.Label18.TabIndex = 109
        Me.Label18.Text = "System OK"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(50, 418)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(122, 18)
        Me.Label17.TabIndex = 108
        Me.Label17.Text = "Over Speed"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(50, 399)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(123, 18)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "Under Speed"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(50, 380)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(122, 18)
        Me.Label12.TabIndex = 106
        Me.Label12.Text = "Over Excitation"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(50, 361)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(122, 18)
        Me.Label11.TabIndex = 105
        Me.Label11.Text = "Short Circuit"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(50, 342)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(123, 18)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "Under Voltage"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(50, 323)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(133, 18)
        Me.Label14.TabIndex = 103
        Me.Label14.Text = "Over Voltage"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(50, 304)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(133, 18)
        Me.Label15.TabIndex = 102
        Me.Label15.Text = "Eeprom Error"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(31, 282)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(142, 14)
        Me.Label9.TabIndex = 122
        Me.Label9.Text = "Alarms"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHours
        '
        Me.lblHours.BackColor = System.Drawing.Color.Gainsboro
        Me.lblHours.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHours.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHours.ForeColor = System.Drawing.Color.Black
        Me.lblHours.Location = New System.Drawing.Point(30, 533)
        Me.lblHours.Name = "lblHours"
        Me.lblHours.Size = New System.Drawing.Size(142, 28)
        Me.lblHours.TabIndex = 124
        Me.lblHours.Text = "00:00:00"
        Me.lblHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdHours
        '
        Me.cmdHours.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdHours.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdHours.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHours.Location = New System.Drawing.Point(178, 533)
        Me.cmdHours.Name = "cmdHours"
        Me.cmdHours.Size = New System.Drawing.Size(26, 29)
        Me.cmdHours.TabIndex = 123
        Me.cmdHours.Text = "Update"
        Me.cmdHours.UseVisualStyleBackColor = True
        Me.cmdHours.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(31, 513)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(142, 14)
        Me.Label10.TabIndex = 125
        Me.Label10.Text = "Running Hours"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shpLedCom3
        '
        Me.shpLedCom3.BackColor = System.Drawing.Color.Transparent
        Me.shpLedCom3.Location = New System.Drawing.Point(30, 626)
        Me.shpLedCom3.Name = "shpLedCom3"
        Me.shpLedCom3.Size = New System.Drawing.Size(16, 16)
        Me.shpLedCom3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.shpLedCom3.TabIndex = 133
        Me.shpLedCom3.TabStop = False
        '
        'shpLedCom2
        '
        Me.shpLedCom2.BackColor = System.Drawing.Color.Transparent
        Me.shpLedCom2.Location = New System.Drawing.Point(30, 608)
        Me.shpLedCom2.Name = "shpLedCom2"
        Me.shpLedCom2.Size = New System.Drawing.Size(16, 16)
        Me.shpLedCom2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.shpLedCom2.TabIndex = 132
        Me.shpLedCom2.TabStop = False
        '
        'shpLedCom1
        '
        Me.shpLedCom1.BackColor = System.Drawing.Color.Transparent
        Me.shpLedCom1.Location = New System.Drawing.Point(30, 589)
        Me.shpLedCom1.Name = "shpLedCom1"
        Me.shpLedCom1.Size = New System.Drawing.Size(16, 16)
        Me.shpLedCom1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.shpLedCom1.TabIndex = 131
        Me.shpLedCom1.TabStop = False
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Gainsboro
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.Black
        Me.lblAddress.Location = New System.Drawing.Point(30, 667)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(67, 28)
        Me.lblAddress.TabIndex = 130
        Me.lblAddress.Text = "Add : xx"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdComm
        '
        Me.cmdComm.BackColor = System.Drawing.Color.LightGray
        Me.cmdComm.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdComm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComm.Location = New System.Drawing.Point(97, 667)
        Me.cmdComm.Name = "cmdComm"
        Me.cmdComm.Size = New System.Drawing.Size(82, 29)
        Me.cmdComm.TabIndex = 129
        Me.cmdComm.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(50, 627)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(122, 18)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "Com ERROR"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(50, 609)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(101, 18)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "Com STAT"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(50, 590)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(99, 18)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "Connected"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(31, 569)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(142, 14)
        Me.Label21.TabIndex = 134
        Me.Label21.Text = "Communications"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picLedGrigio
        '
        Me.picLedGrigio.BackColor = System.Drawing.Color.Transparent
        Me.picLedGrigio.Image = CType(resources.GetObject("picLedGrigio.Image"), System.Drawing.Image)
        Me.picLedGrigio.Location = New System.Drawing.Point(835, 566)
        Me.picLedGrigio.Name = "picLedGrigio"
        Me.picLedGrigio.Size = New System.Drawing.Size(16, 16)
        Me.picLedGrigio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedGrigio.TabIndex = 135
        Me.picLedGrigio.TabStop = False
        Me.picLedGrigio.Visible = False
        '
        'picLedGiallo
        '
        Me.picLedGiallo.BackColor = System.Drawing.Color.Transparent
        Me.picLedGiallo.Image = CType(resources.GetObject("picLedGiallo.Image"), System.Drawing.Image)
        Me.picLedGiallo.Location = New System.Drawing.Point(835, 544)
        Me.picLedGiallo.Name = "picLedGiallo"
        Me.picLedGiallo.Size = New System.Drawing.Size(16, 16)
        Me.picLedGiallo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedGiallo.TabIndex = 136
        Me.picLedGiallo.TabStop = False
        Me.picLedGiallo.Visible = False
        '
        'picLedVerde
        '
        Me.picLedVerde.BackColor = System.Drawing.Color.Transparent
        Me.picLedVerde.Image = CType(resources.GetObject("picLedVerde.Image"), System.Drawing.Image)
        Me.picLedVerde.Location = New System.Drawing.Point(835, 522)
        Me.picLedVerde.Name = "picLedVerde"
        Me.picLedVerde.Size = New System.Drawing.Size(16, 16)
        Me.picLedVerde.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedVerde.TabIndex = 137
        Me.picLedVerde.TabStop = False
        Me.picLedVerde.Visible = False
        '
        'picLedRosso
        '
        Me.picLedRosso.BackColor = System.Drawing.Color.Transparent
        Me.picLedRosso.Image = CType(resources.GetObject("picLedRosso.Image"), System.Drawing.Image)
        Me.picLedRosso.Location = New System.Drawing.Point(835, 500)
        Me.picLedRosso.Name = "picLedRosso"
        Me.picLedRosso.Size = New System.Drawing.Size(16, 16)
        Me.picLedRosso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedRosso.TabIndex = 138
        Me.picLedRosso.TabStop = False
        Me.picLedRosso.Visible = False
        '
        'lblScala1A
        '
        Me.lblScala1A.BackColor = System.Drawing.Color.Transparent
        Me.lblScala1A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala1A.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala1A.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala1A.ForeColor = System.Drawing.Color.White
        Me.lblScala1A.Location = New System.Drawing.Point(394, 253)
        Me.lblScala1A.Name = "lblScala1A"
        Me.lblScala1A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala1A.Size = New System.Drawing.Size(25, 15)
        Me.lblScala1A.TabIndex = 140
        Me.lblScala1A.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala1B
        '
        Me.lblScala1B.BackColor = System.Drawing.Color.Transparent
        Me.lblScala1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala1B.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala1B.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala1B.ForeColor = System.Drawing.Color.White
        Me.lblScala1B.Location = New System.Drawing.Point(394, 229)
        Me.lblScala1B.Name = "lblScala1B"
        Me.lblScala1B.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala1B.Size = New System.Drawing.Size(25, 15)
        Me.lblScala1B.TabIndex = 141
        Me.lblScala1B.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala1C
        '
        Me.lblScala1C.BackColor = System.Drawing.Color.Transparent
        Me.lblScala1C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala1C.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala1C.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala1C.ForeColor = System.Drawing.Color.White
        Me.lblScala1C.Location = New System.Drawing.Point(394, 204)
        Me.lblScala1C.Name = "lblScala1C"
        Me.lblScala1C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala1C.Size = New System.Drawing.Size(25, 15)
        Me.lblScala1C.TabIndex = 142
        Me.lblScala1C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala1D
        '
        Me.lblScala1D.BackColor = System.Drawing.Color.Transparent
        Me.lblScala1D.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala1D.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala1D.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala1D.ForeColor = System.Drawing.Color.White
        Me.lblScala1D.Location = New System.Drawing.Point(394, 179)
        Me.lblScala1D.Name = "lblScala1D"
        Me.lblScala1D.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala1D.Size = New System.Drawing.Size(25, 15)
        Me.lblScala1D.TabIndex = 143
        Me.lblScala1D.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala1E
        '
        Me.lblScala1E.BackColor = System.Drawing.Color.Transparent
        Me.lblScala1E.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala1E.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala1E.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala1E.ForeColor = System.Drawing.Color.White
        Me.lblScala1E.Location = New System.Drawing.Point(394, 154)
        Me.lblScala1E.Name = "lblScala1E"
        Me.lblScala1E.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala1E.Size = New System.Drawing.Size(25, 15)
        Me.lblScala1E.TabIndex = 144
        Me.lblScala1E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala2E
        '
        Me.lblScala2E.BackColor = System.Drawing.Color.Transparent
        Me.lblScala2E.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala2E.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala2E.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala2E.ForeColor = System.Drawing.Color.White
        Me.lblScala2E.Location = New System.Drawing.Point(389, 361)
        Me.lblScala2E.Name = "lblScala2E"
        Me.lblScala2E.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala2E.Size = New System.Drawing.Size(30, 15)
        Me.lblScala2E.TabIndex = 149
        Me.lblScala2E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala2D
        '
        Me.lblScala2D.BackColor = System.Drawing.Color.Transparent
        Me.lblScala2D.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala2D.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala2D.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala2D.ForeColor = System.Drawing.Color.White
        Me.lblScala2D.Location = New System.Drawing.Point(389, 386)
        Me.lblScala2D.Name = "lblScala2D"
        Me.lblScala2D.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala2D.Size = New System.Drawing.Size(30, 15)
        Me.lblScala2D.TabIndex = 148
        Me.lblScala2D.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala2C
        '
        Me.lblScala2C.BackColor = System.Drawing.Color.Transparent
        Me.lblScala2C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala2C.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala2C.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala2C.ForeColor = System.Drawing.Color.White
        Me.lblScala2C.Location = New System.Drawing.Point(389, 411)
        Me.lblScala2C.Name = "lblScala2C"
        Me.lblScala2C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala2C.Size = New System.Drawing.Size(30, 15)
        Me.lblScala2C.TabIndex = 147
        Me.lblScala2C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala2B
        '
        Me.lblScala2B.BackColor = System.Drawing.Color.Transparent
        Me.lblScala2B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala2B.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala2B.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala2B.ForeColor = System.Drawing.Color.White
        Me.lblScala2B.Location = New System.Drawing.Point(389, 436)
        Me.lblScala2B.Name = "lblScala2B"
        Me.lblScala2B.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala2B.Size = New System.Drawing.Size(30, 15)
        Me.lblScala2B.TabIndex = 146
        Me.lblScala2B.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala2A
        '
        Me.lblScala2A.BackColor = System.Drawing.Color.Transparent
        Me.lblScala2A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala2A.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala2A.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala2A.ForeColor = System.Drawing.Color.White
        Me.lblScala2A.Location = New System.Drawing.Point(389, 461)
        Me.lblScala2A.Name = "lblScala2A"
        Me.lblScala2A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala2A.Size = New System.Drawing.Size(30, 15)
        Me.lblScala2A.TabIndex = 145
        Me.lblScala2A.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala3E
        '
        Me.lblScala3E.BackColor = System.Drawing.Color.Transparent
        Me.lblScala3E.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala3E.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala3E.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblScala3E.ForeColor = System.Drawing.Color.White
        Me.lblScala3E.Location = New System.Drawing.Point(389, 565)
        Me.lblScala3E.Name = "lblScala3E"
        Me.lblScala3E.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala3E.Size = New System.Drawing.Size(30, 15)
        Me.lblScala3E.TabIndex = 154
        Me.lblScala3E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala3D
        '
        Me.lblScala3D.BackColor = System.Drawing.Color.Transparent
        Me.lblScala3D.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala3D.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala3D.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblScala3D.ForeColor = System.Drawing.Color.White
        Me.lblScala3D.Location = New System.Drawing.Point(389, 590)
        Me.lblScala3D.Name = "lblScala3D"
        Me.lblScala3D.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala3D.Size = New System.Drawing.Size(30, 15)
        Me.lblScala3D.TabIndex = 153
        Me.lblScala3D.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala3C
        '
        Me.lblScala3C.BackColor = System.Drawing.Color.Transparent
        Me.lblScala3C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala3C.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala3C.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblScala3C.ForeColor = System.Drawing.Color.White
        Me.lblScala3C.Location = New System.Drawing.Point(389, 615)
        Me.lblScala3C.Name = "lblScala3C"
        Me.lblScala3C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala3C.Size = New System.Drawing.Size(30, 15)
        Me.lblScala3C.TabIndex = 152
        Me.lblScala3C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala3B
        '
        Me.lblScala3B.BackColor = System.Drawing.Color.Transparent
        Me.lblScala3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala3B.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala3B.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblScala3B.ForeColor = System.Drawing.Color.White
        Me.lblScala3B.Location = New System.Drawing.Point(389, 640)
        Me.lblScala3B.Name = "lblScala3B"
        Me.lblScala3B.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala3B.Size = New System.Drawing.Size(30, 15)
        Me.lblScala3B.TabIndex = 151
        Me.lblScala3B.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala3A
        '
        Me.lblScala3A.BackColor = System.Drawing.Color.Transparent
        Me.lblScala3A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala3A.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala3A.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblScala3A.ForeColor = System.Drawing.Color.White
        Me.lblScala3A.Location = New System.Drawing.Point(389, 665)
        Me.lblScala3A.Name = "lblScala3A"
        Me.lblScala3A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala3A.Size = New System.Drawing.Size(30, 15)
        Me.lblScala3A.TabIndex = 150
        Me.lblScala3A.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(221, 604)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(167, 30)
        Me.Label22.TabIndex = 156
        Me.Label22.Text = "Real Excitation"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAmp1
        '
        Me.lblAmp1.BackColor = System.Drawing.Color.Gainsboro
        Me.lblAmp1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAmp1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAmp1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmp1.ForeColor = System.Drawing.Color.Black
        Me.lblAmp1.Location = New System.Drawing.Point(247, 635)
        Me.lblAmp1.Name = "lblAmp1"
        Me.lblAmp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAmp1.Size = New System.Drawing.Size(120, 38)
        Me.lblAmp1.TabIndex = 155
        Me.lblAmp1.Text = " 0 %"
        Me.lblAmp1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(389, 284)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(51, 15)
        Me.Button1.TabIndex = 157
        Me.Button1.Text = "SET-UP"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'lblScala2G
        '
        Me.lblScala2G.BackColor = System.Drawing.Color.Transparent
        Me.lblScala2G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala2G.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala2G.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala2G.ForeColor = System.Drawing.Color.White
        Me.lblScala2G.Location = New System.Drawing.Point(389, 311)
        Me.lblScala2G.Name = "lblScala2G"
        Me.lblScala2G.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala2G.Size = New System.Drawing.Size(30, 15)
        Me.lblScala2G.TabIndex = 158
        Me.lblScala2G.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala2F
        '
        Me.lblScala2F.BackColor = System.Drawing.Color.Transparent
        Me.lblScala2F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala2F.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala2F.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala2F.ForeColor = System.Drawing.Color.White
        Me.lblScala2F.Location = New System.Drawing.Point(389, 336)
        Me.lblScala2F.Name = "lblScala2F"
        Me.lblScala2F.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala2F.Size = New System.Drawing.Size(30, 15)
        Me.lblScala2F.TabIndex = 158
        Me.lblScala2F.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala1F
        '
        Me.lblScala1F.BackColor = System.Drawing.Color.Transparent
        Me.lblScala1F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala1F.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala1F.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala1F.ForeColor = System.Drawing.Color.White
        Me.lblScala1F.Location = New System.Drawing.Point(394, 129)
        Me.lblScala1F.Name = "lblScala1F"
        Me.lblScala1F.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala1F.Size = New System.Drawing.Size(25, 15)
        Me.lblScala1F.TabIndex = 159
        Me.lblScala1F.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala1G
        '
        Me.lblScala1G.BackColor = System.Drawing.Color.Transparent
        Me.lblScala1G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala1G.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala1G.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScala1G.ForeColor = System.Drawing.Color.White
        Me.lblScala1G.Location = New System.Drawing.Point(394, 104)
        Me.lblScala1G.Name = "lblScala1G"
        Me.lblScala1G.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala1G.Size = New System.Drawing.Size(25, 15)
        Me.lblScala1G.TabIndex = 160
        Me.lblScala1G.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala3G
        '
        Me.lblScala3G.BackColor = System.Drawing.Color.Transparent
        Me.lblScala3G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala3G.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala3G.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblScala3G.ForeColor = System.Drawing.Color.White
        Me.lblScala3G.Location = New System.Drawing.Point(389, 515)
        Me.lblScala3G.Name = "lblScala3G"
        Me.lblScala3G.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala3G.Size = New System.Drawing.Size(30, 15)
        Me.lblScala3G.TabIndex = 161
        Me.lblScala3G.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScala3F
        '
        Me.lblScala3F.BackColor = System.Drawing.Color.Transparent
        Me.lblScala3F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScala3F.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScala3F.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblScala3F.ForeColor = System.Drawing.Color.White
        Me.lblScala3F.Location = New System.Drawing.Point(389, 540)
        Me.lblScala3F.Name = "lblScala3F"
        Me.lblScala3F.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScala3F.Size = New System.Drawing.Size(30, 15)
        Me.lblScala3F.TabIndex = 161
        Me.lblScala3F.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picFondoscalaVolt600
        '
        Me.picFondoscalaVolt600.BackgroundImage = CType(resources.GetObject("picFondoscalaVolt600.BackgroundImage"), System.Drawing.Image)
        Me.picFondoscalaVolt600.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFondoscalaVolt600.ErrorImage = CType(resources.GetObject("picFondoscalaVolt600.ErrorImage"), System.Drawing.Image)
        Me.picFondoscalaVolt600.Location = New System.Drawing.Point(865, 105)
        Me.picFondoscalaVolt600.Name = "picFondoscalaVolt600"
        Me.picFondoscalaVolt600.Size = New System.Drawing.Size(135, 60)
        Me.picFondoscalaVolt600.TabIndex = 162
        Me.picFondoscalaVolt600.TabStop = False
        Me.picFondoscalaVolt600.Visible = False
        '
        'picFondoscalaVolt300
        '
        Me.picFondoscalaVolt300.BackgroundImage = CType(resources.GetObject("picFondoscalaVolt300.BackgroundImage"), System.Drawing.Image)
        Me.picFondoscalaVolt300.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFondoscalaVolt300.ErrorImage = CType(resources.GetObject("picFondoscalaVolt300.ErrorImage"), System.Drawing.Image)
        Me.picFondoscalaVolt300.Location = New System.Drawing.Point(865, 180)
        Me.picFondoscalaVolt300.Name = "picFondoscalaVolt300"
        Me.picFondoscalaVolt300.Size = New System.Drawing.Size(135, 60)
        Me.picFondoscalaVolt300.TabIndex = 162
        Me.picFondoscalaVolt300.TabStop = False
        Me.picFondoscalaVolt300.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Red
        Me.PictureBox3.Location = New System.Drawing.Point(370, 651)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 5)
        Me.PictureBox3.TabIndex = 163
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Lime
        Me.PictureBox4.Location = New System.Drawing.Point(370, 570)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(15, 5)
        Me.PictureBox4.TabIndex = 164
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(53, 27)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(727, 20)
        Me.txtData.TabIndex = 165
        Me.txtData.Visible = False
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Enabled = True
        Me.tmrRefresh.Interval = 500
        '
        'lblJpHz
        '
        Me.lblJpHz.BackColor = System.Drawing.Color.Gainsboro
        Me.lblJpHz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJpHz.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJpHz.ForeColor = System.Drawing.Color.Black
        Me.lblJpHz.Location = New System.Drawing.Point(318, 475)
        Me.lblJpHz.Name = "lblJpHz"
        Me.lblJpHz.Size = New System.Drawing.Size(87, 15)
        Me.lblJpHz.TabIndex = 166
        Me.lblJpHz.Text = "50Hz"
        Me.lblJpHz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picLedAlarm11
        '
        Me.picLedAlarm11.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm11.Location = New System.Drawing.Point(30, 436)
        Me.picLedAlarm11.Name = "picLedAlarm11"
        Me.picLedAlarm11.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm11.TabIndex = 168
        Me.picLedAlarm11.TabStop = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(50, 437)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(122, 18)
        Me.Label23.TabIndex = 167
        Me.Label23.Text = "Under excitation"
        '
        'picLedAlarm12
        '
        Me.picLedAlarm12.BackColor = System.Drawing.Color.Transparent
        Me.picLedAlarm12.Location = New System.Drawing.Point(30, 644)
        Me.picLedAlarm12.Name = "picLedAlarm12"
        Me.picLedAlarm12.Size = New System.Drawing.Size(16, 16)
        Me.picLedAlarm12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLedAlarm12.TabIndex = 170
        Me.picLedAlarm12.TabStop = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(50, 646)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(122, 18)
        Me.Label24.TabIndex = 169
        Me.Label24.Text = "DxR Data Error"
        '
        'lblTipo
        '
        Me.lblTipo.BackColor = System.Drawing.Color.Transparent
        Me.lblTipo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTipo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipo.Location = New System.Drawing.Point(144, 590)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTipo.Size = New System.Drawing.Size(39, 18)
        Me.lblTipo.TabIndex = 171
        '
        'lblMode
        '
        Me.lblMode.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.ForeColor = System.Drawing.Color.Black
        Me.lblMode.Location = New System.Drawing.Point(31, 57)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMode.Size = New System.Drawing.Size(142, 24)
        Me.lblMode.TabIndex = 173
        Me.lblMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picPotON
        '
        Me.picPotON.BackColor = System.Drawing.SystemColors.Control
        Me.picPotON.BackgroundImage = CType(resources.GetObject("picPotON.BackgroundImage"), System.Drawing.Image)
        Me.picPotON.Cursor = System.Windows.Forms.Cursors.Default
        Me.picPotON.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picPotON.Location = New System.Drawing.Point(169, 27)
        Me.picPotON.Name = "picPotON"
        Me.picPotON.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picPotON.Size = New System.Drawing.Size(35, 35)
        Me.picPotON.TabIndex = 174
        Me.picPotON.TabStop = True
        Me.picPotON.Visible = False
        '
        'picPotOFF
        '
        Me.picPotOFF.BackColor = System.Drawing.SystemColors.Control
        Me.picPotOFF.BackgroundImage = CType(resources.GetObject("picPotOFF.BackgroundImage"), System.Drawing.Image)
        Me.picPotOFF.Cursor = System.Windows.Forms.Cursors.Default
        Me.picPotOFF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picPotOFF.Location = New System.Drawing.Point(210, 27)
        Me.picPotOFF.Name = "picPotOFF"
        Me.picPotOFF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picPotOFF.Size = New System.Drawing.Size(35, 35)
        Me.picPotOFF.TabIndex = 175
        Me.picPotOFF.TabStop = True
        Me.picPotOFF.Visible = False
        '
        'optPotTags
        '
        Me.optPotTags.AutoSize = True
        Me.optPotTags.BackColor = System.Drawing.Color.Transparent
        Me.optPotTags.ForeColor = System.Drawing.Color.Black
        Me.optPotTags.Location = New System.Drawing.Point(124, 260)
        Me.optPotTags.Name = "optPotTags"
        Me.optPotTags.Size = New System.Drawing.Size(49, 17)
        Me.optPotTags.TabIndex = 178
        Me.optPotTags.TabStop = True
        Me.optPotTags.Text = "Tags"
        Me.optPotTags.UseVisualStyleBackColor = False
        '
        'optPotInt
        '
        Me.optPotInt.AutoSize = True
        Me.optPotInt.BackColor = System.Drawing.Color.Transparent
        Me.optPotInt.ForeColor = System.Drawing.Color.Black
        Me.optPotInt.Location = New System.Drawing.Point(79, 260)
        Me.optPotInt.Name = "optPotInt"
        Me.optPotInt.Size = New System.Drawing.Size(37, 17)
        Me.optPotInt.TabIndex = 177
        Me.optPotInt.TabStop = True
        Me.optPotInt.Text = "Int"
        Me.optPotInt.UseVisualStyleBackColor = False
        '
        'optPotPerc
        '
        Me.optPotPerc.AutoSize = True
        Me.optPotPerc.BackColor = System.Drawing.Color.Transparent
        Me.optPotPerc.ForeColor = System.Drawing.Color.Black
        Me.optPotPerc.Location = New System.Drawing.Point(30, 260)
        Me.optPotPerc.Name = "optPotPerc"
        Me.optPotPerc.Size = New System.Drawing.Size(33, 17)
        Me.optPotPerc.TabIndex = 176
        Me.optPotPerc.TabStop = True
        Me.optPotPerc.Text = "%"
        Me.optPotPerc.UseVisualStyleBackColor = False
        '
        'cmd1
        '
        Me.cmd1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1.Location = New System.Drawing.Point(-175, 490)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(120, 29)
        Me.cmd1.TabIndex = 179
        Me.cmd1.Text = "Apply"
        Me.cmd1.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label25.Location = New System.Drawing.Point(420, 266)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(24, 15)
        Me.Label25.TabIndex = 180
        Me.Label25.Text = "180"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label26.Location = New System.Drawing.Point(450, 266)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(24, 15)
        Me.Label26.TabIndex = 180
        Me.Label26.Text = "160"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label31.Location = New System.Drawing.Point(490, 266)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(24, 15)
        Me.Label31.TabIndex = 180
        Me.Label31.Text = "140"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label32.Location = New System.Drawing.Point(530, 266)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(24, 15)
        Me.Label32.TabIndex = 180
        Me.Label32.Text = "120"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label33.Location = New System.Drawing.Point(570, 266)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(24, 15)
        Me.Label33.TabIndex = 180
        Me.Label33.Text = "100"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label34.Location = New System.Drawing.Point(610, 266)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(24, 15)
        Me.Label34.TabIndex = 180
        Me.Label34.Text = "80"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label35.Location = New System.Drawing.Point(650, 266)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(24, 15)
        Me.Label35.TabIndex = 180
        Me.Label35.Text = "60"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label36.Location = New System.Drawing.Point(690, 266)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(24, 15)
        Me.Label36.TabIndex = 180
        Me.Label36.Text = "40"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label37.Location = New System.Drawing.Point(730, 266)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(24, 15)
        Me.Label37.TabIndex = 180
        Me.Label37.Text = "20"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label38.Location = New System.Drawing.Point(765, 266)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(24, 15)
        Me.Label38.TabIndex = 181
        Me.Label38.Text = "Sec."
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label39.Location = New System.Drawing.Point(765, 474)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(24, 15)
        Me.Label39.TabIndex = 191
        Me.Label39.Text = "Sec."
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label40.Location = New System.Drawing.Point(730, 474)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(24, 15)
        Me.Label40.TabIndex = 187
        Me.Label40.Text = "20"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label41.Location = New System.Drawing.Point(690, 474)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(24, 15)
        Me.Label41.TabIndex = 190
        Me.Label41.Text = "40"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label42.Location = New System.Drawing.Point(650, 474)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(24, 15)
        Me.Label42.TabIndex = 189
        Me.Label42.Text = "60"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label43.Location = New System.Drawing.Point(610, 474)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(24, 15)
        Me.Label43.TabIndex = 188
        Me.Label43.Text = "80"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label44.Location = New System.Drawing.Point(570, 474)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(24, 15)
        Me.Label44.TabIndex = 183
        Me.Label44.Text = "100"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label45.Location = New System.Drawing.Point(530, 474)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(24, 15)
        Me.Label45.TabIndex = 182
        Me.Label45.Text = "120"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label46.Location = New System.Drawing.Point(490, 474)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(24, 15)
        Me.Label46.TabIndex = 185
        Me.Label46.Text = "140"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label47.Location = New System.Drawing.Point(450, 474)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(24, 15)
        Me.Label47.TabIndex = 184
        Me.Label47.Text = "160"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label48.Location = New System.Drawing.Point(420, 474)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(24, 15)
        Me.Label48.TabIndex = 186
        Me.Label48.Text = "180"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label49.Location = New System.Drawing.Point(765, 677)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(24, 15)
        Me.Label49.TabIndex = 201
        Me.Label49.Text = "Sec."
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label50.Location = New System.Drawing.Point(730, 677)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(24, 15)
        Me.Label50.TabIndex = 197
        Me.Label50.Text = "20"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label51.Location = New System.Drawing.Point(690, 677)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(24, 15)
        Me.Label51.TabIndex = 200
        Me.Label51.Text = "40"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label52.Location = New System.Drawing.Point(650, 677)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(24, 15)
        Me.Label52.TabIndex = 199
        Me.Label52.Text = "60"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label53.Location = New System.Drawing.Point(610, 677)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(24, 15)
        Me.Label53.TabIndex = 198
        Me.Label53.Text = "80"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label54.Location = New System.Drawing.Point(570, 677)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(24, 15)
        Me.Label54.TabIndex = 193
        Me.Label54.Text = "100"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label55.Location = New System.Drawing.Point(530, 677)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(24, 15)
        Me.Label55.TabIndex = 192
        Me.Label55.Text = "120"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label56.Location = New System.Drawing.Point(490, 677)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(24, 15)
        Me.Label56.TabIndex = 195
        Me.Label56.Text = "140"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label57.Location = New System.Drawing.Point(450, 677)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(24, 15)
        Me.Label57.TabIndex = 194
        Me.Label57.Text = "160"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label58.Location = New System.Drawing.Point(420, 677)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(24, 15)
        Me.Label58.TabIndex = 196
        Me.Label58.Text = "180"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Location = New System.Drawing.Point(603, 22)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(200, 50)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picLogo.TabIndex = 202
        Me.picLogo.TabStop = False
        '
        'butCFG
        '
        Me.butCFG.BackColor = System.Drawing.Color.LightGray
        Me.butCFG.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.butCFG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCFG.Location = New System.Drawing.Point(219, 18)
        Me.butCFG.Name = "butCFG"
        Me.butCFG.Size = New System.Drawing.Size(120, 63)
        Me.butCFG.TabIndex = 129
        Me.butCFG.Text = "Configuration"
        Me.butCFG.UseVisualStyleBackColor = False
        '
        'butCOM
        '
        Me.butCOM.BackColor = System.Drawing.Color.LightGray
        Me.butCOM.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.butCOM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCOM.Location = New System.Drawing.Point(343, 18)
        Me.butCOM.Name = "butCOM"
        Me.butCOM.Size = New System.Drawing.Size(120, 30)
        Me.butCOM.TabIndex = 129
        Me.butCOM.Text = "COM Port"
        Me.butCOM.UseVisualStyleBackColor = False
        '
        'butPWD
        '
        Me.butPWD.BackColor = System.Drawing.Color.LightGray
        Me.butPWD.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.butPWD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPWD.Location = New System.Drawing.Point(467, 18)
        Me.butPWD.Name = "butPWD"
        Me.butPWD.Size = New System.Drawing.Size(120, 30)
        Me.butPWD.TabIndex = 203
        Me.butPWD.Text = "Modify Password"
        Me.butPWD.UseVisualStyleBackColor = False
        '
        'butHELP
        '
        Me.butHELP.BackColor = System.Drawing.Color.LightGray
        Me.butHELP.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.butHELP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHELP.Location = New System.Drawing.Point(467, 51)
        Me.butHELP.Name = "butHELP"
        Me.butHELP.Size = New System.Drawing.Size(120, 30)
        Me.butHELP.TabIndex = 129
        Me.butHELP.Text = "HELP"
        Me.butHELP.UseVisualStyleBackColor = False
        '
        'butEDIT
        '
        Me.butEDIT.BackColor = System.Drawing.Color.LightGray
        Me.butEDIT.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.butEDIT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEDIT.Location = New System.Drawing.Point(343, 51)
        Me.butEDIT.Name = "butEDIT"
        Me.butEDIT.Size = New System.Drawing.Size(120, 30)
        Me.butEDIT.TabIndex = 129
        Me.butEDIT.Text = "Edit Data Base"
        Me.butEDIT.UseVisualStyleBackColor = False
        '
        'optVolt3
        '
        Me.optVolt3.AutoSize = True
        Me.optVolt3.BackColor = System.Drawing.Color.Transparent
        Me.optVolt3.ForeColor = System.Drawing.Color.White
        Me.optVolt3.Location = New System.Drawing.Point(7, -1)
        Me.optVolt3.Name = "optVolt3"
        Me.optVolt3.Size = New System.Drawing.Size(39, 17)
        Me.optVolt3.TabIndex = 204
        Me.optVolt3.TabStop = True
        Me.optVolt3.Text = "LN"
        Me.optVolt3.UseVisualStyleBackColor = False
        '
        'optVolt2
        '
        Me.optVolt2.AutoSize = True
        Me.optVolt2.BackColor = System.Drawing.Color.Transparent
        Me.optVolt2.ForeColor = System.Drawing.Color.White
        Me.optVolt2.Location = New System.Drawing.Point(87, -1)
        Me.optVolt2.Name = "optVolt2"
        Me.optVolt2.Size = New System.Drawing.Size(39, 17)
        Me.optVolt2.TabIndex = 204
        Me.optVolt2.TabStop = True
        Me.optVolt2.Text = "LN"
        Me.optVolt2.UseVisualStyleBackColor = False
        '
        'optVolt1
        '
        Me.optVolt1.AutoSize = True
        Me.optVolt1.BackColor = System.Drawing.Color.Transparent
        Me.optVolt1.ForeColor = System.Drawing.Color.White
        Me.optVolt1.Location = New System.Drawing.Point(48, -1)
        Me.optVolt1.Name = "optVolt1"
        Me.optVolt1.Size = New System.Drawing.Size(37, 17)
        Me.optVolt1.TabIndex = 204
        Me.optVolt1.TabStop = True
        Me.optVolt1.Text = "LL"
        Me.optVolt1.UseVisualStyleBackColor = False
        '
        'optVolt0
        '
        Me.optVolt0.AutoSize = True
        Me.optVolt0.BackColor = System.Drawing.Color.Transparent
        Me.optVolt0.ForeColor = System.Drawing.Color.White
        Me.optVolt0.Location = New System.Drawing.Point(127, -1)
        Me.optVolt0.Name = "optVolt0"
        Me.optVolt0.Size = New System.Drawing.Size(37, 17)
        Me.optVolt0.TabIndex = 204
        Me.optVolt0.TabStop = True
        Me.optVolt0.Text = "LL"
        Me.optVolt0.UseVisualStyleBackColor = False
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(3, 15)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(41, 18)
        Me.Label59.TabIndex = 206
        Me.Label59.Text = "150V"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(44, 15)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(41, 18)
        Me.Label60.TabIndex = 206
        Me.Label60.Text = "260V"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(85, 15)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(41, 18)
        Me.Label61.TabIndex = 206
        Me.Label61.Text = "300V"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(122, 15)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(41, 18)
        Me.Label62.TabIndex = 206
        Me.Label62.Text = "520V"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.optVolt3)
        Me.Panel1.Controls.Add(Me.optVolt1)
        Me.Panel1.Controls.Add(Me.optVolt2)
        Me.Panel1.Controls.Add(Me.optVolt0)
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(225, 257)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(163, 39)
        Me.Panel1.TabIndex = 206
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(194, 272)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(41, 18)
        Me.Label63.TabIndex = 207
        Me.Label63.Text = "up to"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPrincipale
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(822, 714)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.butPWD)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.lblTipo)
        Me.Controls.Add(Me.optPotTags)
        Me.Controls.Add(Me.optPotInt)
        Me.Controls.Add(Me.optPotPerc)
        Me.Controls.Add(Me.cmd1)
        Me.Controls.Add(Me.picPotOFF)
        Me.Controls.Add(Me.picPotON)
        Me.Controls.Add(Me.lblMode)
        Me.Controls.Add(Me.picLedAlarm12)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.picLedAlarm11)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblJpHz)
        Me.Controls.Add(Me.txtData)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.picFondoscalaVolt300)
        Me.Controls.Add(Me.picFondoscalaVolt600)
        Me.Controls.Add(Me.lblScala3F)
        Me.Controls.Add(Me.lblScala3G)
        Me.Controls.Add(Me.lblScala1G)
        Me.Controls.Add(Me.lblScala1F)
        Me.Controls.Add(Me.lblScala2F)
        Me.Controls.Add(Me.lblScala2G)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.lblAmp1)
        Me.Controls.Add(Me.lblScala3E)
        Me.Controls.Add(Me.lblScala3D)
        Me.Controls.Add(Me.lblScala3C)
        Me.Controls.Add(Me.lblScala3B)
        Me.Controls.Add(Me.lblScala3A)
        Me.Controls.Add(Me.lblScala2E)
        Me.Controls.Add(Me.lblScala2D)
        Me.Controls.Add(Me.lblScala2C)
        Me.Controls.Add(Me.lblScala2B)
        Me.Controls.Add(Me.lblScala2A)
        Me.Controls.Add(Me.lblScala1E)
        Me.Controls.Add(Me.lblScala1D)
        Me.Controls.Add(Me.lblScala1C)
        Me.Controls.Add(Me.lblScala1B)
        Me.Controls.Add(Me.lblScala1A)
        Me.Controls.Add(Me._picPot_0)
        Me.Controls.Add(Me.picLedRosso)
        Me.Controls.Add(Me.picLedVerde)
        Me.Controls.Add(Me.picLedGiallo)
        Me.Controls.Add(Me.picLedGrigio)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.shpLedCom3)
        Me.Controls.Add(Me.shpLedCom2)
        Me.Controls.Add(Me.shpLedCom1)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.butHELP)
        Me.Controls.Add(Me.butEDIT)
        Me.Controls.Add(Me.butCOM)
        Me.Controls.Add(Me.butCFG)
        Me.Controls.Add(Me.cmdComm)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblHours)
        Me.Controls.Add(Me.cmdHours)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.picLedAlarm10)
        Me.Controls.Add(Me.picLedAlarm9)
        Me.Controls.Add(Me.picLedAlarm8)
        Me.Controls.Add(Me.picLedAlarm7)
        Me.Controls.Add(Me.picLedAlarm6)
        Me.Controls.Add(Me.picLedAlarm5)
        Me.Controls.Add(Me.picLedAlarm4)
        Me.Controls.Add(Me.picLedAlarm3)
        Me.Controls.Add(Me.picLedAlarm2)
        Me.Controls.Add(Me.picLedAlarm1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblPot4)
        Me.Controls.Add(Me.lblPot2)
        Me.Controls.Add(Me.lblPot3)
        Me.Controls.Add(Me.lblPot1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me._picPot_3)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me._picPot_2)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me._picPot_1)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblAmp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblScala2)
        Me.Controls.Add(Me.picGrafico2)
        Me.Controls.Add(Me.lblScala1)
        Me.Controls.Add(Me.picGrafico1)
        Me.Controls.Add(Me.lblScala3)
        Me.Controls.Add(Me.picGrafico3)
        Me.Controls.Add(Me.lblVOLT)
        Me.Controls.Add(Me.picGouge1)
        Me.Controls.Add(Me.picGouge2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblHertz)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.HScroll2)
        Me.Controls.Add(Me.HScroll3)
        Me.Controls.Add(Me.SerialComm)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.Desktop
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 101)
        Me.Name = "frmPrincipale"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.SerialComm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Menu_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuDownload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLancetta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shpLed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGouge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGouge2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGrafico3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGrafico1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGrafico2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picLancetta_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picLancetta_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picLancetta_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me._picPot_0.ResumeLayout(False)
        Me._picPot_0.PerformLayout()
        CType(Me._picLancetta_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._picPot_3.ResumeLayout(False)
        Me._picPot_3.PerformLayout()
        Me._picPot_2.ResumeLayout(False)
        Me._picPot_2.PerformLayout()
        Me._picPot_1.ResumeLayout(False)
        Me._picPot_1.PerformLayout()
        CType(Me.picLedAlarm10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shpLedCom3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shpLedCom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shpLedCom1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedGrigio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedGiallo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedVerde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedRosso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFondoscalaVolt600, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFondoscalaVolt300, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedAlarm12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
