' Runs the power-sequence tab of the main form. When the tab is selected, it checks the PD bias
' and TIA VCC readbacks, and it drives the all-on and all-off sequences, a monitor-channel reading
' and the eight PD switch toggles. Bulk handlers write target voltages into the txtPDBias and
' txtTIAV text boxes and then call btnSetPDBias_Click or btnSetTIA_Click, so those boxes carry the
' values between steps. Button back colours act as status lamps: Lime for passed or powered, Gray
' for a failed check, Silver for reset and Salmon while shutting down. Failures pass a message to
' Sub_ErrHandler.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Math
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Data.Common
Imports PELDEVIO_ICR_CUSLib

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes both readbacks and range-checks them, then colours the On lamps. The VCC check
    ''' runs only if every PD bias passed. A non-numeric reading aborts straight to the error
    ''' handler; an out-of-range one only clears bTest and the loop keeps going.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        Dim ctrl1, ctrl2, ctrl3 As Control
        Dim strMsg As String = ""
        Dim bTest As Boolean = True

        ' The text must match exactly; for any other tab the handler does nothing.
        If (TabControl1.SelectedTab.Text = "Power ON/OFF Sequence") Then
            ' Loads the actual PD bias readings into the text boxes so the loop below checks live
            ' values rather than what was last typed.
            Call btnGetPDBias_Click(sender, e) 'Set PDB Bias Buff to Actual Voltage
            'Check PD_Bias
            For Each ctrl1 In GroupBox1.Controls 'GroupBox1 Is standards ControlArray
                ' Picks boxes by name substring, so any TextBox in GroupBox1 whose name contains
                ' "txtPDBias" is checked and all other controls are ignored.
                If TypeOf ctrl1 Is TextBox Then
                    If InStr((ctrl1.Name), "txtPDBias") Then
                        'voltage check
                        If Not IsNumeric(Trim(ctrl1.Text)) Then
                            bTest = False
                            strMsg = "Error! " & ctrl1.Text & "  is not number"
                            GoTo lbl_Failed
                        End If
                        ' The trimmed text is converted to a number for the comparison, and both
                        ' bounds are inclusive: 4.4 and 5.0 pass, 4.35 and 5.01 fail.
                        If (Trim(ctrl1.Text) < 4.4) Then bTest = False
                        If (Trim(ctrl1.Text) > 5.0) Then bTest = False
                    End If
                End If
            Next
            If bTest = True Then 'Check PD_Bias
                ' Refreshes the TIA VCC text boxes before they are validated.
                Call btnGetTIAVol_Click(sender, e) 'GetTIA Vcc Voltage


                'Check VCC Voltage
                If tICRFunction.bVCCBothIQ = False Then
                    ' Not in BothIQ mode, so every box whose name contains "txtTIAV" must read
                    ' from 3.0 up to D_VccLimit, inclusive.
                    For Each ctrl2 In GroupBox5.Controls
                        If TypeOf ctrl2 Is TextBox Then
                            If InStr((ctrl2.Name), "txtTIAV") Then
                                'voltage check
                                If Not IsNumeric(Trim(ctrl2.Text)) Then
                                    bTest = False
                                    strMsg = "Error! " & ctrl2.Text & "  is not number"
                                    GoTo lbl_Failed
                                End If
                                If (Trim(ctrl2.Text) < 3.0) Then bTest = False
                                If (Trim(ctrl2.Text) > D_VccLimit) Then bTest = False
                            End If
                        End If
                    Next
                Else
                    'Check VCC Voltage - BothIQ
                    For Each ctrl3 In GroupBox5.Controls
                        If TypeOf ctrl3 Is TextBox Then
                            ' In BothIQ mode only boxes whose names contain "txtTIAV1" or
                            ' "txtTIAV3" are checked. InStr returns a position and Or of two
                            ' positions is non-zero when either name matches.
                            If (InStr((ctrl3.Name), "txtTIAV1") Or InStr((ctrl3.Name), "txtTIAV3")) Then
                                'voltage check
                                If Not IsNumeric(Trim(ctrl3.Text)) Then
                                    bTest = False
                                    strMsg = "Error! " & ctrl3.Text & "  is not number"
                                    GoTo lbl_Failed
                                End If
                                If (Trim(ctrl3.Text) < 3.0) Then bTest = False
                                If (Trim(ctrl3.Text) > D_VccLimit) Then bTest = False
                            End If
                        End If
                    Next
                End If
            End If

            ' Reached after both checks or after a failed PD check; a PD failure skips the VCC
            ' check and greys the lamps here.
            If bTest Then
                btnPDPowerOn.BackColor = Color.Lime
                btnTIAVCCForOn.BackColor = Color.Lime
            Else
                btnPDPowerOn.BackColor = Color.Gray
                btnTIAVCCForOn.BackColor = Color.Gray
            End If
            ' The Off lamps are reset to Gray whatever the check result.
            btnPDPowerOff.BackColor = Color.Gray
            btnTIAVCCForOff.BackColor = Color.Gray
        End If
        Exit Sub

