' Declares the controls and components of a Windows Forms main window as fields in one part of a
' partial form class, so every part of frmMain can reach them by name. Nearly all fields are
' Friend WithEvents. That lets other parts attach handlers with Handles clauses, and lets any code
' in the assembly read the fields. Reassigning such a field moves those handlers to the new
' instance. Nothing here creates the instances, so each field is Nothing until assigned, and using
' one before then raises NullReferenceException. One private IntPtr field holds a native handle
' value alongside the controls.
Imports System.Threading
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' TabControl1 and TabPage1 through TabPage6 split the window into pages. A control added to a
    ''' TabPage shows only while that page is selected, but its field stays valid and usable
    ''' whichever page is shown.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' MenuStrip1 hosts the ToolStripMenuItem fields declared through the class. Each menu item
    ''' raises Click, which a Handles clause on its WithEvents field can catch.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents EngineeringToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The CheckBox numeric suffixes do not follow declaration order; for example, 21 to 30 come
    ''' before 11 to 20. Code that works with them must go by name, not by position in this list.
    ''' </summary>
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The LinkLabel fields raise LinkClicked rather than acting as plain text. A click does
    ''' nothing unless a handler for that event is attached.
    ''' </summary>
    Friend WithEvents linklblVOA As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' A Button raises Click both on a mouse click and when it has focus and is activated from the
    ''' keyboard, so its handlers also run for keyboard use. Renaming any WithEvents field means
    ''' renaming every Handles clause that names it, because Handles binds by field name at compile
    ''' time.
    ''' </summary>
    Friend WithEvents btnSetAllSwtich As System.Windows.Forms.Button
    ''' <summary>
    ''' A GroupBox owns the controls placed in it. Setting its Enabled or Visible to False disables
    ''' or hides every child too, so the group setting overrides each child's own.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnGet8PD As System.Windows.Forms.Button
    Friend WithEvents txtPD1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPD2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPD3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPD4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPD5 As System.Windows.Forms.TextBox
    Friend WithEvents txtPD6 As System.Windows.Forms.TextBox
    Friend WithEvents txtPD7 As System.Windows.Forms.TextBox
    Friend WithEvents txtPD8 As System.Windows.Forms.TextBox
    Friend WithEvents btnSetPDBias As System.Windows.Forms.Button
    Friend WithEvents txtPDBias1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPDBias As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnGetMPD As System.Windows.Forms.Button
    Friend WithEvents txtGetMPD As System.Windows.Forms.TextBox
    Friend WithEvents btnSetMPDBias As System.Windows.Forms.Button
    Friend WithEvents txtSetMPD As System.Windows.Forms.TextBox
    Friend WithEvents lblMPDBias As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnGetTMon As System.Windows.Forms.Button
    Friend WithEvents txtGetTMon As System.Windows.Forms.TextBox
    Friend WithEvents lblGetTMon As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents linklblPD As System.Windows.Forms.LinkLabel
    Friend WithEvents linklblMPD As System.Windows.Forms.LinkLabel
    Friend WithEvents linklblTMON As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSHDY As System.Windows.Forms.TextBox
    Friend WithEvents txtMCX As System.Windows.Forms.TextBox
    Friend WithEvents txtSHDX As System.Windows.Forms.TextBox
    Friend WithEvents txtMCY As System.Windows.Forms.TextBox
    ''' <summary>
    ''' chk1 is declared as a GroupBox, not a CheckBox. It has no Checked property or CheckedChanged
    ''' event, and disabling it disables every control inside it.
    ''' </summary>
    Friend WithEvents chk1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtGetVOAC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGetVOAC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtPDBias2 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox38 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox39 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox40 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox41 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox42 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox43 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox44 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox45 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox46 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox47 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' StatusStrip holds ToolStripStatusLabel1 to ToolStripStatusLabel3. These are ToolStripItems,
    ''' not Controls, so they are reached through StatusStrip.Items and never appear in a form's
    ''' Controls collection.
    ''' </summary>
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnSetTIA As System.Windows.Forms.Button
    Friend WithEvents txtVOAYI As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btnGetGC As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblmVForGet As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblVCCYQ As System.Windows.Forms.Label
    Friend WithEvents lblVCCYI As System.Windows.Forms.Label
    Friend WithEvents lblVCCXQ As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadConfiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSetTMon As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtSetTMon As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtGetVGCYQ As System.Windows.Forms.TextBox
    Friend WithEvents txtGetVGCXI As System.Windows.Forms.TextBox
    Friend WithEvents txtGetVGCYI As System.Windows.Forms.TextBox
    Friend WithEvents txtGetVGCXQ As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblGetVCCYQ As System.Windows.Forms.Label
    Friend WithEvents lblGetVCCYI As System.Windows.Forms.Label
    Friend WithEvents lblGetVCCXQ As System.Windows.Forms.Label
    Friend WithEvents lblGetVCCXI As System.Windows.Forms.Label
    Friend WithEvents ICRALLOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAllUnSelected As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Timer1 is a Windows Forms timer, so its Tick event runs on the UI thread. A handler can
    ''' update controls directly without Invoke, but a slow handler freezes the window and delays
    ''' the next Tick.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtPKD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnGetTIAVpk As System.Windows.Forms.Button
    Friend WithEvents txtPKD4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPKD3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPKD2 As System.Windows.Forms.TextBox
    Friend WithEvents btnGetVOAVol As System.Windows.Forms.Button
    Friend WithEvents btnGetGCVol As System.Windows.Forms.Button
    Friend WithEvents btnGetTIAVol As System.Windows.Forms.Button
    Friend WithEvents btnGetPDBias As System.Windows.Forms.Button
    Friend WithEvents PinMapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox64 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox65 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox66 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox67 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox60 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox61 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox62 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox63 As System.Windows.Forms.CheckBox
    Friend WithEvents btnPDUnselect As System.Windows.Forms.Button
    ''' <summary>
    ''' tbnSetPDSwitch, and tbnAllTIAOff further down, carry a tbn prefix but are Buttons like the
    ''' btn fields and raise Click in the same way.
    ''' </summary>
    Friend WithEvents tbnSetPDSwitch As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolTipLimit is a single ToolTip component that can show text for many controls, each set
    ''' through SetToolTip. It is a Component, not a Control, so it never appears in any Controls
    ''' collection.
    ''' </summary>
    Friend WithEvents ToolTipLimit As System.Windows.Forms.ToolTip
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    ''' <summary>
    ''' cboTemplateFile reports SelectedIndex -1 and SelectedItem Nothing while no entry is chosen,
    ''' so any read of it must handle that empty case.
    ''' </summary>
    Friend WithEvents cboTemplateFile As System.Windows.Forms.ComboBox
    Friend WithEvents txtDescrip As System.Windows.Forms.TextBox
    Friend WithEvents txtItem As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtPN As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents btnGetPDBID As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtPDBID As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents btnExternal As System.Windows.Forms.Button
    Friend WithEvents CheckBox48 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox51 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox52 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox53 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox54 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox55 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox56 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox50 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox49 As System.Windows.Forms.CheckBox
    Friend WithEvents btnAllPDOn As System.Windows.Forms.Button
    Friend WithEvents btnTIAON As System.Windows.Forms.Button
    Friend WithEvents btnAllPDOff As System.Windows.Forms.Button
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents btnPowerOn As System.Windows.Forms.Button
    Friend WithEvents btnShutDown As System.Windows.Forms.Button
    Friend WithEvents btnPDPowerOff As System.Windows.Forms.Button
    Friend WithEvents btnTIAVCCForOff As System.Windows.Forms.Button
    Friend WithEvents btnTIAVCCForOn As System.Windows.Forms.Button
    Friend WithEvents btnPDPowerOn As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' chkPD1 to chkPD8 are declared as 1, then 8 down to 2. Declaration order does not set their
    ''' place on screen, their z-order or their tab order.
    ''' </summary>
    Friend WithEvents chkPD1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPD8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPD7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPD6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPD5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPD4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPD3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPD2 As System.Windows.Forms.CheckBox
    Friend WithEvents tbnAllTIAOff As System.Windows.Forms.Button

    ''' <summary>
    ''' hNotifyDevNode is Private, so unlike the Friend control fields it is reachable only within
    ''' frmMain's partial parts. As an IntPtr it holds a native handle of pointer width in both
    ''' 32-bit and 64-bit processes, and it stays IntPtr.Zero until assigned.
    ''' </summary>
    Private hNotifyDevNode As IntPtr

End Class
