Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.linklblTIA = New System.Windows.Forms.LinkLabel()
        Me.linklblTMON = New System.Windows.Forms.LinkLabel()
        Me.linklblPD = New System.Windows.Forms.LinkLabel()
        Me.linklblMPD = New System.Windows.Forms.LinkLabel()
        Me.linklblVOA = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.chk1 = New System.Windows.Forms.GroupBox()
        Me.btnGetVOAVol = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnGetVOA = New System.Windows.Forms.Button()
        Me.txtSetVOAV1 = New System.Windows.Forms.TextBox()
        Me.btnSetVOA = New System.Windows.Forms.Button()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtGetVOAC2 = New System.Windows.Forms.TextBox()
        Me.txtGetVOAC1 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtSetVOAV2 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnSetTMon = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtSetTMon = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnGetTMon = New System.Windows.Forms.Button()
        Me.txtGetTMon = New System.Windows.Forms.TextBox()
        Me.lblGetTMon = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnGetMPD = New System.Windows.Forms.Button()
        Me.txtGetMPD = New System.Windows.Forms.TextBox()
        Me.btnSetMPDBias = New System.Windows.Forms.Button()
        Me.txtSetMPD = New System.Windows.Forms.TextBox()
        Me.lblMPDBias = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkPD8 = New System.Windows.Forms.CheckBox()
        Me.chkPD7 = New System.Windows.Forms.CheckBox()
        Me.chkPD6 = New System.Windows.Forms.CheckBox()
        Me.chkPD5 = New System.Windows.Forms.CheckBox()
        Me.chkPD4 = New System.Windows.Forms.CheckBox()
        Me.chkPD3 = New System.Windows.Forms.CheckBox()
        Me.chkPD2 = New System.Windows.Forms.CheckBox()
        Me.chkPD1 = New System.Windows.Forms.CheckBox()
        Me.btnAllPDOff = New System.Windows.Forms.Button()
        Me.btnAllPDOn = New System.Windows.Forms.Button()
        Me.btnGetPDBias = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPDBias8 = New System.Windows.Forms.TextBox()
        Me.txtPDBias7 = New System.Windows.Forms.TextBox()
        Me.txtPDBias6 = New System.Windows.Forms.TextBox()
        Me.txtPDBias5 = New System.Windows.Forms.TextBox()
        Me.txtPDBias4 = New System.Windows.Forms.TextBox()
        Me.txtPDBias3 = New System.Windows.Forms.TextBox()
        Me.txtPDBias2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnGet8PD = New System.Windows.Forms.Button()
        Me.txtPD1 = New System.Windows.Forms.TextBox()
        Me.txtPD2 = New System.Windows.Forms.TextBox()
        Me.txtPD3 = New System.Windows.Forms.TextBox()
        Me.txtPD4 = New System.Windows.Forms.TextBox()
        Me.txtPD5 = New System.Windows.Forms.TextBox()
        Me.txtPD6 = New System.Windows.Forms.TextBox()
        Me.txtPD7 = New System.Windows.Forms.TextBox()
        Me.txtPD8 = New System.Windows.Forms.TextBox()
        Me.btnSetPDBias = New System.Windows.Forms.Button()
        Me.txtPDBias1 = New System.Windows.Forms.TextBox()
        Me.lblPDBias = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.btnGetPDBID = New System.Windows.Forms.Button()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtPDBID = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblBWC4 = New System.Windows.Forms.Label()
        Me.lblBWC3 = New System.Windows.Forms.Label()
        Me.lblBWC2 = New System.Windows.Forms.Label()
        Me.lblBWC1 = New System.Windows.Forms.Label()
        Me.btnSetBWC = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtBWC4 = New System.Windows.Forms.TextBox()
        Me.txtBWC3 = New System.Windows.Forms.TextBox()
        Me.txtBWC2 = New System.Windows.Forms.TextBox()
        Me.txtBWC1 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.tbnAllTIAOff = New System.Windows.Forms.Button()
        Me.btnTIAON = New System.Windows.Forms.Button()
        Me.btnGetTIAVol = New System.Windows.Forms.Button()
        Me.lblGetVCCYQ = New System.Windows.Forms.Label()
        Me.lblGetVCCYI = New System.Windows.Forms.Label()
        Me.lblGetVCCXQ = New System.Windows.Forms.Label()
        Me.lblGetVCCXI = New System.Windows.Forms.Label()
        Me.lblVCCYQ = New System.Windows.Forms.Label()
        Me.lblVCCYI = New System.Windows.Forms.Label()
        Me.lblVCCXQ = New System.Windows.Forms.Label()
        Me.btnSetTIA = New System.Windows.Forms.Button()
        Me.txtTIAV4 = New System.Windows.Forms.TextBox()
        Me.txtTIAV3 = New System.Windows.Forms.TextBox()
        Me.txtTIAV2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnGetTIA = New System.Windows.Forms.Button()
        Me.txtTIAC1 = New System.Windows.Forms.TextBox()
        Me.txtTIAC2 = New System.Windows.Forms.TextBox()
        Me.txtTIAC3 = New System.Windows.Forms.TextBox()
        Me.txtTIAC4 = New System.Windows.Forms.TextBox()
        Me.lblVCCXI = New System.Windows.Forms.Label()
        Me.txtTIAV1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnExternal = New System.Windows.Forms.Button()
        Me.btnGetGCVol = New System.Windows.Forms.Button()
        Me.btnGetGC = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtGetVGCYQ = New System.Windows.Forms.TextBox()
        Me.txtGetVGCXI = New System.Windows.Forms.TextBox()
        Me.txtGetVGCYI = New System.Windows.Forms.TextBox()
        Me.txtGetVGCXQ = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblmVForGet = New System.Windows.Forms.Label()
        Me.txtVOAYI = New System.Windows.Forms.TextBox()
        Me.btnSetGC = New System.Windows.Forms.Button()
        Me.txtVOAYQ = New System.Windows.Forms.TextBox()
        Me.txtVOAXI = New System.Windows.Forms.TextBox()
        Me.txtVOAXQ = New System.Windows.Forms.TextBox()
        Me.lblYQOA = New System.Windows.Forms.Label()
        Me.lblYIOA = New System.Windows.Forms.Label()
        Me.lblXQOA = New System.Windows.Forms.Label()
        Me.lblXIOA = New System.Windows.Forms.Label()
        Me.txtVGCYQ = New System.Windows.Forms.TextBox()
        Me.txtVGCXI = New System.Windows.Forms.TextBox()
        Me.txtVGCYI = New System.Windows.Forms.TextBox()
        Me.txtVGCXQ = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblSHDY = New System.Windows.Forms.Label()
        Me.lblSHDX = New System.Windows.Forms.Label()
        Me.lblMCY = New System.Windows.Forms.Label()
        Me.lblMCX = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSHDY = New System.Windows.Forms.TextBox()
        Me.txtMCX = New System.Windows.Forms.TextBox()
        Me.txtSHDX = New System.Windows.Forms.TextBox()
        Me.txtMCY = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtPKD1 = New System.Windows.Forms.TextBox()
        Me.btnGetTIAVpk = New System.Windows.Forms.Button()
        Me.txtPKD4 = New System.Windows.Forms.TextBox()
        Me.txtPKD3 = New System.Windows.Forms.TextBox()
        Me.txtPKD2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnPDUnselect = New System.Windows.Forms.Button()
        Me.tbnSetPDSwitch = New System.Windows.Forms.Button()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.CheckBox65 = New System.Windows.Forms.CheckBox()
        Me.CheckBox66 = New System.Windows.Forms.CheckBox()
        Me.CheckBox67 = New System.Windows.Forms.CheckBox()
        Me.CheckBox60 = New System.Windows.Forms.CheckBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CheckBox51 = New System.Windows.Forms.CheckBox()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.CheckBox54 = New System.Windows.Forms.CheckBox()
        Me.CheckBox55 = New System.Windows.Forms.CheckBox()
        Me.CheckBox56 = New System.Windows.Forms.CheckBox()
        Me.CheckBox50 = New System.Windows.Forms.CheckBox()
        Me.CheckBox49 = New System.Windows.Forms.CheckBox()
        Me.CheckBox48 = New System.Windows.Forms.CheckBox()
        Me.btnAllUnSelected = New System.Windows.Forms.Button()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.CheckBox43 = New System.Windows.Forms.CheckBox()
        Me.CheckBox44 = New System.Windows.Forms.CheckBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.CheckBox46 = New System.Windows.Forms.CheckBox()
        Me.CheckBox47 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.btnSetAllSwtich = New System.Windows.Forms.Button()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cboTemplateFile = New System.Windows.Forms.ComboBox()
        Me.txtPN = New System.Windows.Forms.TextBox()
        Me.txtItem = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtDescrip = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnShutDown = New System.Windows.Forms.Button()
        Me.btnPDPowerOn = New System.Windows.Forms.Button()
        Me.btnPDPowerOff = New System.Windows.Forms.Button()
        Me.btnPowerOn = New System.Windows.Forms.Button()
        Me.btnTIAVCCForOff = New System.Windows.Forms.Button()
        Me.btnTIAVCCForOn = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadConfiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EngineeringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ICRALLOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PinMapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTipLimit = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.chk1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TabControl1.Location = New System.Drawing.Point(-1, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1020, 382)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.linklblTIA)
        Me.TabPage1.Controls.Add(Me.linklblTMON)
        Me.TabPage1.Controls.Add(Me.linklblPD)
        Me.TabPage1.Controls.Add(Me.linklblMPD)
        Me.TabPage1.Controls.Add(Me.linklblVOA)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1012, 353)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "        Block Diagram         "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'linklblTIA
        '
        Me.linklblTIA.AutoSize = True
        Me.linklblTIA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linklblTIA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linklblTIA.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.linklblTIA.LinkColor = System.Drawing.Color.Blue
        Me.linklblTIA.Location = New System.Drawing.Point(655, 14)
        Me.linklblTIA.Name = "linklblTIA"
        Me.linklblTIA.Size = New System.Drawing.Size(37, 20)
        Me.linklblTIA.TabIndex = 9
        Me.linklblTIA.TabStop = True
        Me.linklblTIA.Text = "TIA"
        '
        'linklblTMON
        '
        Me.linklblTMON.AutoSize = True
        Me.linklblTMON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linklblTMON.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linklblTMON.LinkColor = System.Drawing.Color.Blue
        Me.linklblTMON.Location = New System.Drawing.Point(818, 14)
        Me.linklblTMON.Name = "linklblTMON"
        Me.linklblTMON.Size = New System.Drawing.Size(58, 20)
        Me.linklblTMON.TabIndex = 8
        Me.linklblTMON.TabStop = True
        Me.linklblTMON.Text = "TMON"
        '
        'linklblPD
        '
        Me.linklblPD.AutoSize = True
        Me.linklblPD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linklblPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linklblPD.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.linklblPD.LinkColor = System.Drawing.Color.Blue
        Me.linklblPD.Location = New System.Drawing.Point(514, 14)
        Me.linklblPD.Name = "linklblPD"
        Me.linklblPD.Size = New System.Drawing.Size(33, 20)
        Me.linklblPD.TabIndex = 7
        Me.linklblPD.TabStop = True
        Me.linklblPD.Text = "PD"
        '
        'linklblMPD
        '
        Me.linklblMPD.AutoSize = True
        Me.linklblMPD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linklblMPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linklblMPD.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.linklblMPD.LinkColor = System.Drawing.Color.Blue
        Me.linklblMPD.Location = New System.Drawing.Point(169, 14)
        Me.linklblMPD.Name = "linklblMPD"
        Me.linklblMPD.Size = New System.Drawing.Size(47, 20)
        Me.linklblMPD.TabIndex = 6
        Me.linklblMPD.TabStop = True
        Me.linklblMPD.Text = "MPD"
        '
        'linklblVOA
        '
        Me.linklblVOA.AutoSize = True
        Me.linklblVOA.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.linklblVOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linklblVOA.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.linklblVOA.LinkColor = System.Drawing.Color.Blue
        Me.linklblVOA.Location = New System.Drawing.Point(242, 14)
        Me.linklblVOA.Name = "linklblVOA"
        Me.linklblVOA.Size = New System.Drawing.Size(46, 20)
        Me.linklblVOA.TabIndex = 3
        Me.linklblVOA.TabStop = True
        Me.linklblVOA.Text = "VOA"
        Me.linklblVOA.UseWaitCursor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(23, 37)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(962, 314)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chk1)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1012, 353)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "           DCR           "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'chk1
        '
        Me.chk1.Controls.Add(Me.btnGetVOAVol)
        Me.chk1.Controls.Add(Me.Label33)
        Me.chk1.Controls.Add(Me.Label28)
        Me.chk1.Controls.Add(Me.btnGetVOA)
        Me.chk1.Controls.Add(Me.txtSetVOAV1)
        Me.chk1.Controls.Add(Me.btnSetVOA)
        Me.chk1.Controls.Add(Me.Label72)
        Me.chk1.Controls.Add(Me.Label71)
        Me.chk1.Controls.Add(Me.txtGetVOAC2)
        Me.chk1.Controls.Add(Me.txtGetVOAC1)
        Me.chk1.Controls.Add(Me.Label70)
        Me.chk1.Controls.Add(Me.Label69)
        Me.chk1.Controls.Add(Me.txtSetVOAV2)
        Me.chk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk1.Location = New System.Drawing.Point(677, 5)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(322, 345)
        Me.chk1.TabIndex = 266
        Me.chk1.TabStop = False
        Me.chk1.Text = "VICR-VOA"
        '
        'btnGetVOAVol
        '
        Me.btnGetVOAVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetVOAVol.Location = New System.Drawing.Point(219, 81)
        Me.btnGetVOAVol.Name = "btnGetVOAVol"
        Me.btnGetVOAVol.Size = New System.Drawing.Size(87, 28)
        Me.btnGetVOAVol.TabIndex = 21
        Me.btnGetVOAVol.Text = "Get Voltage"
        Me.btnGetVOAVol.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(181, 37)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 16)
        Me.Label33.TabIndex = 268
        Me.Label33.Text = "V"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(181, 212)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 16)
        Me.Label28.TabIndex = 267
        Me.Label28.Text = "mA"
        '
        'btnGetVOA
        '
        Me.btnGetVOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetVOA.Location = New System.Drawing.Point(219, 205)
        Me.btnGetVOA.Name = "btnGetVOA"
        Me.btnGetVOA.Size = New System.Drawing.Size(87, 28)
        Me.btnGetVOA.TabIndex = 22
        Me.btnGetVOA.Text = "Get Current"
        Me.btnGetVOA.UseVisualStyleBackColor = True
        '
        'txtSetVOAV1
        '
        Me.txtSetVOAV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetVOAV1.Location = New System.Drawing.Point(91, 34)
        Me.txtSetVOAV1.Name = "txtSetVOAV1"
        Me.txtSetVOAV1.Size = New System.Drawing.Size(88, 22)
        Me.txtSetVOAV1.TabIndex = 18
        Me.txtSetVOAV1.Text = "0"
        Me.txtSetVOAV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtSetVOAV1, "0V to 7V")
        '
        'btnSetVOA
        '
        Me.btnSetVOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetVOA.Location = New System.Drawing.Point(219, 31)
        Me.btnSetVOA.Name = "btnSetVOA"
        Me.btnSetVOA.Size = New System.Drawing.Size(87, 28)
        Me.btnSetVOA.TabIndex = 20
        Me.btnSetVOA.Text = "Set Voltage"
        Me.btnSetVOA.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(7, 262)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(69, 16)
        Me.Label72.TabIndex = 235
        Me.Label72.Text = "V2 Current"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(7, 211)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(69, 16)
        Me.Label71.TabIndex = 234
        Me.Label71.Text = "V1 Current"
        '
        'txtGetVOAC2
        '
        Me.txtGetVOAC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGetVOAC2.Location = New System.Drawing.Point(91, 259)
        Me.txtGetVOAC2.Name = "txtGetVOAC2"
        Me.txtGetVOAC2.ReadOnly = True
        Me.txtGetVOAC2.Size = New System.Drawing.Size(88, 22)
        Me.txtGetVOAC2.TabIndex = 233
        Me.txtGetVOAC2.Text = "0"
        Me.txtGetVOAC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGetVOAC1
        '
        Me.txtGetVOAC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGetVOAC1.Location = New System.Drawing.Point(91, 209)
        Me.txtGetVOAC1.Name = "txtGetVOAC1"
        Me.txtGetVOAC1.ReadOnly = True
        Me.txtGetVOAC1.Size = New System.Drawing.Size(88, 22)
        Me.txtGetVOAC1.TabIndex = 232
        Me.txtGetVOAC1.Text = "0"
        Me.txtGetVOAC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(7, 86)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(62, 16)
        Me.Label70.TabIndex = 231
        Me.Label70.Text = "VOA - V2"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(7, 36)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(62, 16)
        Me.Label69.TabIndex = 230
        Me.Label69.Text = "VOA - V1"
        '
        'txtSetVOAV2
        '
        Me.txtSetVOAV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetVOAV2.Location = New System.Drawing.Point(91, 85)
        Me.txtSetVOAV2.Name = "txtSetVOAV2"
        Me.txtSetVOAV2.Size = New System.Drawing.Size(88, 22)
        Me.txtSetVOAV2.TabIndex = 19
        Me.txtSetVOAV2.Text = "0"
        Me.txtSetVOAV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtSetVOAV2, "0V to 7V")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnSetTMon)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.txtSetTMon)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.btnGetTMon)
        Me.GroupBox3.Controls.Add(Me.txtGetTMon)
        Me.GroupBox3.Controls.Add(Me.lblGetTMon)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(351, 180)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(315, 170)
        Me.GroupBox3.TabIndex = 265
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TMON"
        '
        'btnSetTMon
        '
        Me.btnSetTMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetTMon.Location = New System.Drawing.Point(208, 33)
        Me.btnSetTMon.Name = "btnSetTMon"
        Me.btnSetTMon.Size = New System.Drawing.Size(87, 28)
        Me.btnSetTMon.TabIndex = 16
        Me.btnSetTMon.Text = "Set Voltage"
        Me.btnSetTMon.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(170, 37)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 16)
        Me.Label46.TabIndex = 291
        Me.Label46.Text = "V"
        '
        'txtSetTMon
        '
        Me.txtSetTMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetTMon.Location = New System.Drawing.Point(80, 34)
        Me.txtSetTMon.Name = "txtSetTMon"
        Me.txtSetTMon.Size = New System.Drawing.Size(88, 22)
        Me.txtSetTMon.TabIndex = 15
        Me.txtSetTMon.Text = "3"
        Me.txtSetTMon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtSetTMon, "0~5V")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(170, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(24, 16)
        Me.Label34.TabIndex = 284
        Me.Label34.Text = "μA"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(174, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 16)
        Me.Label4.TabIndex = 267
        '
        'btnGetTMon
        '
        Me.btnGetTMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetTMon.Location = New System.Drawing.Point(208, 82)
        Me.btnGetTMon.Name = "btnGetTMon"
        Me.btnGetTMon.Size = New System.Drawing.Size(87, 28)
        Me.btnGetTMon.TabIndex = 17
        Me.btnGetTMon.Text = "Get Current"
        Me.btnGetTMon.UseVisualStyleBackColor = True
        '
        'txtGetTMon
        '
        Me.txtGetTMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGetTMon.Location = New System.Drawing.Point(80, 85)
        Me.txtGetTMon.Name = "txtGetTMon"
        Me.txtGetTMon.ReadOnly = True
        Me.txtGetTMon.Size = New System.Drawing.Size(88, 22)
        Me.txtGetTMon.TabIndex = 262
        Me.txtGetTMon.Text = "0"
        Me.txtGetTMon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGetTMon
        '
        Me.lblGetTMon.AutoSize = True
        Me.lblGetTMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGetTMon.Location = New System.Drawing.Point(9, 37)
        Me.lblGetTMon.Name = "lblGetTMon"
        Me.lblGetTMon.Size = New System.Drawing.Size(48, 16)
        Me.lblGetTMon.TabIndex = 261
        Me.lblGetTMon.Text = "TMON"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.btnGetMPD)
        Me.GroupBox2.Controls.Add(Me.txtGetMPD)
        Me.GroupBox2.Controls.Add(Me.btnSetMPDBias)
        Me.GroupBox2.Controls.Add(Me.txtSetMPD)
        Me.GroupBox2.Controls.Add(Me.lblMPDBias)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(351, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 170)
        Me.GroupBox2.TabIndex = 264
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "MPD"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(170, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 16)
        Me.Label5.TabIndex = 267
        Me.Label5.Text = "V"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(170, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 264
        Me.Label1.Text = "nA"
        '
        'btnGetMPD
        '
        Me.btnGetMPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetMPD.Location = New System.Drawing.Point(208, 82)
        Me.btnGetMPD.Name = "btnGetMPD"
        Me.btnGetMPD.Size = New System.Drawing.Size(87, 28)
        Me.btnGetMPD.TabIndex = 14
        Me.btnGetMPD.Text = "Get Current"
        Me.btnGetMPD.UseVisualStyleBackColor = True
        '
        'txtGetMPD
        '
        Me.txtGetMPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGetMPD.Location = New System.Drawing.Point(80, 85)
        Me.txtGetMPD.Name = "txtGetMPD"
        Me.txtGetMPD.ReadOnly = True
        Me.txtGetMPD.Size = New System.Drawing.Size(88, 22)
        Me.txtGetMPD.TabIndex = 266
        Me.txtGetMPD.Text = "0"
        Me.txtGetMPD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSetMPDBias
        '
        Me.btnSetMPDBias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetMPDBias.Location = New System.Drawing.Point(208, 33)
        Me.btnSetMPDBias.Name = "btnSetMPDBias"
        Me.btnSetMPDBias.Size = New System.Drawing.Size(87, 28)
        Me.btnSetMPDBias.TabIndex = 13
        Me.btnSetMPDBias.Text = "Set Voltage"
        Me.btnSetMPDBias.UseVisualStyleBackColor = True
        '
        'txtSetMPD
        '
        Me.txtSetMPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetMPD.Location = New System.Drawing.Point(80, 34)
        Me.txtSetMPD.Name = "txtSetMPD"
        Me.txtSetMPD.Size = New System.Drawing.Size(88, 22)
        Me.txtSetMPD.TabIndex = 12
        Me.txtSetMPD.Text = "4.7"
        Me.txtSetMPD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtSetMPD, "3.3V to 5V")
        '
        'lblMPDBias
        '
        Me.lblMPDBias.AutoSize = True
        Me.lblMPDBias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMPDBias.Location = New System.Drawing.Point(6, 37)
        Me.lblMPDBias.Name = "lblMPDBias"
        Me.lblMPDBias.Size = New System.Drawing.Size(68, 16)
        Me.lblMPDBias.TabIndex = 261
        Me.lblMPDBias.Text = "MPD Bias"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkPD8)
        Me.GroupBox1.Controls.Add(Me.chkPD7)
        Me.GroupBox1.Controls.Add(Me.chkPD6)
        Me.GroupBox1.Controls.Add(Me.chkPD5)
        Me.GroupBox1.Controls.Add(Me.chkPD4)
        Me.GroupBox1.Controls.Add(Me.chkPD3)
        Me.GroupBox1.Controls.Add(Me.chkPD2)
        Me.GroupBox1.Controls.Add(Me.chkPD1)
        Me.GroupBox1.Controls.Add(Me.btnAllPDOff)
        Me.GroupBox1.Controls.Add(Me.btnAllPDOn)
        Me.GroupBox1.Controls.Add(Me.btnGetPDBias)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtPDBias8)
        Me.GroupBox1.Controls.Add(Me.txtPDBias7)
        Me.GroupBox1.Controls.Add(Me.txtPDBias6)
        Me.GroupBox1.Controls.Add(Me.txtPDBias5)
        Me.GroupBox1.Controls.Add(Me.txtPDBias4)
        Me.GroupBox1.Controls.Add(Me.txtPDBias3)
        Me.GroupBox1.Controls.Add(Me.txtPDBias2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnGet8PD)
        Me.GroupBox1.Controls.Add(Me.txtPD1)
        Me.GroupBox1.Controls.Add(Me.txtPD2)
        Me.GroupBox1.Controls.Add(Me.txtPD3)
        Me.GroupBox1.Controls.Add(Me.txtPD4)
        Me.GroupBox1.Controls.Add(Me.txtPD5)
        Me.GroupBox1.Controls.Add(Me.txtPD6)
        Me.GroupBox1.Controls.Add(Me.txtPD7)
        Me.GroupBox1.Controls.Add(Me.txtPD8)
        Me.GroupBox1.Controls.Add(Me.btnSetPDBias)
        Me.GroupBox1.Controls.Add(Me.txtPDBias1)
        Me.GroupBox1.Controls.Add(Me.lblPDBias)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(331, 345)
        Me.GroupBox1.TabIndex = 263
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PD"
        '
        'chkPD8
        '
        Me.chkPD8.AutoSize = True
        Me.chkPD8.Location = New System.Drawing.Point(73, 243)
        Me.chkPD8.Name = "chkPD8"
        Me.chkPD8.Size = New System.Drawing.Size(15, 14)
        Me.chkPD8.TabIndex = 300
        Me.chkPD8.UseVisualStyleBackColor = True
        Me.chkPD8.Visible = False
        '
        'chkPD7
        '
        Me.chkPD7.AutoSize = True
        Me.chkPD7.Location = New System.Drawing.Point(73, 213)
        Me.chkPD7.Name = "chkPD7"
        Me.chkPD7.Size = New System.Drawing.Size(15, 14)
        Me.chkPD7.TabIndex = 299
        Me.chkPD7.UseVisualStyleBackColor = True
        Me.chkPD7.Visible = False
        '
        'chkPD6
        '
        Me.chkPD6.AutoSize = True
        Me.chkPD6.Location = New System.Drawing.Point(73, 184)
        Me.chkPD6.Name = "chkPD6"
        Me.chkPD6.Size = New System.Drawing.Size(15, 14)
        Me.chkPD6.TabIndex = 298
        Me.chkPD6.UseVisualStyleBackColor = True
        Me.chkPD6.Visible = False
        '
        'chkPD5
        '
        Me.chkPD5.AutoSize = True
        Me.chkPD5.Location = New System.Drawing.Point(74, 155)
        Me.chkPD5.Name = "chkPD5"
        Me.chkPD5.Size = New System.Drawing.Size(15, 14)
        Me.chkPD5.TabIndex = 297
        Me.chkPD5.UseVisualStyleBackColor = True
        Me.chkPD5.Visible = False
        '
        'chkPD4
        '
        Me.chkPD4.AutoSize = True
        Me.chkPD4.Location = New System.Drawing.Point(74, 126)
        Me.chkPD4.Name = "chkPD4"
        Me.chkPD4.Size = New System.Drawing.Size(15, 14)
        Me.chkPD4.TabIndex = 296
        Me.chkPD4.UseVisualStyleBackColor = True
        Me.chkPD4.Visible = False
        '
        'chkPD3
        '
        Me.chkPD3.AutoSize = True
        Me.chkPD3.Location = New System.Drawing.Point(74, 98)
        Me.chkPD3.Name = "chkPD3"
        Me.chkPD3.Size = New System.Drawing.Size(15, 14)
        Me.chkPD3.TabIndex = 295
        Me.chkPD3.UseVisualStyleBackColor = True
        Me.chkPD3.Visible = False
        '
        'chkPD2
        '
        Me.chkPD2.AutoSize = True
        Me.chkPD2.Location = New System.Drawing.Point(74, 68)
        Me.chkPD2.Name = "chkPD2"
        Me.chkPD2.Size = New System.Drawing.Size(15, 14)
        Me.chkPD2.TabIndex = 294
        Me.chkPD2.UseVisualStyleBackColor = True
        Me.chkPD2.Visible = False
        '
        'chkPD1
        '
        Me.chkPD1.AutoSize = True
        Me.chkPD1.Location = New System.Drawing.Point(74, 37)
        Me.chkPD1.Name = "chkPD1"
        Me.chkPD1.Size = New System.Drawing.Size(15, 14)
        Me.chkPD1.TabIndex = 293
        Me.chkPD1.UseVisualStyleBackColor = True
        Me.chkPD1.Visible = False
        '
        'btnAllPDOff
        '
        Me.btnAllPDOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllPDOff.Location = New System.Drawing.Point(198, 311)
        Me.btnAllPDOff.Name = "btnAllPDOff"
        Me.btnAllPDOff.Size = New System.Drawing.Size(103, 28)
        Me.btnAllPDOff.TabIndex = 292
        Me.btnAllPDOff.Text = "All PD Bias Off"
        Me.btnAllPDOff.UseVisualStyleBackColor = True
        '
        'btnAllPDOn
        '
        Me.btnAllPDOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllPDOn.Location = New System.Drawing.Point(89, 311)
        Me.btnAllPDOn.Name = "btnAllPDOn"
        Me.btnAllPDOn.Size = New System.Drawing.Size(103, 28)
        Me.btnAllPDOn.TabIndex = 291
        Me.btnAllPDOn.Text = "All PD Bias On"
        Me.btnAllPDOn.UseVisualStyleBackColor = True
        '
        'btnGetPDBias
        '
        Me.btnGetPDBias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetPDBias.Location = New System.Drawing.Point(6, 271)
        Me.btnGetPDBias.Name = "btnGetPDBias"
        Me.btnGetPDBias.Size = New System.Drawing.Size(87, 28)
        Me.btnGetPDBias.TabIndex = 10
        Me.btnGetPDBias.Text = "Get Voltage"
        Me.btnGetPDBias.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(17, 241)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 16)
        Me.Label35.TabIndex = 290
        Me.Label35.Text = "PD-YQn"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(17, 211)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(58, 16)
        Me.Label37.TabIndex = 289
        Me.Label37.Text = "PD-YQp"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(17, 182)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(50, 16)
        Me.Label38.TabIndex = 288
        Me.Label38.Text = "PD-YIn"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(17, 153)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(51, 16)
        Me.Label39.TabIndex = 287
        Me.Label39.Text = "PD-YIp"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(17, 124)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 16)
        Me.Label21.TabIndex = 286
        Me.Label21.Text = "PD-XQn"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(17, 95)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 16)
        Me.Label22.TabIndex = 285
        Me.Label22.Text = "PD-XQp"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(17, 66)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 16)
        Me.Label19.TabIndex = 284
        Me.Label19.Text = "PD-XIn"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(220, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 16)
        Me.Label32.TabIndex = 283
        Me.Label32.Text = "PD Current"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(17, 37)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(50, 16)
        Me.Label29.TabIndex = 282
        Me.Label29.Text = "PD-XIp"
        '
        'txtPDBias8
        '
        Me.txtPDBias8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDBias8.Location = New System.Drawing.Point(104, 238)
        Me.txtPDBias8.Name = "txtPDBias8"
        Me.txtPDBias8.Size = New System.Drawing.Size(88, 22)
        Me.txtPDBias8.TabIndex = 8
        Me.txtPDBias8.Text = "4.7"
        Me.txtPDBias8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPDBias8, "0~5.5V")
        '
        'txtPDBias7
        '
        Me.txtPDBias7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDBias7.Location = New System.Drawing.Point(104, 208)
        Me.txtPDBias7.Name = "txtPDBias7"
        Me.txtPDBias7.Size = New System.Drawing.Size(88, 22)
        Me.txtPDBias7.TabIndex = 7
        Me.txtPDBias7.Text = "4.7"
        Me.txtPDBias7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPDBias7, "0~5.5V")
        '
        'txtPDBias6
        '
        Me.txtPDBias6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDBias6.Location = New System.Drawing.Point(104, 179)
        Me.txtPDBias6.Name = "txtPDBias6"
        Me.txtPDBias6.Size = New System.Drawing.Size(88, 22)
        Me.txtPDBias6.TabIndex = 6
        Me.txtPDBias6.Text = "4.7"
        Me.txtPDBias6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPDBias6, "0~5.5V")
        '
        'txtPDBias5
        '
        Me.txtPDBias5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDBias5.Location = New System.Drawing.Point(104, 150)
        Me.txtPDBias5.Name = "txtPDBias5"
        Me.txtPDBias5.Size = New System.Drawing.Size(88, 22)
        Me.txtPDBias5.TabIndex = 5
        Me.txtPDBias5.Text = "4.7"
        Me.txtPDBias5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPDBias5, "0~5.5V")
        '
        'txtPDBias4
        '
        Me.txtPDBias4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDBias4.Location = New System.Drawing.Point(104, 121)
        Me.txtPDBias4.Name = "txtPDBias4"
        Me.txtPDBias4.Size = New System.Drawing.Size(88, 22)
        Me.txtPDBias4.TabIndex = 4
        Me.txtPDBias4.Text = "4.7"
        Me.txtPDBias4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPDBias4, "0~5.5V")
        '
        'txtPDBias3
        '
        Me.txtPDBias3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDBias3.Location = New System.Drawing.Point(104, 92)
        Me.txtPDBias3.Name = "txtPDBias3"
        Me.txtPDBias3.Size = New System.Drawing.Size(88, 22)
        Me.txtPDBias3.TabIndex = 3
        Me.txtPDBias3.Text = "4.7"
        Me.txtPDBias3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPDBias3, "0~5.5V")
        '
        'txtPDBias2
        '
        Me.txtPDBias2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDBias2.Location = New System.Drawing.Point(104, 63)
        Me.txtPDBias2.Name = "txtPDBias2"
        Me.txtPDBias2.Size = New System.Drawing.Size(88, 22)
        Me.txtPDBias2.TabIndex = 2
        Me.txtPDBias2.Text = "4.7"
        Me.txtPDBias2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPDBias2, "0~5.5V")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(194, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 16)
        Me.Label2.TabIndex = 274
        Me.Label2.Text = "V"
        '
        'btnGet8PD
        '
        Me.btnGet8PD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGet8PD.Location = New System.Drawing.Point(212, 271)
        Me.btnGet8PD.Name = "btnGet8PD"
        Me.btnGet8PD.Size = New System.Drawing.Size(89, 28)
        Me.btnGet8PD.TabIndex = 11
        Me.btnGet8PD.Text = "Get Current"
        Me.btnGet8PD.UseVisualStyleBackColor = True
        '
        'txtPD1
        '
        Me.txtPD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPD1.Location = New System.Drawing.Point(213, 34)
        Me.txtPD1.Name = "txtPD1"
        Me.txtPD1.ReadOnly = True
        Me.txtPD1.Size = New System.Drawing.Size(88, 22)
        Me.txtPD1.TabIndex = 266
        Me.txtPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPD2
        '
        Me.txtPD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPD2.Location = New System.Drawing.Point(213, 63)
        Me.txtPD2.Name = "txtPD2"
        Me.txtPD2.ReadOnly = True
        Me.txtPD2.Size = New System.Drawing.Size(88, 22)
        Me.txtPD2.TabIndex = 267
        Me.txtPD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPD3
        '
        Me.txtPD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPD3.Location = New System.Drawing.Point(213, 92)
        Me.txtPD3.Name = "txtPD3"
        Me.txtPD3.ReadOnly = True
        Me.txtPD3.Size = New System.Drawing.Size(88, 22)
        Me.txtPD3.TabIndex = 268
        Me.txtPD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPD4
        '
        Me.txtPD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPD4.Location = New System.Drawing.Point(213, 121)
        Me.txtPD4.Name = "txtPD4"
        Me.txtPD4.ReadOnly = True
        Me.txtPD4.Size = New System.Drawing.Size(88, 22)
        Me.txtPD4.TabIndex = 269
        Me.txtPD4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPD5
        '
        Me.txtPD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPD5.Location = New System.Drawing.Point(213, 150)
        Me.txtPD5.Name = "txtPD5"
        Me.txtPD5.ReadOnly = True
        Me.txtPD5.Size = New System.Drawing.Size(88, 22)
        Me.txtPD5.TabIndex = 270
        Me.txtPD5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPD6
        '
        Me.txtPD6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPD6.Location = New System.Drawing.Point(213, 179)
        Me.txtPD6.Name = "txtPD6"
        Me.txtPD6.ReadOnly = True
        Me.txtPD6.Size = New System.Drawing.Size(88, 22)
        Me.txtPD6.TabIndex = 271
        Me.txtPD6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPD7
        '
        Me.txtPD7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPD7.Location = New System.Drawing.Point(213, 208)
        Me.txtPD7.Name = "txtPD7"
        Me.txtPD7.ReadOnly = True
        Me.txtPD7.Size = New System.Drawing.Size(88, 22)
        Me.txtPD7.TabIndex = 272
        Me.txtPD7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPD8
        '
        Me.txtPD8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPD8.Location = New System.Drawing.Point(213, 237)
        Me.txtPD8.Name = "txtPD8"
        Me.txtPD8.ReadOnly = True
        Me.txtPD8.Size = New System.Drawing.Size(88, 22)
        Me.txtPD8.TabIndex = 273
        Me.txtPD8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSetPDBias
        '
        Me.btnSetPDBias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetPDBias.Location = New System.Drawing.Point(104, 271)
        Me.btnSetPDBias.Name = "btnSetPDBias"
        Me.btnSetPDBias.Size = New System.Drawing.Size(87, 28)
        Me.btnSetPDBias.TabIndex = 9
        Me.btnSetPDBias.Text = "Set Voltage"
        Me.btnSetPDBias.UseVisualStyleBackColor = True
        '
        'txtPDBias1
        '
        Me.txtPDBias1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDBias1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtPDBias1.Location = New System.Drawing.Point(104, 34)
        Me.txtPDBias1.Name = "txtPDBias1"
        Me.txtPDBias1.Size = New System.Drawing.Size(88, 22)
        Me.txtPDBias1.TabIndex = 1
        Me.txtPDBias1.Text = "4.7"
        Me.txtPDBias1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPDBias1, "0~5.5V")
        '
        'lblPDBias
        '
        Me.lblPDBias.AutoSize = True
        Me.lblPDBias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPDBias.Location = New System.Drawing.Point(122, 15)
        Me.lblPDBias.Name = "lblPDBias"
        Me.lblPDBias.Size = New System.Drawing.Size(57, 16)
        Me.lblPDBias.TabIndex = 261
        Me.lblPDBias.Text = "PD Bias"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(303, 37)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 16)
        Me.Label25.TabIndex = 264
        Me.Label25.Text = "μA"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox12)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1012, 353)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "          TIA             "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.btnGetPDBID)
        Me.GroupBox12.Controls.Add(Me.Label59)
        Me.GroupBox12.Controls.Add(Me.txtPDBID)
        Me.GroupBox12.Controls.Add(Me.Label58)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(494, 277)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(505, 73)
        Me.GroupBox12.TabIndex = 268
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "PDB_ID"
        '
        'btnGetPDBID
        '
        Me.btnGetPDBID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetPDBID.Location = New System.Drawing.Point(211, 21)
        Me.btnGetPDBID.Name = "btnGetPDBID"
        Me.btnGetPDBID.Size = New System.Drawing.Size(87, 28)
        Me.btnGetPDBID.TabIndex = 316
        Me.btnGetPDBID.Text = "Get Voltage"
        Me.btnGetPDBID.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(162, 26)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(28, 16)
        Me.Label59.TabIndex = 328
        Me.Label59.Text = "mV"
        '
        'txtPDBID
        '
        Me.txtPDBID.BackColor = System.Drawing.SystemColors.Control
        Me.txtPDBID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDBID.Location = New System.Drawing.Point(72, 23)
        Me.txtPDBID.Name = "txtPDBID"
        Me.txtPDBID.ReadOnly = True
        Me.txtPDBID.Size = New System.Drawing.Size(88, 22)
        Me.txtPDBID.TabIndex = 316
        Me.txtPDBID.Text = "0"
        Me.txtPDBID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(13, 26)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 16)
        Me.Label58.TabIndex = 315
        Me.Label58.Text = "PDB_ID"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblBWC4)
        Me.GroupBox8.Controls.Add(Me.lblBWC3)
        Me.GroupBox8.Controls.Add(Me.lblBWC2)
        Me.GroupBox8.Controls.Add(Me.lblBWC1)
        Me.GroupBox8.Controls.Add(Me.btnSetBWC)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.txtBWC4)
        Me.GroupBox8.Controls.Add(Me.txtBWC3)
        Me.GroupBox8.Controls.Add(Me.txtBWC2)
        Me.GroupBox8.Controls.Add(Me.txtBWC1)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(252, 182)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(236, 168)
        Me.GroupBox8.TabIndex = 267
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "BWC"
        '
        'lblBWC4
        '
        Me.lblBWC4.AutoSize = True
        Me.lblBWC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBWC4.Location = New System.Drawing.Point(26, 113)
        Me.lblBWC4.Name = "lblBWC4"
        Me.lblBWC4.Size = New System.Drawing.Size(53, 16)
        Me.lblBWC4.TabIndex = 314
        Me.lblBWC4.Text = "Y_BWL"
        '
        'lblBWC3
        '
        Me.lblBWC3.AutoSize = True
        Me.lblBWC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBWC3.Location = New System.Drawing.Point(26, 83)
        Me.lblBWC3.Name = "lblBWC3"
        Me.lblBWC3.Size = New System.Drawing.Size(56, 16)
        Me.lblBWC3.TabIndex = 313
        Me.lblBWC3.Text = "Y_BWH"
        '
        'lblBWC2
        '
        Me.lblBWC2.AutoSize = True
        Me.lblBWC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBWC2.Location = New System.Drawing.Point(26, 52)
        Me.lblBWC2.Name = "lblBWC2"
        Me.lblBWC2.Size = New System.Drawing.Size(52, 16)
        Me.lblBWC2.TabIndex = 310
        Me.lblBWC2.Text = "X_BWL"
        '
        'lblBWC1
        '
        Me.lblBWC1.AutoSize = True
        Me.lblBWC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBWC1.Location = New System.Drawing.Point(26, 23)
        Me.lblBWC1.Name = "lblBWC1"
        Me.lblBWC1.Size = New System.Drawing.Size(55, 16)
        Me.lblBWC1.TabIndex = 309
        Me.lblBWC1.Text = "X_BWH"
        '
        'btnSetBWC
        '
        Me.btnSetBWC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetBWC.Location = New System.Drawing.Point(101, 139)
        Me.btnSetBWC.Name = "btnSetBWC"
        Me.btnSetBWC.Size = New System.Drawing.Size(87, 28)
        Me.btnSetBWC.TabIndex = 42
        Me.btnSetBWC.Text = "Set Voltage"
        Me.btnSetBWC.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(191, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 16)
        Me.Label26.TabIndex = 304
        Me.Label26.Text = "V"
        '
        'txtBWC4
        '
        Me.txtBWC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBWC4.Location = New System.Drawing.Point(101, 109)
        Me.txtBWC4.Name = "txtBWC4"
        Me.txtBWC4.Size = New System.Drawing.Size(88, 22)
        Me.txtBWC4.TabIndex = 41
        Me.txtBWC4.Text = "0"
        Me.txtBWC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtBWC4, "0~3.5V")
        '
        'txtBWC3
        '
        Me.txtBWC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBWC3.Location = New System.Drawing.Point(101, 79)
        Me.txtBWC3.Name = "txtBWC3"
        Me.txtBWC3.Size = New System.Drawing.Size(88, 22)
        Me.txtBWC3.TabIndex = 40
        Me.txtBWC3.Text = "0"
        Me.txtBWC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtBWC3, "0~3.5V")
        '
        'txtBWC2
        '
        Me.txtBWC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBWC2.Location = New System.Drawing.Point(101, 49)
        Me.txtBWC2.Name = "txtBWC2"
        Me.txtBWC2.Size = New System.Drawing.Size(88, 22)
        Me.txtBWC2.TabIndex = 39
        Me.txtBWC2.Text = "0"
        Me.txtBWC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtBWC2, "0~3.5V")
        '
        'txtBWC1
        '
        Me.txtBWC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBWC1.Location = New System.Drawing.Point(101, 18)
        Me.txtBWC1.Name = "txtBWC1"
        Me.txtBWC1.Size = New System.Drawing.Size(88, 22)
        Me.txtBWC1.TabIndex = 38
        Me.txtBWC1.Text = "0"
        Me.txtBWC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtBWC1, "0~3.5V")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.tbnAllTIAOff)
        Me.GroupBox5.Controls.Add(Me.btnTIAON)
        Me.GroupBox5.Controls.Add(Me.btnGetTIAVol)
        Me.GroupBox5.Controls.Add(Me.lblGetVCCYQ)
        Me.GroupBox5.Controls.Add(Me.lblGetVCCYI)
        Me.GroupBox5.Controls.Add(Me.lblGetVCCXQ)
        Me.GroupBox5.Controls.Add(Me.lblGetVCCXI)
        Me.GroupBox5.Controls.Add(Me.lblVCCYQ)
        Me.GroupBox5.Controls.Add(Me.lblVCCYI)
        Me.GroupBox5.Controls.Add(Me.lblVCCXQ)
        Me.GroupBox5.Controls.Add(Me.btnSetTIA)
        Me.GroupBox5.Controls.Add(Me.txtTIAV4)
        Me.GroupBox5.Controls.Add(Me.txtTIAV3)
        Me.GroupBox5.Controls.Add(Me.txtTIAV2)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.btnGetTIA)
        Me.GroupBox5.Controls.Add(Me.txtTIAC1)
        Me.GroupBox5.Controls.Add(Me.txtTIAC2)
        Me.GroupBox5.Controls.Add(Me.txtTIAC3)
        Me.GroupBox5.Controls.Add(Me.txtTIAC4)
        Me.GroupBox5.Controls.Add(Me.lblVCCXI)
        Me.GroupBox5.Controls.Add(Me.txtTIAV1)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(9, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(479, 173)
        Me.GroupBox5.TabIndex = 265
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "TIA VCC"
        '
        'tbnAllTIAOff
        '
        Me.tbnAllTIAOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnAllTIAOff.Location = New System.Drawing.Point(299, 138)
        Me.tbnAllTIAOff.Name = "tbnAllTIAOff"
        Me.tbnAllTIAOff.Size = New System.Drawing.Size(87, 28)
        Me.tbnAllTIAOff.TabIndex = 314
        Me.tbnAllTIAOff.Text = "All TIA OFF"
        Me.tbnAllTIAOff.UseVisualStyleBackColor = True
        '
        'btnTIAON
        '
        Me.btnTIAON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTIAON.Location = New System.Drawing.Point(184, 138)
        Me.btnTIAON.Name = "btnTIAON"
        Me.btnTIAON.Size = New System.Drawing.Size(112, 28)
        Me.btnTIAON.TabIndex = 313
        Me.btnTIAON.Text = "All TIA VCC ON"
        Me.btnTIAON.UseVisualStyleBackColor = True
        '
        'btnGetTIAVol
        '
        Me.btnGetTIAVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetTIAVol.Location = New System.Drawing.Point(2, 138)
        Me.btnGetTIAVol.Name = "btnGetTIAVol"
        Me.btnGetTIAVol.Size = New System.Drawing.Size(91, 28)
        Me.btnGetTIAVol.TabIndex = 35
        Me.btnGetTIAVol.Text = "Get Voltage"
        Me.btnGetTIAVol.UseVisualStyleBackColor = True
        '
        'lblGetVCCYQ
        '
        Me.lblGetVCCYQ.AutoSize = True
        Me.lblGetVCCYQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGetVCCYQ.Location = New System.Drawing.Point(269, 111)
        Me.lblGetVCCYQ.Name = "lblGetVCCYQ"
        Me.lblGetVCCYQ.Size = New System.Drawing.Size(58, 16)
        Me.lblGetVCCYQ.TabIndex = 312
        Me.lblGetVCCYQ.Text = "VCC-YQ"
        '
        'lblGetVCCYI
        '
        Me.lblGetVCCYI.AutoSize = True
        Me.lblGetVCCYI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGetVCCYI.Location = New System.Drawing.Point(269, 81)
        Me.lblGetVCCYI.Name = "lblGetVCCYI"
        Me.lblGetVCCYI.Size = New System.Drawing.Size(51, 16)
        Me.lblGetVCCYI.TabIndex = 311
        Me.lblGetVCCYI.Text = "VCC-YI"
        '
        'lblGetVCCXQ
        '
        Me.lblGetVCCXQ.AutoSize = True
        Me.lblGetVCCXQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGetVCCXQ.Location = New System.Drawing.Point(269, 52)
        Me.lblGetVCCXQ.Name = "lblGetVCCXQ"
        Me.lblGetVCCXQ.Size = New System.Drawing.Size(57, 16)
        Me.lblGetVCCXQ.TabIndex = 310
        Me.lblGetVCCXQ.Text = "VCC-XQ"
        '
        'lblGetVCCXI
        '
        Me.lblGetVCCXI.AutoSize = True
        Me.lblGetVCCXI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGetVCCXI.Location = New System.Drawing.Point(269, 23)
        Me.lblGetVCCXI.Name = "lblGetVCCXI"
        Me.lblGetVCCXI.Size = New System.Drawing.Size(50, 16)
        Me.lblGetVCCXI.TabIndex = 309
        Me.lblGetVCCXI.Text = "VCC-XI"
        '
        'lblVCCYQ
        '
        Me.lblVCCYQ.AutoSize = True
        Me.lblVCCYQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCCYQ.Location = New System.Drawing.Point(9, 111)
        Me.lblVCCYQ.Name = "lblVCCYQ"
        Me.lblVCCYQ.Size = New System.Drawing.Size(58, 16)
        Me.lblVCCYQ.TabIndex = 308
        Me.lblVCCYQ.Text = "VCC-YQ"
        '
        'lblVCCYI
        '
        Me.lblVCCYI.AutoSize = True
        Me.lblVCCYI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCCYI.Location = New System.Drawing.Point(9, 81)
        Me.lblVCCYI.Name = "lblVCCYI"
        Me.lblVCCYI.Size = New System.Drawing.Size(51, 16)
        Me.lblVCCYI.TabIndex = 307
        Me.lblVCCYI.Text = "VCC-YI"
        '
        'lblVCCXQ
        '
        Me.lblVCCXQ.AutoSize = True
        Me.lblVCCXQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCCXQ.Location = New System.Drawing.Point(9, 52)
        Me.lblVCCXQ.Name = "lblVCCXQ"
        Me.lblVCCXQ.Size = New System.Drawing.Size(57, 16)
        Me.lblVCCXQ.TabIndex = 306
        Me.lblVCCXQ.Text = "VCC-XQ"
        '
        'btnSetTIA
        '
        Me.btnSetTIA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetTIA.Location = New System.Drawing.Point(95, 138)
        Me.btnSetTIA.Name = "btnSetTIA"
        Me.btnSetTIA.Size = New System.Drawing.Size(87, 28)
        Me.btnSetTIA.TabIndex = 34
        Me.btnSetTIA.Text = "Set Voltage"
        Me.btnSetTIA.UseVisualStyleBackColor = True
        '
        'txtTIAV4
        '
        Me.txtTIAV4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIAV4.Location = New System.Drawing.Point(84, 107)
        Me.txtTIAV4.Name = "txtTIAV4"
        Me.txtTIAV4.Size = New System.Drawing.Size(88, 22)
        Me.txtTIAV4.TabIndex = 33
        Me.txtTIAV4.Text = "3.3"
        Me.txtTIAV4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtTIAV4, "0~3.5V")
        '
        'txtTIAV3
        '
        Me.txtTIAV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIAV3.Location = New System.Drawing.Point(84, 78)
        Me.txtTIAV3.Name = "txtTIAV3"
        Me.txtTIAV3.Size = New System.Drawing.Size(88, 22)
        Me.txtTIAV3.TabIndex = 32
        Me.txtTIAV3.Text = "3.3"
        Me.txtTIAV3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtTIAV3, "0~3.5V")
        '
        'txtTIAV2
        '
        Me.txtTIAV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIAV2.Location = New System.Drawing.Point(84, 49)
        Me.txtTIAV2.Name = "txtTIAV2"
        Me.txtTIAV2.Size = New System.Drawing.Size(88, 22)
        Me.txtTIAV2.TabIndex = 31
        Me.txtTIAV2.Text = "3.3"
        Me.txtTIAV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtTIAV2, "0~3.5V")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(174, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 16)
        Me.Label8.TabIndex = 301
        Me.Label8.Text = "V"
        '
        'btnGetTIA
        '
        Me.btnGetTIA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetTIA.Location = New System.Drawing.Point(388, 138)
        Me.btnGetTIA.Name = "btnGetTIA"
        Me.btnGetTIA.Size = New System.Drawing.Size(87, 28)
        Me.btnGetTIA.TabIndex = 36
        Me.btnGetTIA.Text = "Get Current"
        Me.btnGetTIA.UseVisualStyleBackColor = True
        '
        'txtTIAC1
        '
        Me.txtTIAC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIAC1.Location = New System.Drawing.Point(344, 23)
        Me.txtTIAC1.Name = "txtTIAC1"
        Me.txtTIAC1.ReadOnly = True
        Me.txtTIAC1.Size = New System.Drawing.Size(88, 22)
        Me.txtTIAC1.TabIndex = 291
        Me.txtTIAC1.Text = "0"
        Me.txtTIAC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTIAC2
        '
        Me.txtTIAC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIAC2.Location = New System.Drawing.Point(344, 53)
        Me.txtTIAC2.Name = "txtTIAC2"
        Me.txtTIAC2.ReadOnly = True
        Me.txtTIAC2.Size = New System.Drawing.Size(88, 22)
        Me.txtTIAC2.TabIndex = 292
        Me.txtTIAC2.Text = "0"
        Me.txtTIAC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTIAC3
        '
        Me.txtTIAC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIAC3.Location = New System.Drawing.Point(344, 80)
        Me.txtTIAC3.Name = "txtTIAC3"
        Me.txtTIAC3.ReadOnly = True
        Me.txtTIAC3.Size = New System.Drawing.Size(88, 22)
        Me.txtTIAC3.TabIndex = 293
        Me.txtTIAC3.Text = "0"
        Me.txtTIAC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTIAC4
        '
        Me.txtTIAC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIAC4.Location = New System.Drawing.Point(344, 107)
        Me.txtTIAC4.Name = "txtTIAC4"
        Me.txtTIAC4.ReadOnly = True
        Me.txtTIAC4.Size = New System.Drawing.Size(88, 22)
        Me.txtTIAC4.TabIndex = 294
        Me.txtTIAC4.Text = "0"
        Me.txtTIAC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVCCXI
        '
        Me.lblVCCXI.AutoSize = True
        Me.lblVCCXI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCCXI.Location = New System.Drawing.Point(10, 23)
        Me.lblVCCXI.Name = "lblVCCXI"
        Me.lblVCCXI.Size = New System.Drawing.Size(50, 16)
        Me.lblVCCXI.TabIndex = 290
        Me.lblVCCXI.Text = "VCC-XI"
        '
        'txtTIAV1
        '
        Me.txtTIAV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIAV1.Location = New System.Drawing.Point(84, 20)
        Me.txtTIAV1.Name = "txtTIAV1"
        Me.txtTIAV1.Size = New System.Drawing.Size(88, 22)
        Me.txtTIAV1.TabIndex = 30
        Me.txtTIAV1.Text = "3.3"
        Me.txtTIAV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtTIAV1, "0~3.5V")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(434, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 16)
        Me.Label3.TabIndex = 285
        Me.Label3.Text = "mA"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnExternal)
        Me.GroupBox6.Controls.Add(Me.btnGetGCVol)
        Me.GroupBox6.Controls.Add(Me.btnGetGC)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.txtGetVGCYQ)
        Me.GroupBox6.Controls.Add(Me.txtGetVGCXI)
        Me.GroupBox6.Controls.Add(Me.txtGetVGCYI)
        Me.GroupBox6.Controls.Add(Me.txtGetVGCXQ)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.lblmVForGet)
        Me.GroupBox6.Controls.Add(Me.txtVOAYI)
        Me.GroupBox6.Controls.Add(Me.btnSetGC)
        Me.GroupBox6.Controls.Add(Me.txtVOAYQ)
        Me.GroupBox6.Controls.Add(Me.txtVOAXI)
        Me.GroupBox6.Controls.Add(Me.txtVOAXQ)
        Me.GroupBox6.Controls.Add(Me.lblYQOA)
        Me.GroupBox6.Controls.Add(Me.lblYIOA)
        Me.GroupBox6.Controls.Add(Me.lblXQOA)
        Me.GroupBox6.Controls.Add(Me.lblXIOA)
        Me.GroupBox6.Controls.Add(Me.txtVGCYQ)
        Me.GroupBox6.Controls.Add(Me.txtVGCXI)
        Me.GroupBox6.Controls.Add(Me.txtVGCYI)
        Me.GroupBox6.Controls.Add(Me.txtVGCXQ)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.lblSHDY)
        Me.GroupBox6.Controls.Add(Me.lblSHDX)
        Me.GroupBox6.Controls.Add(Me.lblMCY)
        Me.GroupBox6.Controls.Add(Me.lblMCX)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.txtSHDY)
        Me.GroupBox6.Controls.Add(Me.txtMCX)
        Me.GroupBox6.Controls.Add(Me.txtSHDX)
        Me.GroupBox6.Controls.Add(Me.txtMCY)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(494, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(505, 268)
        Me.GroupBox6.TabIndex = 264
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "AGC/MGC"
        '
        'btnExternal
        '
        Me.btnExternal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExternal.Location = New System.Drawing.Point(388, 231)
        Me.btnExternal.Name = "btnExternal"
        Me.btnExternal.Size = New System.Drawing.Size(101, 28)
        Me.btnExternal.TabIndex = 338
        Me.btnExternal.Text = "External Ctrl"
        Me.btnExternal.UseVisualStyleBackColor = True
        '
        'btnGetGCVol
        '
        Me.btnGetGCVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetGCVol.Location = New System.Drawing.Point(402, 81)
        Me.btnGetGCVol.Name = "btnGetGCVol"
        Me.btnGetGCVol.Size = New System.Drawing.Size(87, 28)
        Me.btnGetGCVol.TabIndex = 56
        Me.btnGetGCVol.Text = "Get Voltage"
        Me.btnGetGCVol.UseVisualStyleBackColor = True
        '
        'btnGetGC
        '
        Me.btnGetGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetGC.Location = New System.Drawing.Point(402, 148)
        Me.btnGetGC.Name = "btnGetGC"
        Me.btnGetGC.Size = New System.Drawing.Size(87, 28)
        Me.btnGetGC.TabIndex = 57
        Me.btnGetGC.Text = "Get GC"
        Me.btnGetGC.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(364, 154)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 16)
        Me.Label23.TabIndex = 337
        Me.Label23.Text = "mV"
        '
        'txtGetVGCYQ
        '
        Me.txtGetVGCYQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGetVGCYQ.Location = New System.Drawing.Point(274, 235)
        Me.txtGetVGCYQ.Name = "txtGetVGCYQ"
        Me.txtGetVGCYQ.ReadOnly = True
        Me.txtGetVGCYQ.Size = New System.Drawing.Size(88, 22)
        Me.txtGetVGCYQ.TabIndex = 336
        Me.txtGetVGCYQ.Text = "0"
        Me.txtGetVGCYQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGetVGCXI
        '
        Me.txtGetVGCXI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGetVGCXI.Location = New System.Drawing.Point(274, 151)
        Me.txtGetVGCXI.Name = "txtGetVGCXI"
        Me.txtGetVGCXI.ReadOnly = True
        Me.txtGetVGCXI.Size = New System.Drawing.Size(88, 22)
        Me.txtGetVGCXI.TabIndex = 333
        Me.txtGetVGCXI.Text = "0"
        Me.txtGetVGCXI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGetVGCYI
        '
        Me.txtGetVGCYI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGetVGCYI.Location = New System.Drawing.Point(274, 207)
        Me.txtGetVGCYI.Name = "txtGetVGCYI"
        Me.txtGetVGCYI.ReadOnly = True
        Me.txtGetVGCYI.Size = New System.Drawing.Size(88, 22)
        Me.txtGetVGCYI.TabIndex = 335
        Me.txtGetVGCYI.Text = "0"
        Me.txtGetVGCYI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGetVGCXQ
        '
        Me.txtGetVGCXQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGetVGCXQ.Location = New System.Drawing.Point(274, 179)
        Me.txtGetVGCXQ.Name = "txtGetVGCXQ"
        Me.txtGetVGCXQ.ReadOnly = True
        Me.txtGetVGCXQ.Size = New System.Drawing.Size(88, 22)
        Me.txtGetVGCXQ.TabIndex = 334
        Me.txtGetVGCXQ.Text = "0"
        Me.txtGetVGCXQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(208, 237)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(50, 16)
        Me.Label47.TabIndex = 332
        Me.Label47.Text = "GC-YQ"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(208, 209)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(43, 16)
        Me.Label48.TabIndex = 331
        Me.Label48.Text = "GC-YI"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(208, 181)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(49, 16)
        Me.Label49.TabIndex = 330
        Me.Label49.Text = "GC-XQ"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(208, 153)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(42, 16)
        Me.Label50.TabIndex = 329
        Me.Label50.Text = "GC-XI"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(364, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 16)
        Me.Label20.TabIndex = 328
        Me.Label20.Text = "V"
        '
        'lblmVForGet
        '
        Me.lblmVForGet.AutoSize = True
        Me.lblmVForGet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmVForGet.Location = New System.Drawing.Point(162, 153)
        Me.lblmVForGet.Name = "lblmVForGet"
        Me.lblmVForGet.Size = New System.Drawing.Size(17, 16)
        Me.lblmVForGet.TabIndex = 327
        Me.lblmVForGet.Text = "V"
        '
        'txtVOAYI
        '
        Me.txtVOAYI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVOAYI.Location = New System.Drawing.Point(72, 208)
        Me.txtVOAYI.Name = "txtVOAYI"
        Me.txtVOAYI.Size = New System.Drawing.Size(88, 22)
        Me.txtVOAYI.TabIndex = 53
        Me.txtVOAYI.Text = "0"
        Me.txtVOAYI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtVOAYI, "0~3.3V")
        '
        'btnSetGC
        '
        Me.btnSetGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetGC.Location = New System.Drawing.Point(402, 23)
        Me.btnSetGC.Name = "btnSetGC"
        Me.btnSetGC.Size = New System.Drawing.Size(87, 28)
        Me.btnSetGC.TabIndex = 55
        Me.btnSetGC.Text = "Set Voltage"
        Me.btnSetGC.UseVisualStyleBackColor = True
        '
        'txtVOAYQ
        '
        Me.txtVOAYQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVOAYQ.Location = New System.Drawing.Point(72, 237)
        Me.txtVOAYQ.Name = "txtVOAYQ"
        Me.txtVOAYQ.Size = New System.Drawing.Size(88, 22)
        Me.txtVOAYQ.TabIndex = 54
        Me.txtVOAYQ.Text = "0"
        Me.txtVOAYQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtVOAYQ, "0~3.3V")
        '
        'txtVOAXI
        '
        Me.txtVOAXI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVOAXI.Location = New System.Drawing.Point(72, 150)
        Me.txtVOAXI.Name = "txtVOAXI"
        Me.txtVOAXI.Size = New System.Drawing.Size(88, 22)
        Me.txtVOAXI.TabIndex = 51
        Me.txtVOAXI.Text = "0"
        Me.txtVOAXI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtVOAXI, "0~3.3V")
        '
        'txtVOAXQ
        '
        Me.txtVOAXQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVOAXQ.Location = New System.Drawing.Point(72, 179)
        Me.txtVOAXQ.Name = "txtVOAXQ"
        Me.txtVOAXQ.Size = New System.Drawing.Size(88, 22)
        Me.txtVOAXQ.TabIndex = 52
        Me.txtVOAXQ.Text = "0"
        Me.txtVOAXQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtVOAXQ, "0~3.3V")
        '
        'lblYQOA
        '
        Me.lblYQOA.AutoSize = True
        Me.lblYQOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYQOA.Location = New System.Drawing.Point(13, 238)
        Me.lblYQOA.Name = "lblYQOA"
        Me.lblYQOA.Size = New System.Drawing.Size(50, 16)
        Me.lblYQOA.TabIndex = 318
        Me.lblYQOA.Text = "OA-YQ"
        '
        'lblYIOA
        '
        Me.lblYIOA.AutoSize = True
        Me.lblYIOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYIOA.Location = New System.Drawing.Point(13, 210)
        Me.lblYIOA.Name = "lblYIOA"
        Me.lblYIOA.Size = New System.Drawing.Size(43, 16)
        Me.lblYIOA.TabIndex = 317
        Me.lblYIOA.Text = "OA-YI"
        '
        'lblXQOA
        '
        Me.lblXQOA.AutoSize = True
        Me.lblXQOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXQOA.Location = New System.Drawing.Point(13, 182)
        Me.lblXQOA.Name = "lblXQOA"
        Me.lblXQOA.Size = New System.Drawing.Size(49, 16)
        Me.lblXQOA.TabIndex = 316
        Me.lblXQOA.Text = "OA-XQ"
        '
        'lblXIOA
        '
        Me.lblXIOA.AutoSize = True
        Me.lblXIOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXIOA.Location = New System.Drawing.Point(13, 154)
        Me.lblXIOA.Name = "lblXIOA"
        Me.lblXIOA.Size = New System.Drawing.Size(42, 16)
        Me.lblXIOA.TabIndex = 315
        Me.lblXIOA.Text = "OA-XI"
        '
        'txtVGCYQ
        '
        Me.txtVGCYQ.Enabled = False
        Me.txtVGCYQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVGCYQ.Location = New System.Drawing.Point(274, 111)
        Me.txtVGCYQ.Name = "txtVGCYQ"
        Me.txtVGCYQ.Size = New System.Drawing.Size(88, 22)
        Me.txtVGCYQ.TabIndex = 50
        Me.txtVGCYQ.Text = "0"
        Me.txtVGCYQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtVGCYQ, "0~3.3V")
        '
        'txtVGCXI
        '
        Me.txtVGCXI.Enabled = False
        Me.txtVGCXI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVGCXI.Location = New System.Drawing.Point(274, 23)
        Me.txtVGCXI.Name = "txtVGCXI"
        Me.txtVGCXI.Size = New System.Drawing.Size(88, 22)
        Me.txtVGCXI.TabIndex = 47
        Me.txtVGCXI.Text = "0"
        Me.txtVGCXI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtVGCXI, "0~3.3V")
        '
        'txtVGCYI
        '
        Me.txtVGCYI.Enabled = False
        Me.txtVGCYI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVGCYI.Location = New System.Drawing.Point(274, 81)
        Me.txtVGCYI.Name = "txtVGCYI"
        Me.txtVGCYI.Size = New System.Drawing.Size(88, 22)
        Me.txtVGCYI.TabIndex = 49
        Me.txtVGCYI.Text = "0"
        Me.txtVGCYI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtVGCYI, "0~3.3V")
        '
        'txtVGCXQ
        '
        Me.txtVGCXQ.Enabled = False
        Me.txtVGCXQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVGCXQ.Location = New System.Drawing.Point(274, 52)
        Me.txtVGCXQ.Name = "txtVGCXQ"
        Me.txtVGCXQ.Size = New System.Drawing.Size(88, 22)
        Me.txtVGCXQ.TabIndex = 48
        Me.txtVGCXQ.Text = "0"
        Me.txtVGCXQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtVGCXQ, "0~3.3V")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(208, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 16)
        Me.Label10.TabIndex = 310
        Me.Label10.Text = "GC-YQ"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(208, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 16)
        Me.Label11.TabIndex = 309
        Me.Label11.Text = "GC-YI"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(208, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 16)
        Me.Label17.TabIndex = 308
        Me.Label17.Text = "GC-XQ"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(208, 26)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 16)
        Me.Label18.TabIndex = 307
        Me.Label18.Text = "GC-XI"
        '
        'lblSHDY
        '
        Me.lblSHDY.AutoSize = True
        Me.lblSHDY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSHDY.Location = New System.Drawing.Point(13, 114)
        Me.lblSHDY.Name = "lblSHDY"
        Me.lblSHDY.Size = New System.Drawing.Size(50, 16)
        Me.lblSHDY.TabIndex = 306
        Me.lblSHDY.Text = "SHD-Y"
        '
        'lblSHDX
        '
        Me.lblSHDX.AutoSize = True
        Me.lblSHDX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSHDX.Location = New System.Drawing.Point(13, 85)
        Me.lblSHDX.Name = "lblSHDX"
        Me.lblSHDX.Size = New System.Drawing.Size(49, 16)
        Me.lblSHDX.TabIndex = 305
        Me.lblSHDX.Text = "SHD-X"
        '
        'lblMCY
        '
        Me.lblMCY.AutoSize = True
        Me.lblMCY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMCY.Location = New System.Drawing.Point(13, 56)
        Me.lblMCY.Name = "lblMCY"
        Me.lblMCY.Size = New System.Drawing.Size(41, 16)
        Me.lblMCY.TabIndex = 304
        Me.lblMCY.Text = "MC-Y"
        '
        'lblMCX
        '
        Me.lblMCX.AutoSize = True
        Me.lblMCX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMCX.Location = New System.Drawing.Point(13, 27)
        Me.lblMCX.Name = "lblMCX"
        Me.lblMCX.Size = New System.Drawing.Size(40, 16)
        Me.lblMCX.TabIndex = 303
        Me.lblMCX.Text = "MC-X"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(162, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 16)
        Me.Label12.TabIndex = 302
        Me.Label12.Text = "V"
        '
        'txtSHDY
        '
        Me.txtSHDY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSHDY.Location = New System.Drawing.Point(72, 111)
        Me.txtSHDY.Name = "txtSHDY"
        Me.txtSHDY.Size = New System.Drawing.Size(88, 22)
        Me.txtSHDY.TabIndex = 56
        Me.txtSHDY.Text = "0"
        Me.txtSHDY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtSHDY, "0~3.3V")
        '
        'txtMCX
        '
        Me.txtMCX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMCX.Location = New System.Drawing.Point(72, 24)
        Me.txtMCX.Name = "txtMCX"
        Me.txtMCX.Size = New System.Drawing.Size(88, 22)
        Me.txtMCX.TabIndex = 43
        Me.txtMCX.Text = "0"
        Me.txtMCX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtMCX, "0~3.3V")
        '
        'txtSHDX
        '
        Me.txtSHDX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSHDX.Location = New System.Drawing.Point(72, 82)
        Me.txtSHDX.Name = "txtSHDX"
        Me.txtSHDX.Size = New System.Drawing.Size(88, 22)
        Me.txtSHDX.TabIndex = 45
        Me.txtSHDX.Text = "0"
        Me.txtSHDX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtSHDX, "0~3.3V")
        '
        'txtMCY
        '
        Me.txtMCY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMCY.Location = New System.Drawing.Point(72, 53)
        Me.txtMCY.Name = "txtMCY"
        Me.txtMCY.Size = New System.Drawing.Size(88, 22)
        Me.txtMCY.TabIndex = 44
        Me.txtMCY.Text = "0"
        Me.txtMCY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtMCY, "0~3.3V")
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label51)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Controls.Add(Me.Label54)
        Me.GroupBox7.Controls.Add(Me.txtPKD1)
        Me.GroupBox7.Controls.Add(Me.btnGetTIAVpk)
        Me.GroupBox7.Controls.Add(Me.txtPKD4)
        Me.GroupBox7.Controls.Add(Me.txtPKD3)
        Me.GroupBox7.Controls.Add(Me.txtPKD2)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(9, 182)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(231, 168)
        Me.GroupBox7.TabIndex = 266
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "TIA PKD"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(26, 113)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(58, 16)
        Me.Label51.TabIndex = 315
        Me.Label51.Text = "PKD-YQ"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(26, 83)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(51, 16)
        Me.Label52.TabIndex = 314
        Me.Label52.Text = "PKD-YI"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(26, 53)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(57, 16)
        Me.Label53.TabIndex = 313
        Me.Label53.Text = "PKD-XQ"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(26, 23)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(50, 16)
        Me.Label54.TabIndex = 312
        Me.Label54.Text = "PKD-XI"
        '
        'txtPKD1
        '
        Me.txtPKD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPKD1.Location = New System.Drawing.Point(101, 18)
        Me.txtPKD1.Name = "txtPKD1"
        Me.txtPKD1.ReadOnly = True
        Me.txtPKD1.Size = New System.Drawing.Size(88, 22)
        Me.txtPKD1.TabIndex = 295
        Me.txtPKD1.Text = "0"
        Me.txtPKD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPKD1, "0~5.5V")
        '
        'btnGetTIAVpk
        '
        Me.btnGetTIAVpk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetTIAVpk.Location = New System.Drawing.Point(101, 139)
        Me.btnGetTIAVpk.Name = "btnGetTIAVpk"
        Me.btnGetTIAVpk.Size = New System.Drawing.Size(87, 28)
        Me.btnGetTIAVpk.TabIndex = 37
        Me.btnGetTIAVpk.Text = "Get Voltage"
        Me.btnGetTIAVpk.UseVisualStyleBackColor = True
        '
        'txtPKD4
        '
        Me.txtPKD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPKD4.Location = New System.Drawing.Point(101, 109)
        Me.txtPKD4.Name = "txtPKD4"
        Me.txtPKD4.ReadOnly = True
        Me.txtPKD4.Size = New System.Drawing.Size(88, 22)
        Me.txtPKD4.TabIndex = 298
        Me.txtPKD4.Text = "0"
        Me.txtPKD4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPKD4, "0~5.5V")
        '
        'txtPKD3
        '
        Me.txtPKD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPKD3.Location = New System.Drawing.Point(101, 79)
        Me.txtPKD3.Name = "txtPKD3"
        Me.txtPKD3.ReadOnly = True
        Me.txtPKD3.Size = New System.Drawing.Size(88, 22)
        Me.txtPKD3.TabIndex = 297
        Me.txtPKD3.Text = "0"
        Me.txtPKD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPKD3, "0~5.5V")
        '
        'txtPKD2
        '
        Me.txtPKD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPKD2.Location = New System.Drawing.Point(101, 49)
        Me.txtPKD2.Name = "txtPKD2"
        Me.txtPKD2.ReadOnly = True
        Me.txtPKD2.Size = New System.Drawing.Size(88, 22)
        Me.txtPKD2.TabIndex = 296
        Me.txtPKD2.Text = "0"
        Me.txtPKD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipLimit.SetToolTip(Me.txtPKD2, "0~5.5V")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(191, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 16)
        Me.Label6.TabIndex = 280
        Me.Label6.Text = "mV"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1012, 353)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "         Switch         "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.btnPDUnselect)
        Me.GroupBox10.Controls.Add(Me.tbnSetPDSwitch)
        Me.GroupBox10.Controls.Add(Me.CheckBox64)
        Me.GroupBox10.Controls.Add(Me.CheckBox65)
        Me.GroupBox10.Controls.Add(Me.CheckBox66)
        Me.GroupBox10.Controls.Add(Me.CheckBox67)
        Me.GroupBox10.Controls.Add(Me.CheckBox60)
        Me.GroupBox10.Controls.Add(Me.CheckBox61)
        Me.GroupBox10.Controls.Add(Me.CheckBox62)
        Me.GroupBox10.Controls.Add(Me.CheckBox63)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox10.Location = New System.Drawing.Point(9, 281)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(990, 69)
        Me.GroupBox10.TabIndex = 60
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "PD Switch Control"
        '
        'btnPDUnselect
        '
        Me.btnPDUnselect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPDUnselect.Location = New System.Drawing.Point(732, 29)
        Me.btnPDUnselect.Name = "btnPDUnselect"
        Me.btnPDUnselect.Size = New System.Drawing.Size(127, 28)
        Me.btnPDUnselect.TabIndex = 98
        Me.btnPDUnselect.Text = "All UnSelected"
        Me.btnPDUnselect.UseVisualStyleBackColor = True
        '
        'tbnSetPDSwitch
        '
        Me.tbnSetPDSwitch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbnSetPDSwitch.Location = New System.Drawing.Point(870, 29)
        Me.tbnSetPDSwitch.Name = "tbnSetPDSwitch"
        Me.tbnSetPDSwitch.Size = New System.Drawing.Size(87, 28)
        Me.tbnSetPDSwitch.TabIndex = 97
        Me.tbnSetPDSwitch.Text = "Set"
        Me.tbnSetPDSwitch.UseVisualStyleBackColor = True
        '
        'CheckBox64
        '
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox64.Location = New System.Drawing.Point(377, 36)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(68, 19)
        Me.CheckBox64.TabIndex = 82
        Me.CheckBox64.Text = "PD-YI-A"
        Me.CheckBox64.UseVisualStyleBackColor = True
        '
        'CheckBox65
        '
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox65.Location = New System.Drawing.Point(464, 36)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox65.TabIndex = 83
        Me.CheckBox65.Text = "PD-YI-B"
        Me.CheckBox65.UseVisualStyleBackColor = True
        '
        'CheckBox66
        '
        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox66.Location = New System.Drawing.Point(553, 36)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(75, 19)
        Me.CheckBox66.TabIndex = 84
        Me.CheckBox66.Text = "PD-YQ-C"
        Me.CheckBox66.UseVisualStyleBackColor = True
        '
        'CheckBox67
        '
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox67.Location = New System.Drawing.Point(642, 36)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox67.TabIndex = 85
        Me.CheckBox67.Text = "PD-YQ-D"
        Me.CheckBox67.UseVisualStyleBackColor = True
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox60.Location = New System.Drawing.Point(25, 36)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox60.TabIndex = 78
        Me.CheckBox60.Text = "PD-XI-A"
        Me.CheckBox60.UseVisualStyleBackColor = True
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox61.Location = New System.Drawing.Point(112, 36)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(70, 19)
        Me.CheckBox61.TabIndex = 79
        Me.CheckBox61.Text = "PD-XI-B"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox62.Location = New System.Drawing.Point(200, 36)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox62.TabIndex = 80
        Me.CheckBox62.Text = "PD-XQ-C"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox63
        '
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox63.Location = New System.Drawing.Point(287, 36)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(77, 19)
        Me.CheckBox63.TabIndex = 81
        Me.CheckBox63.Text = "PD-XQ-D"
        Me.CheckBox63.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox51)
        Me.GroupBox9.Controls.Add(Me.CheckBox52)
        Me.GroupBox9.Controls.Add(Me.CheckBox53)
        Me.GroupBox9.Controls.Add(Me.CheckBox54)
        Me.GroupBox9.Controls.Add(Me.CheckBox55)
        Me.GroupBox9.Controls.Add(Me.CheckBox56)
        Me.GroupBox9.Controls.Add(Me.CheckBox50)
        Me.GroupBox9.Controls.Add(Me.CheckBox49)
        Me.GroupBox9.Controls.Add(Me.CheckBox48)
        Me.GroupBox9.Controls.Add(Me.btnAllUnSelected)
        Me.GroupBox9.Controls.Add(Me.CheckBox41)
        Me.GroupBox9.Controls.Add(Me.CheckBox42)
        Me.GroupBox9.Controls.Add(Me.CheckBox43)
        Me.GroupBox9.Controls.Add(Me.CheckBox44)
        Me.GroupBox9.Controls.Add(Me.CheckBox45)
        Me.GroupBox9.Controls.Add(Me.CheckBox46)
        Me.GroupBox9.Controls.Add(Me.CheckBox47)
        Me.GroupBox9.Controls.Add(Me.CheckBox31)
        Me.GroupBox9.Controls.Add(Me.btnSetAllSwtich)
        Me.GroupBox9.Controls.Add(Me.CheckBox32)
        Me.GroupBox9.Controls.Add(Me.CheckBox33)
        Me.GroupBox9.Controls.Add(Me.CheckBox34)
        Me.GroupBox9.Controls.Add(Me.CheckBox35)
        Me.GroupBox9.Controls.Add(Me.CheckBox36)
        Me.GroupBox9.Controls.Add(Me.CheckBox37)
        Me.GroupBox9.Controls.Add(Me.CheckBox38)
        Me.GroupBox9.Controls.Add(Me.CheckBox39)
        Me.GroupBox9.Controls.Add(Me.CheckBox40)
        Me.GroupBox9.Controls.Add(Me.CheckBox21)
        Me.GroupBox9.Controls.Add(Me.CheckBox22)
        Me.GroupBox9.Controls.Add(Me.CheckBox23)
        Me.GroupBox9.Controls.Add(Me.CheckBox24)
        Me.GroupBox9.Controls.Add(Me.CheckBox25)
        Me.GroupBox9.Controls.Add(Me.CheckBox26)
        Me.GroupBox9.Controls.Add(Me.CheckBox27)
        Me.GroupBox9.Controls.Add(Me.CheckBox28)
        Me.GroupBox9.Controls.Add(Me.CheckBox29)
        Me.GroupBox9.Controls.Add(Me.CheckBox30)
        Me.GroupBox9.Controls.Add(Me.CheckBox11)
        Me.GroupBox9.Controls.Add(Me.CheckBox12)
        Me.GroupBox9.Controls.Add(Me.CheckBox13)
        Me.GroupBox9.Controls.Add(Me.CheckBox14)
        Me.GroupBox9.Controls.Add(Me.CheckBox15)
        Me.GroupBox9.Controls.Add(Me.CheckBox16)
        Me.GroupBox9.Controls.Add(Me.CheckBox17)
        Me.GroupBox9.Controls.Add(Me.CheckBox18)
        Me.GroupBox9.Controls.Add(Me.CheckBox19)
        Me.GroupBox9.Controls.Add(Me.CheckBox20)
        Me.GroupBox9.Controls.Add(Me.CheckBox1)
        Me.GroupBox9.Controls.Add(Me.CheckBox2)
        Me.GroupBox9.Controls.Add(Me.CheckBox3)
        Me.GroupBox9.Controls.Add(Me.CheckBox4)
        Me.GroupBox9.Controls.Add(Me.CheckBox5)
        Me.GroupBox9.Controls.Add(Me.CheckBox6)
        Me.GroupBox9.Controls.Add(Me.CheckBox7)
        Me.GroupBox9.Controls.Add(Me.CheckBox8)
        Me.GroupBox9.Controls.Add(Me.CheckBox9)
        Me.GroupBox9.Controls.Add(Me.CheckBox10)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(9, 5)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(990, 269)
        Me.GroupBox9.TabIndex = 59
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Switch Control"
        '
        'CheckBox51
        '
        Me.CheckBox51.AutoSize = True
        Me.CheckBox51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox51.Location = New System.Drawing.Point(25, 222)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox51.TabIndex = 105
        Me.CheckBox51.Text = "Switch51"
        Me.CheckBox51.UseVisualStyleBackColor = True
        '
        'CheckBox52
        '
        Me.CheckBox52.AutoSize = True
        Me.CheckBox52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox52.Location = New System.Drawing.Point(113, 222)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox52.TabIndex = 104
        Me.CheckBox52.Text = "Switch52"
        Me.CheckBox52.UseVisualStyleBackColor = True
        '
        'CheckBox53
        '
        Me.CheckBox53.AutoSize = True
        Me.CheckBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox53.Location = New System.Drawing.Point(200, 222)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox53.TabIndex = 103
        Me.CheckBox53.Text = "Switch53"
        Me.CheckBox53.UseVisualStyleBackColor = True
        '
        'CheckBox54
        '
        Me.CheckBox54.AutoSize = True
        Me.CheckBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox54.Location = New System.Drawing.Point(289, 222)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox54.TabIndex = 100
        Me.CheckBox54.Text = "Switch54"
        Me.CheckBox54.UseVisualStyleBackColor = True
        '
        'CheckBox55
        '
        Me.CheckBox55.AutoSize = True
        Me.CheckBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox55.Location = New System.Drawing.Point(377, 222)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox55.TabIndex = 101
        Me.CheckBox55.Text = "Switch55"
        Me.CheckBox55.UseVisualStyleBackColor = True
        '
        'CheckBox56
        '
        Me.CheckBox56.AutoSize = True
        Me.CheckBox56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox56.Location = New System.Drawing.Point(465, 222)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox56.TabIndex = 102
        Me.CheckBox56.Text = "Switch56"
        Me.CheckBox56.UseVisualStyleBackColor = True
        '
        'CheckBox50
        '
        Me.CheckBox50.AutoSize = True
        Me.CheckBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox50.Location = New System.Drawing.Point(819, 189)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox50.TabIndex = 99
        Me.CheckBox50.Text = "Switch50"
        Me.CheckBox50.UseVisualStyleBackColor = True
        '
        'CheckBox49
        '
        Me.CheckBox49.AutoSize = True
        Me.CheckBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox49.Location = New System.Drawing.Point(732, 189)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox49.TabIndex = 98
        Me.CheckBox49.Text = "Switch49"
        Me.CheckBox49.UseVisualStyleBackColor = True
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox48.Location = New System.Drawing.Point(643, 189)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox48.TabIndex = 97
        Me.CheckBox48.Text = "Switch48"
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'btnAllUnSelected
        '
        Me.btnAllUnSelected.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAllUnSelected.Location = New System.Drawing.Point(731, 225)
        Me.btnAllUnSelected.Name = "btnAllUnSelected"
        Me.btnAllUnSelected.Size = New System.Drawing.Size(127, 28)
        Me.btnAllUnSelected.TabIndex = 96
        Me.btnAllUnSelected.Text = "All UnSelected"
        Me.btnAllUnSelected.UseVisualStyleBackColor = True
        '
        'CheckBox41
        '
        Me.CheckBox41.AutoSize = True
        Me.CheckBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox41.Location = New System.Drawing.Point(25, 184)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox41.TabIndex = 89
        Me.CheckBox41.Text = "Switch41"
        Me.CheckBox41.UseVisualStyleBackColor = True
        '
        'CheckBox42
        '
        Me.CheckBox42.AutoSize = True
        Me.CheckBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox42.Location = New System.Drawing.Point(113, 184)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox42.TabIndex = 90
        Me.CheckBox42.Text = "Switch42"
        Me.CheckBox42.UseVisualStyleBackColor = True
        '
        'CheckBox43
        '
        Me.CheckBox43.AutoSize = True
        Me.CheckBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox43.Location = New System.Drawing.Point(201, 184)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox43.TabIndex = 91
        Me.CheckBox43.Text = "Switch43"
        Me.CheckBox43.UseVisualStyleBackColor = True
        '
        'CheckBox44
        '
        Me.CheckBox44.AutoSize = True
        Me.CheckBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox44.Location = New System.Drawing.Point(289, 185)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox44.TabIndex = 92
        Me.CheckBox44.Text = "Switch44"
        Me.CheckBox44.UseVisualStyleBackColor = True
        '
        'CheckBox45
        '
        Me.CheckBox45.AutoSize = True
        Me.CheckBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox45.Location = New System.Drawing.Point(377, 186)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox45.TabIndex = 93
        Me.CheckBox45.Text = "Switch45"
        Me.CheckBox45.UseVisualStyleBackColor = True
        '
        'CheckBox46
        '
        Me.CheckBox46.AutoSize = True
        Me.CheckBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox46.Location = New System.Drawing.Point(465, 187)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox46.TabIndex = 94
        Me.CheckBox46.Text = "Switch46"
        Me.CheckBox46.UseVisualStyleBackColor = True
        '
        'CheckBox47
        '
        Me.CheckBox47.AutoSize = True
        Me.CheckBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox47.Location = New System.Drawing.Point(554, 189)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox47.TabIndex = 95
        Me.CheckBox47.Text = "Switch47"
        Me.CheckBox47.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox31.Location = New System.Drawing.Point(25, 146)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox31.TabIndex = 79
        Me.CheckBox31.Text = "Switch31"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'btnSetAllSwtich
        '
        Me.btnSetAllSwtich.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetAllSwtich.Location = New System.Drawing.Point(870, 225)
        Me.btnSetAllSwtich.Name = "btnSetAllSwtich"
        Me.btnSetAllSwtich.Size = New System.Drawing.Size(87, 28)
        Me.btnSetAllSwtich.TabIndex = 58
        Me.btnSetAllSwtich.Text = "Set"
        Me.btnSetAllSwtich.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox32.Location = New System.Drawing.Point(112, 146)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox32.TabIndex = 80
        Me.CheckBox32.Text = "Switch32"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox33.Location = New System.Drawing.Point(200, 146)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox33.TabIndex = 81
        Me.CheckBox33.Text = "Switch33"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox34.Location = New System.Drawing.Point(288, 146)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox34.TabIndex = 82
        Me.CheckBox34.Text = "Switch34"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox35.Location = New System.Drawing.Point(376, 147)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox35.TabIndex = 83
        Me.CheckBox35.Text = "Switch35"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox36.Location = New System.Drawing.Point(464, 148)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox36.TabIndex = 84
        Me.CheckBox36.Text = "Switch36"
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox37.Location = New System.Drawing.Point(553, 151)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox37.TabIndex = 85
        Me.CheckBox37.Text = "Switch37"
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox38.Location = New System.Drawing.Point(642, 151)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox38.TabIndex = 86
        Me.CheckBox38.Text = "Switch38"
        Me.CheckBox38.UseVisualStyleBackColor = True
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox39.Location = New System.Drawing.Point(731, 151)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox39.TabIndex = 87
        Me.CheckBox39.Text = "Switch39"
        Me.CheckBox39.UseVisualStyleBackColor = True
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox40.Location = New System.Drawing.Point(818, 151)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox40.TabIndex = 88
        Me.CheckBox40.Text = "Switch40"
        Me.CheckBox40.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox21.Location = New System.Drawing.Point(25, 108)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox21.TabIndex = 69
        Me.CheckBox21.Text = "Switch21"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox22.Location = New System.Drawing.Point(113, 108)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox22.TabIndex = 70
        Me.CheckBox22.Text = "Switch22"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox23.Location = New System.Drawing.Point(201, 108)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox23.TabIndex = 71
        Me.CheckBox23.Text = "Switch23"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox24.Location = New System.Drawing.Point(289, 108)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox24.TabIndex = 72
        Me.CheckBox24.Text = "Switch24"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox25.Location = New System.Drawing.Point(377, 108)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox25.TabIndex = 73
        Me.CheckBox25.Text = "Switch25"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox26.Location = New System.Drawing.Point(465, 108)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox26.TabIndex = 74
        Me.CheckBox26.Text = "Switch26"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox27.Location = New System.Drawing.Point(554, 108)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox27.TabIndex = 75
        Me.CheckBox27.Text = "Switch27"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox28.Location = New System.Drawing.Point(643, 108)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox28.TabIndex = 76
        Me.CheckBox28.Text = "Switch28"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox29.Location = New System.Drawing.Point(732, 108)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox29.TabIndex = 77
        Me.CheckBox29.Text = "Switch29"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox30.Location = New System.Drawing.Point(819, 108)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox30.TabIndex = 78
        Me.CheckBox30.Text = "Switch30"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox11.Location = New System.Drawing.Point(25, 70)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox11.TabIndex = 70
        Me.CheckBox11.Text = "Switch11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox12.Location = New System.Drawing.Point(112, 70)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox12.TabIndex = 12
        Me.CheckBox12.Text = "Switch12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox13.Location = New System.Drawing.Point(201, 70)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox13.TabIndex = 61
        Me.CheckBox13.Text = "Switch13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox14.Location = New System.Drawing.Point(289, 70)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox14.TabIndex = 62
        Me.CheckBox14.Text = "Switch14"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox15.Location = New System.Drawing.Point(377, 70)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox15.TabIndex = 63
        Me.CheckBox15.Text = "Switch15"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox16.Location = New System.Drawing.Point(465, 70)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox16.TabIndex = 64
        Me.CheckBox16.Text = "Switch16"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox17.Location = New System.Drawing.Point(554, 70)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox17.TabIndex = 65
        Me.CheckBox17.Text = "Switch17"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox18.Location = New System.Drawing.Point(643, 70)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox18.TabIndex = 66
        Me.CheckBox18.Text = "Switch18"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox19.Location = New System.Drawing.Point(732, 70)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox19.TabIndex = 67
        Me.CheckBox19.Text = "Switch19"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox20.Location = New System.Drawing.Point(819, 70)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox20.TabIndex = 68
        Me.CheckBox20.Text = "Switch20"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox1.Location = New System.Drawing.Point(25, 33)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox1.TabIndex = 60
        Me.CheckBox1.Text = "Switch1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox2.Location = New System.Drawing.Point(113, 33)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox2.TabIndex = 61
        Me.CheckBox2.Text = "Switch2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox3.Location = New System.Drawing.Point(201, 33)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox3.TabIndex = 62
        Me.CheckBox3.Text = "Switch3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox4.Location = New System.Drawing.Point(289, 33)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox4.TabIndex = 63
        Me.CheckBox4.Text = "Switch4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox5.Location = New System.Drawing.Point(377, 33)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox5.TabIndex = 64
        Me.CheckBox5.Text = "Switch5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox6.Location = New System.Drawing.Point(465, 33)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox6.TabIndex = 65
        Me.CheckBox6.Text = "Switch6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox7.Location = New System.Drawing.Point(554, 33)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox7.TabIndex = 66
        Me.CheckBox7.Text = "Switch7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox8.Location = New System.Drawing.Point(643, 33)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox8.TabIndex = 67
        Me.CheckBox8.Text = "Switch8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox9.Location = New System.Drawing.Point(732, 33)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox9.TabIndex = 68
        Me.CheckBox9.Text = "Switch9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CheckBox10.Location = New System.Drawing.Point(819, 33)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox10.TabIndex = 69
        Me.CheckBox10.Text = "Switch10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1012, 353)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "       Generate New P/N configration File      "
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label57)
        Me.GroupBox11.Controls.Add(Me.cboTemplateFile)
        Me.GroupBox11.Controls.Add(Me.txtPN)
        Me.GroupBox11.Controls.Add(Me.txtItem)
        Me.GroupBox11.Controls.Add(Me.Label56)
        Me.GroupBox11.Controls.Add(Me.txtDescrip)
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.GroupBox11.Controls.Add(Me.btnGenerate)
        Me.GroupBox11.Controls.Add(Me.Label45)
        Me.GroupBox11.Location = New System.Drawing.Point(193, 5)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(614, 345)
        Me.GroupBox11.TabIndex = 9
        Me.GroupBox11.TabStop = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(61, 96)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(98, 16)
        Me.Label57.TabIndex = 8
        Me.Label57.Text = "Part Number:"
        '
        'cboTemplateFile
        '
        Me.cboTemplateFile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTemplateFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTemplateFile.FormattingEnabled = True
        Me.cboTemplateFile.Location = New System.Drawing.Point(220, 198)
        Me.cboTemplateFile.Name = "cboTemplateFile"
        Me.cboTemplateFile.Size = New System.Drawing.Size(332, 24)
        Me.cboTemplateFile.TabIndex = 3
        '
        'txtPN
        '
        Me.txtPN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPN.Location = New System.Drawing.Point(220, 96)
        Me.txtPN.MaxLength = 30
        Me.txtPN.Multiline = True
        Me.txtPN.Name = "txtPN"
        Me.txtPN.Size = New System.Drawing.Size(332, 25)
        Me.txtPN.TabIndex = 1
        '
        'txtItem
        '
        Me.txtItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItem.Location = New System.Drawing.Point(220, 48)
        Me.txtItem.MaxLength = 15
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Size = New System.Drawing.Size(332, 22)
        Me.txtItem.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(61, 199)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(104, 16)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "Pin Template:"
        '
        'txtDescrip
        '
        Me.txtDescrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrip.Location = New System.Drawing.Point(220, 148)
        Me.txtDescrip.MaxLength = 300
        Me.txtDescrip.Multiline = True
        Me.txtDescrip.Name = "txtDescrip"
        Me.txtDescrip.Size = New System.Drawing.Size(332, 25)
        Me.txtDescrip.TabIndex = 2
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(61, 148)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(91, 16)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "Description:"
        '
        'btnGenerate
        '
        Me.btnGenerate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenerate.Location = New System.Drawing.Point(265, 264)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(236, 28)
        Me.btnGenerate.TabIndex = 4
        Me.btnGenerate.Text = " Generate New P/N configration File"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(61, 48)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(99, 16)
        Me.Label45.TabIndex = 4
        Me.Label45.Text = "Item Number:"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1012, 353)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Power ON/OFF Sequence"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label13)
        Me.GroupBox13.Controls.Add(Me.btnShutDown)
        Me.GroupBox13.Controls.Add(Me.btnPDPowerOn)
        Me.GroupBox13.Controls.Add(Me.btnPDPowerOff)
        Me.GroupBox13.Controls.Add(Me.btnPowerOn)
        Me.GroupBox13.Controls.Add(Me.btnTIAVCCForOff)
        Me.GroupBox13.Controls.Add(Me.btnTIAVCCForOn)
        Me.GroupBox13.Controls.Add(Me.Label7)
        Me.GroupBox13.Controls.Add(Me.Label9)
        Me.GroupBox13.Location = New System.Drawing.Point(193, 5)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(614, 345)
        Me.GroupBox13.TabIndex = 324
        Me.GroupBox13.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(31, 278)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(554, 16)
        Me.Label13.TabIndex = 324
        Me.Label13.Text = "Warning: Please click [ALL ICR POWER OFF] button before unload ICR Module!"
        '
        'btnShutDown
        '
        Me.btnShutDown.BackColor = System.Drawing.Color.Transparent
        Me.btnShutDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShutDown.Location = New System.Drawing.Point(20, 198)
        Me.btnShutDown.Name = "btnShutDown"
        Me.btnShutDown.Size = New System.Drawing.Size(167, 28)
        Me.btnShutDown.TabIndex = 316
        Me.btnShutDown.Text = "ALL ICR POWER OFF"
        Me.btnShutDown.UseVisualStyleBackColor = False
        '
        'btnPDPowerOn
        '
        Me.btnPDPowerOn.BackColor = System.Drawing.Color.Silver
        Me.btnPDPowerOn.Enabled = False
        Me.btnPDPowerOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDPowerOn.Location = New System.Drawing.Point(237, 77)
        Me.btnPDPowerOn.Name = "btnPDPowerOn"
        Me.btnPDPowerOn.Size = New System.Drawing.Size(143, 28)
        Me.btnPDPowerOn.TabIndex = 318
        Me.btnPDPowerOn.Text = "Step1:  PD Bias ON"
        Me.btnPDPowerOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPDPowerOn.UseVisualStyleBackColor = False
        '
        'btnPDPowerOff
        '
        Me.btnPDPowerOff.BackColor = System.Drawing.Color.Silver
        Me.btnPDPowerOff.Enabled = False
        Me.btnPDPowerOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDPowerOff.Location = New System.Drawing.Point(447, 198)
        Me.btnPDPowerOff.Name = "btnPDPowerOff"
        Me.btnPDPowerOff.Size = New System.Drawing.Size(149, 28)
        Me.btnPDPowerOff.TabIndex = 321
        Me.btnPDPowerOff.Text = "Step2:  PD Bias OFF"
        Me.btnPDPowerOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPDPowerOff.UseVisualStyleBackColor = False
        '
        'btnPowerOn
        '
        Me.btnPowerOn.BackColor = System.Drawing.Color.Transparent
        Me.btnPowerOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPowerOn.Location = New System.Drawing.Point(20, 77)
        Me.btnPowerOn.Name = "btnPowerOn"
        Me.btnPowerOn.Size = New System.Drawing.Size(167, 28)
        Me.btnPowerOn.TabIndex = 317
        Me.btnPowerOn.Text = "ALL ICR POWER ON"
        Me.btnPowerOn.UseVisualStyleBackColor = False
        '
        'btnTIAVCCForOff
        '
        Me.btnTIAVCCForOff.BackColor = System.Drawing.Color.Silver
        Me.btnTIAVCCForOff.Enabled = False
        Me.btnTIAVCCForOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTIAVCCForOff.Location = New System.Drawing.Point(237, 198)
        Me.btnTIAVCCForOff.Name = "btnTIAVCCForOff"
        Me.btnTIAVCCForOff.Size = New System.Drawing.Size(143, 28)
        Me.btnTIAVCCForOff.TabIndex = 320
        Me.btnTIAVCCForOff.Text = "Step1:  TIA VCC OFF"
        Me.btnTIAVCCForOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTIAVCCForOff.UseVisualStyleBackColor = False
        '
        'btnTIAVCCForOn
        '
        Me.btnTIAVCCForOn.BackColor = System.Drawing.Color.Silver
        Me.btnTIAVCCForOn.Enabled = False
        Me.btnTIAVCCForOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTIAVCCForOn.Location = New System.Drawing.Point(447, 77)
        Me.btnTIAVCCForOn.Name = "btnTIAVCCForOn"
        Me.btnTIAVCCForOn.Size = New System.Drawing.Size(147, 28)
        Me.btnTIAVCCForOn.TabIndex = 319
        Me.btnTIAVCCForOn.Text = "Step2:  TIA VCC ON"
        Me.btnTIAVCCForOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTIAVCCForOn.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(378, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 55)
        Me.Label7.TabIndex = 322
        Me.Label7.Text = "→"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(378, 183)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 55)
        Me.Label9.TabIndex = 323
        Me.Label9.Text = "→"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.LoadConfiToolStripMenuItem, Me.EngineeringToolStripMenuItem, Me.ICRALLOFFToolStripMenuItem, Me.PinMapToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1014, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.CheckOnClick = True
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(94, 20)
        Me.ToolStripMenuItem1.Text = "USB Device"
        '
        'LoadConfiToolStripMenuItem
        '
        Me.LoadConfiToolStripMenuItem.Name = "LoadConfiToolStripMenuItem"
        Me.LoadConfiToolStripMenuItem.Size = New System.Drawing.Size(132, 20)
        Me.LoadConfiToolStripMenuItem.Text = "Load Configuration"
        '
        'EngineeringToolStripMenuItem
        '
        Me.EngineeringToolStripMenuItem.Name = "EngineeringToolStripMenuItem"
        Me.EngineeringToolStripMenuItem.Size = New System.Drawing.Size(130, 20)
        Me.EngineeringToolStripMenuItem.Text = "Engineering Mode"
        '
        'ICRALLOFFToolStripMenuItem
        '
        Me.ICRALLOFFToolStripMenuItem.Name = "ICRALLOFFToolStripMenuItem"
        Me.ICRALLOFFToolStripMenuItem.Size = New System.Drawing.Size(120, 20)
        Me.ICRALLOFFToolStripMenuItem.Text = "All ICR Power Off"
        Me.ICRALLOFFToolStripMenuItem.Visible = False
        '
        'PinMapToolStripMenuItem
        '
        Me.PinMapToolStripMenuItem.Name = "PinMapToolStripMenuItem"
        Me.PinMapToolStripMenuItem.Size = New System.Drawing.Size(97, 20)
        Me.PinMapToolStripMenuItem.Text = "Pin Definition"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 685)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1014, 22)
        Me.StatusStrip.TabIndex = 3
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(499, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(499, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(0, 17)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.ICR_1
        Me.PictureBox1.Location = New System.Drawing.Point(3, 411)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1008, 272)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 707)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.chk1.ResumeLayout(False)
        Me.chk1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