' Reached only through GoTo from a non-numeric reading; the Exit Sub above keeps the normal path
' out of it.
lbl_Failed:
        Sub_ErrHandler(strMsg, Err, "Set PD Bias Voltage", True, 0)
    End Sub

  
    Private Sub txtItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItem.KeyPress
        CheckInputNumLegality(txtItem, e)
    End Sub

    Private Sub txtPN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPN.KeyPress
        CheckInputPrefixLegality(txtPN, e)
    End Sub

    Private Sub CheckBox31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox31.CheckedChanged

    End Sub

    ''' <summary>
    ''' Reads monitor channel V_TIA_LPKD_XI and shows it scaled down by ten. It refuses to run until
    ''' a P/N configuration has been selected (bSelectPNDone).
    ''' </summary>
    Private Sub btnGetPDBID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetPDBID.Click
        Dim strMsg As String = ""
        Dim bTest As Boolean = False
        Dim fValue As Single = 0

        Cursor.Current = Cursors.WaitCursor

        If bSelectPNDone = False Then
            strMsg = "Please select ICR P/N configration file firstly."
            GoTo lbl_Failed
        End If

        ' Over RS232 the handler waits dDelayForRS232 before querying the board.
        If bUseRS232 Then Call Delay(dDelayForRS232)
        bTest = ICR_CUS.GetChannelMonitorValue(_ADC_GET_CH.V_TIA_LPKD_XI, fValue)
        If bTest = False Then
            strMsg = "Error! ICR_CUS.GetChannelMonitorValue " & vbCrLf & "Please check ICR Mother Board connection!"
            GoTo lbl_Failed
        End If
        ' The raw value is divided by 10 and shown with three decimals, so a reading of 47
        ' displays "4.700".
        txtPDBID.Text = Format(fValue / 10, "0.000")
' Both the success and failure paths fall through here, so Sub_ErrHandler is called with an empty
' strMsg after a good read.
lbl_Failed:
        Sub_ErrHandler(strMsg, Err, "Get Voltage of PDB_ID", True, 0)
    End Sub

    Private Sub btnExternal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExternal.Click
        frmExtraControl.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets all four TIA VCC boxes to D_TIAVCCOnVoltage, then calls btnSetTIA_Click to apply them.
    ''' </summary>
    Private Sub btnTIAON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTIAON.Click
        txtTIAV1.Text = D_TIAVCCOnVoltage
        txtTIAV2.Text = D_TIAVCCOnVoltage
        txtTIAV3.Text = D_TIAVCCOnVoltage
        txtTIAV4.Text = D_TIAVCCOnVoltage
        btnSetTIA_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Sets all eight PD bias boxes to D_PDOnVoltage, then calls btnSetPDBias_Click to apply them.
    ''' </summary>
    Private Sub btnAllPDOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllPDOn.Click
        txtPDBias1.Text = D_PDOnVoltage
        txtPDBias2.Text = D_PDOnVoltage
        txtPDBias3.Text = D_PDOnVoltage
        txtPDBias4.Text = D_PDOnVoltage
        txtPDBias5.Text = D_PDOnVoltage
        txtPDBias6.Text = D_PDOnVoltage
        txtPDBias7.Text = D_PDOnVoltage
        txtPDBias8.Text = D_PDOnVoltage
        btnSetPDBias_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Saves the current text of each PD bias box into dPD1 to dPD8 before zeroing, so the previous
    ''' bias values stay available after the off step.
    ''' </summary>
    Public Sub btnAllPDOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllPDOff.Click
        dPD1 = txtPDBias1.Text
        dPD2 = txtPDBias2.Text
        dPD3 = txtPDBias3.Text
        dPD4 = txtPDBias4.Text
        dPD5 = txtPDBias5.Text
        dPD6 = txtPDBias6.Text
        dPD7 = txtPDBias7.Text
        dPD8 = txtPDBias8.Text
        'For PD Off Only
        txtPDBias1.Text = 0
        txtPDBias2.Text = 0
        txtPDBias3.Text = 0
        txtPDBias4.Text = 0
        txtPDBias5.Text = 0
        txtPDBias6.Text = 0
        txtPDBias7.Text = 0
        txtPDBias8.Text = 0
        ' Applies the zeroed values through the same set handler used for power-on.
        btnSetPDBias_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Both sequence buttons are disabled for the run so the sequence cannot be started again while
    ''' it is in progress. The lamps show TIA off before PD off, half a second apart, before
    ''' ICRALLOFFToolStripMenuItem_Click is called.
    ''' </summary>
    Private Sub btnShutDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutDown.Click
        Me.Cursor = Cursors.WaitCursor
        btnPowerOn.Enabled = False
        btnShutDown.Enabled = False

        btnPDPowerOff.BackColor = Color.Silver
        btnTIAVCCForOff.BackColor = Color.Silver
        btnPDPowerOn.BackColor = Color.Silver
        btnTIAVCCForOn.BackColor = Color.Silver
        ' The TIA lamp turns Salmon first, so the displayed order is the reverse of the power-on
        ' order.
        btnTIAVCCForOff.BackColor = Color.Salmon
        Call Delay(0.5)
        btnPDPowerOff.BackColor = Color.Salmon
        Call Delay(0.5)
        ICRALLOFFToolStripMenuItem_Click(sender, e)

        btnPowerOn.Enabled = True
        btnShutDown.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Powers the PD bias first and then the TIA VCC, lighting each lamp as its step is issued. The
    ''' DoEvents calls let the wait cursor and the disabled buttons repaint before the blocking
    ''' delays start.
    ''' </summary>
    Private Sub btnPowerOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPowerOn.Click
        My.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        My.Application.DoEvents()
        btnPowerOn.Enabled = False
        btnShutDown.Enabled = False

        btnPDPowerOn.BackColor = Color.Silver
        btnTIAVCCForOn.BackColor = Color.Silver
        btnPDPowerOff.BackColor = Color.Silver
        btnTIAVCCForOff.BackColor = Color.Silver
        Call Delay(0.5)
        btnPDPowerOn.BackColor = Color.Lime
        ' The PD bias is applied before the TIA VCC boxes are filled; the shutdown lamps show the
        ' reverse order.
        btnAllPDOn_Click(sender, e)
        txtTIAV1.Text = D_TIAVCCOnVoltage
        txtTIAV2.Text = D_TIAVCCOnVoltage
        txtTIAV3.Text = D_TIAVCCOnVoltage
        txtTIAV4.Text = D_TIAVCCOnVoltage
        ' Applies the TIA VCC on-voltage after the PD bias has been set.
        btnSetTIA_Click(sender, e)
        Call Delay(0.5)
        btnTIAVCCForOn.BackColor = Color.Lime


        btnPowerOn.Enabled = True
        btnShutDown.Enabled = True
        ' The voltages in this message are literal text and are not read from D_PDOnVoltage or
        ' D_TIAVCCOnVoltage.
        MessageBox.Show("All ICR Power On Done." & vbNewLine & _
                        "All PD Bias Voltage: 4.7 V" & vbNewLine & _
                        "All TIA VCC Voltage: 3.3 V", "Done")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Switches PD XI-A on or off. A checked box sends the channel id and an unchecked box sends
    ''' the same id with "-SwitchOff". FN_bSetSwitchByStr fills str, and str rather than strMsg goes
    ''' to Sub_ErrHandler.
    ''' </summary>
    Private Sub chkPD1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPD1.CheckedChanged
        Dim str As String
        Dim strMsg As String
        Dim strid As String

        Cursor.Current = Cursors.WaitCursor

        If chkPD1.Checked = True Then
            strid = "PD-XI-A"
        Else
            strid = "PD-XI-A-SwitchOff"
        End If
        strMsg = ""
        ' On failure the jump skips the cursor reset, leaving Sub_ErrHandler to report.
        If FN_bSetSwitchByStr(strid, strMsg, str) = False Then GoTo lbl_Failed

        Cursor.Current = Cursors.Default

' Also reached after a successful switch, so the handler runs on every call.
lbl_Failed:
        Sub_ErrHandler(str, Err, "Set PD Switch", True, 0)
    End Sub

    ''' <summary>
    ''' Same on/off pattern as chkPD1, for PD-XI-B.
    ''' </summary>
    Private Sub chkPD2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPD2.CheckedChanged
        Dim str As String
        Dim strMsg As String
        Dim strid As String

        Cursor.Current = Cursors.WaitCursor

        If chkPD2.Checked = True Then
            strid = "PD-XI-B"
        Else
            strid = "PD-XI-B-SwitchOff"
        End If

        strMsg = ""
        If FN_bSetSwitchByStr(strid, strMsg, str) = False Then GoTo lbl_Failed

        Cursor.Current = Cursors.Default

lbl_Failed:
        Sub_ErrHandler(str, Err, "Set PD Switch", True, 0)
    End Sub

    ''' <summary>
    ''' Same pattern for PD-XQ-C.
    ''' </summary>
    Private Sub chkPD3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPD3.CheckedChanged
        Dim str As String
        Dim strMsg As String
        Dim strid As String

        Cursor.Current = Cursors.WaitCursor

        If chkPD3.Checked = True Then
            strid = "PD-XQ-C"
        Else
            strid = "PD-XQ-C-SwitchOff"
        End If

        strMsg = ""
        If FN_bSetSwitchByStr(strid, strMsg, str) = False Then GoTo lbl_Failed

        Cursor.Current = Cursors.Default

lbl_Failed:
        Sub_ErrHandler(str, Err, "Set PD Switch", True, 0)
    End Sub

    ''' <summary>
    ''' Same pattern for PD-XQ-D.
    ''' </summary>
    Private Sub chkPD4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPD4.CheckedChanged
        Dim str As String
        Dim strMsg As String
        Dim strid As String

        Cursor.Current = Cursors.WaitCursor

        If chkPD4.Checked = True Then
            strid = "PD-XQ-D"
        Else
            strid = "PD-XQ-D-SwitchOff"
        End If

        strMsg = ""
        If FN_bSetSwitchByStr(strid, strMsg, str) = False Then GoTo lbl_Failed

        Cursor.Current = Cursors.Default

lbl_Failed:
        Sub_ErrHandler(str, Err, "Set PD Switch", True, 0)
    End Sub

    ''' <summary>
    ''' Same pattern for PD-YI-A, the first of the four Y channels.
    ''' </summary>
    Private Sub chkPD5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPD5.CheckedChanged
        Dim str As String
        Dim strMsg As String
        Dim strid As String

        Cursor.Current = Cursors.WaitCursor

        If chkPD5.Checked = True Then
            strid = "PD-YI-A"
        Else
            strid = "PD-YI-A-SwitchOff"
        End If

        strMsg = ""
        If FN_bSetSwitchByStr(strid, strMsg, str) = False Then GoTo lbl_Failed

        Cursor.Current = Cursors.Default

lbl_Failed:
        Sub_ErrHandler(str, Err, "Set PD Switch", True, 0)
    End Sub

    ''' <summary>
    ''' Same pattern for PD-YI-B.
    ''' </summary>
    Private Sub chkPD6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPD6.CheckedChanged
        Dim str As String
        Dim strMsg As String
        Dim strid As String

        Cursor.Current = Cursors.WaitCursor

        If chkPD6.Checked = True Then
            strid = "PD-YI-B"
        Else
            strid = "PD-YI-B-SwitchOff"
        End If

        strMsg = ""
        If FN_bSetSwitchByStr(strid, strMsg, str) = False Then GoTo lbl_Failed

        Cursor.Current = Cursors.Default

lbl_Failed:
        Sub_ErrHandler(str, Err, "Set PD Switch", True, 0)
    End Sub

    ''' <summary>
    ''' Same pattern for PD-YQ-C.
    ''' </summary>
    Private Sub chkPD7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPD7.CheckedChanged
        Dim str As String
        Dim strMsg As String
        Dim strid As String

        Cursor.Current = Cursors.WaitCursor

        If chkPD7.Checked = True Then
            strid = "PD-YQ-C"
        Else
            strid = "PD-YQ-C-SwitchOff"
        End If

        strMsg = ""
        If FN_bSetSwitchByStr(strid, strMsg, str) = False Then GoTo lbl_Failed

        Cursor.Current = Cursors.Default

lbl_Failed:
        Sub_ErrHandler(str, Err, "Set PD Switch", True, 0)
    End Sub

    ''' <summary>
    ''' Same pattern for PD-YQ-D. Across the eight checkboxes the order is XI-A, XI-B, XQ-C, XQ-D,
    ''' YI-A, YI-B, YQ-C, YQ-D, which matches txtPDBias1 to txtPDBias8 in the bulk handlers.
    ''' </summary>
    Private Sub chkPD8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPD8.CheckedChanged
        Dim str As String
        Dim strMsg As String
        Dim strid As String

        Cursor.Current = Cursors.WaitCursor

        If chkPD8.Checked = True Then
            strid = "PD-YQ-D"
        Else
            strid = "PD-YQ-D-SwitchOff"
        End If

        strMsg = ""
        If FN_bSetSwitchByStr(strid, strMsg, str) = False Then GoTo lbl_Failed

        Cursor.Current = Cursors.Default

lbl_Failed:
        Sub_ErrHandler(str, Err, "Set PD Switch", True, 0)
    End Sub

End Class
