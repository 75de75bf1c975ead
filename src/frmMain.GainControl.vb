' Event handlers on the main form that drive an ICR board's DAC channels (SHD, gain control, VOA,
' MC, TMON), read back gain-control monitor values, keep the input boxes' enabled states in step
' with the MC values, and handle the menu, link and close events. Each set or get handler first
' checks bSelectPNDone. It then routes switches through FN_bSetSwitchByArrary and voltages through
' ICR_CUS.SetChannelVoltage or FN_bSetChannelVoltageByArrary, and jumps to the Set_ERROR label on
' the first failure. The MC TextChanged handlers write the Enabled flags that btnSetGC_Click later
' reads to decide which channels to drive, so the enabled state at click time selects the branches
' taken.
Imports Microsoft.Win32
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each group's switches are set first, then its voltages, in the order SHD, GC, VOA, MC, then
    ''' the MC both-XY case. A failure jumps to Set_ERROR and skips the remaining groups, while
    ''' groups already sent stay applied on the board.
    ''' </summary>
    Private Sub btnSetGC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetGC.Click
        Dim sCMD As String = ""
        Dim bReturn As Boolean = False
        Dim sCmd2D(,) As String

        ' A box that is empty or no number fails the conversion below and is reported there.
        On Error GoTo Set_ERROR
        Cursor.Current = Cursors.WaitCursor

        ' Without a P/N configuration file selected, nothing is sent and the handler goes straight
        ' to the error report with this message.
        If bSelectPNDone = False Then
            sCMD = "Please select ICR P/N configration file firstly."
            GoTo Set_ERROR
        End If

        'check input setting value
        If CDbl(Trim(txtMCX.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtMCY.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtVGCXI.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtVGCXQ.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtVGCYI.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtVGCYQ.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtSHDX.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtSHDY.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtVOAXI.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtVOAXQ.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtVOAYI.Text)) > D_VgcLimit Or _
            CDbl(Trim(txtVOAYQ.Text)) > D_VgcLimit Then
            ' Only an upper bound is enforced, so negative values pass. All twelve boxes are
            ' checked, disabled ones included, so a disabled box holding a large number also
            ' blocks the whole set.
            sCMD = "Error! Can't set more than " & CStr(D_VgcLimit) & " V , please check it."
            GoTo Set_ERROR
        End If

        '*******Disable All TIA VOA SHD MC GC if the Object is Enabled = False 
        '*******Disable SHD if the Object is Enabled = False 
        If txtSHDX.Enabled = True And txtSHDY.Enabled = True Then
            ' Element 0 is Nothing because the helper arrays in this file are filled from index 1,
            ' the same layout used for the sCmd2D rows below.
            If FN_bSetSwitchByArrary(New String() {Nothing, "SHD-X", "SHD-Y"}, "", sCMD) = False Then
                GoTo Set_ERROR
            End If
            ' Val reads only the leading numeric part of the text, so "0.8V" sends 0.8 and text
            ' with no leading number sends 0. CSng narrows the value to Single for the DAC call.
            bReturn = ICR_CUS.SetChannelVoltage(PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_SHD1, CSng(Val(txtSHDX.Text)))
            If bReturn = False Then
                sCMD = "Error! ICR_CUS.SetChannelVoltage " & vbNewLine & _
                          "Please check ICR Mother Board connection!"
                GoTo Set_ERROR
            End If
            bReturn = ICR_CUS.SetChannelVoltage(PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_SHD2, CSng(Val(txtSHDY.Text)))
            If bReturn = False Then
                sCMD = "Error! ICR_CUS.SetChannelVoltage " & vbNewLine & _
                          "Please check ICR Mother Board connection!"
                GoTo Set_ERROR
            End If
        End If

        '*******Disable Y Side of SHD if the Object is Enabled = False 
        If tICRFunction.bSHD = True Then
            ' With bSHDBothXY one SHD drives X and Y: txtSHDY is disabled, so the block above is
            ' skipped and the single box goes to TIA_SHD1.
            If tICRFunction.bSHDBothXY = True Then
                If FN_bSetSwitchByArrary(New String() {Nothing, "SHD-X"}, "", sCMD) = False Then
                    GoTo Set_ERROR
                End If
                bReturn = ICR_CUS.SetChannelVoltage(PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_SHD1, CSng(Val(txtSHDX.Text)))
                If bReturn = False Then
                    sCMD = "Error! ICR_CUS.SetChannelVoltage " & vbNewLine & _
                              "Please check ICR Mother Board connection!"
                    GoTo Set_ERROR
                End If
            End If
        End If

        '*******Disable GC if the Object is Enabled = False or ICR have no GC  
        If txtVGCXI.Enabled = True And txtVGCXQ.Enabled = True Then
            ' With both X boxes enabled, all four GC values are sent, including the Y pair even if
            ' those boxes are disabled by a high MC-Y.
            If FN_bSetSwitchByArrary(New String() {Nothing, "GC-XI_Set", "GC-XQ_Set", "GC-YI_Set", "GC-YQ_Set"}, "", sCMD) = False Then
                GoTo Set_ERROR
            End If
            ' Rows 1 to 4 each hold one channel. Column 0 is the DAC channel enum as a string and
            ' column 1 is the voltage text, while row 0 and column 2 are left empty.
            ReDim sCmd2D(4, 2)
            sCmd2D(1, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.II_CMD)
            sCmd2D(1, 1) = CStr(Val(txtVGCXI.Text))
            sCmd2D(2, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.QI_CMD)
            sCmd2D(2, 1) = CStr(Val(txtVGCXQ.Text))
            sCmd2D(3, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.III_CMD)
            sCmd2D(3, 1) = CStr(Val(txtVGCYI.Text))
            sCmd2D(4, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.QII_CMD)
            sCmd2D(4, 1) = CStr(Val(txtVGCYQ.Text))
            If FN_bSetChannelVoltageByArrary(sCmd2D, "", sCMD) = False Then
                GoTo Set_ERROR
            End If
        Else
            ' This branch runs when an X box is disabled, for example when MC-X is above the
            ' threshold. Disabled boxes are zeroed first, so those channels are driven to 0 V and
            ' the box shows the value actually sent.
            If FN_bSetSwitchByArrary(New String() {Nothing, "GC-XI_Set", "GC-XQ_Set", "GC-YI_Set", "GC-YQ_Set"}, "", sCMD) = False Then
                GoTo Set_ERROR
            End If
            If txtVGCXI.Enabled = False Then txtVGCXI.Text = CStr(0)
            If txtVGCXQ.Enabled = False Then txtVGCXQ.Text = CStr(0)
            If txtVGCYI.Enabled = False Then txtVGCYI.Text = CStr(0)
            If txtVGCYQ.Enabled = False Then txtVGCYQ.Text = CStr(0)

            ReDim sCmd2D(4, 2)
            sCmd2D(1, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.II_CMD)
            sCmd2D(1, 1) = CStr(Val(txtVGCXI.Text))
            sCmd2D(2, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.QI_CMD)
            sCmd2D(2, 1) = CStr(Val(txtVGCXQ.Text))
            sCmd2D(3, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.III_CMD)
            sCmd2D(3, 1) = CStr(Val(txtVGCYI.Text))
            sCmd2D(4, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.QII_CMD)
            sCmd2D(4, 1) = CStr(Val(txtVGCYQ.Text))
            If FN_bSetChannelVoltageByArrary(sCmd2D, "", sCMD) = False Then
                GoTo Set_ERROR
            End If
        End If


        '*******Disable VOA if the Object is Enabled = False 
        If txtVOAXI.Enabled = True And txtVOAXQ.Enabled = True Then
            ' The VOA boxes are enabled only while the matching MC value is above the threshold,
            ' so here the VOA values typed by the user are sent.
            If FN_bSetSwitchByArrary(New String() {Nothing, "OA-XI", "OA-XQ", "OA-YI", "OA-YQ"}, "", sCMD) = False Then
                GoTo Set_ERROR
            End If
            ReDim sCmd2D(4, 2)
            sCmd2D(1, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.VOA_XI)
            sCmd2D(1, 1) = CStr(Val(txtVOAXI.Text))
            sCmd2D(2, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.VOA_XQ)
            sCmd2D(2, 1) = CStr(Val(txtVOAXQ.Text))
            sCmd2D(3, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.VOA_YI)
            sCmd2D(3, 1) = CStr(Val(txtVOAYI.Text))
            sCmd2D(4, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.VOA_YQ)
            sCmd2D(4, 1) = CStr(Val(txtVOAYQ.Text))
            If FN_bSetChannelVoltageByArrary(sCmd2D, "", sCMD) = False Then
                GoTo Set_ERROR
            End If
        Else
            ' When bTIAOA is False and the X VOA boxes are disabled, the VOA switches and channels
            ' are left untouched.
            If tICRFunction.bTIAOA = True Then
                If FN_bSetSwitchByArrary(New String() {Nothing, "OA-XI", "OA-XQ", "OA-YI", "OA-YQ"}, "", sCMD) = False Then
                    GoTo Set_ERROR
                End If
                If txtVOAXI.Enabled = False Then txtVOAXI.Text = CStr(0)
                If txtVOAXQ.Enabled = False Then txtVOAXQ.Text = CStr(0)
                If txtVOAYI.Enabled = False Then txtVOAYI.Text = CStr(0)
                If txtVOAYQ.Enabled = False Then txtVOAYQ.Text = CStr(0)

                ReDim sCmd2D(4, 2)
                sCmd2D(1, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.VOA_XI)
                sCmd2D(1, 1) = CStr(Val(txtVOAXI.Text))
                sCmd2D(2, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.VOA_XQ)
                sCmd2D(2, 1) = CStr(Val(txtVOAXQ.Text))
                sCmd2D(3, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.VOA_YI)
                sCmd2D(3, 1) = CStr(Val(txtVOAYI.Text))
                sCmd2D(4, 0) = CStr(PELDEVIO_ICR_CUSLib._DAC_SET_CH.VOA_YQ)
                sCmd2D(4, 1) = CStr(Val(txtVOAYQ.Text))
                If FN_bSetChannelVoltageByArrary(sCmd2D, "", sCMD) = False Then
                    GoTo Set_ERROR
                End If
            End If
        End If


        'Disable MC
        If txtMCX.Enabled = True And txtMCY.Enabled = True Then
            ' MC is set after GC and VOA. The GC "Get" switches are switched in only for a side
            ' whose MC value exceeds D_ThresholdofTIAAGCMGCMode, which matches the side whose
            ' readback boxes the TextChanged handlers enable.
            If FN_bSetSwitchByArrary(New String() {Nothing, "MC-X", "MC-Y"}, "", sCMD) = False Then
                GoTo Set_ERROR
            End If
            bReturn = ICR_CUS.SetChannelVoltage(PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_MC1, CSng(Val(txtMCX.Text)))
            If bReturn = False Then
                sCMD = "Error! ICR_CUS.SetChannelVoltage " & vbNewLine & _
                          "Please check ICR Mother Board connection!"
                GoTo Set_ERROR
            End If
            bReturn = ICR_CUS.SetChannelVoltage(PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_MC2, CSng(Val(txtMCY.Text)))
            If bReturn = False Then
                sCMD = "Error! ICR_CUS.SetChannelVoltage " & vbNewLine & _
                          "Please check ICR Mother Board connection!"
                GoTo Set_ERROR
            End If

            'Enable X Side of GC if the value of MC-X >1.5V
            If Val(txtMCX.Text) > D_ThresholdofTIAAGCMGCMode Then
                ' Val here matches the value sent above. For example, MC-X "2" above the threshold
                ' switches in GC-XI_Get and GC-XQ_Get only.
                If FN_bSetSwitchByArrary(New String() {Nothing, "GC-XI_Get", "GC-XQ_Get"}, "", sCMD) = False Then
                    GoTo Set_ERROR
                End If
            End If
            'Enable Y Side of GC if the value of MC-Y >1.5V
            If Val(txtMCY.Text) > D_ThresholdofTIAAGCMGCMode Then
                If FN_bSetSwitchByArrary(New String() {Nothing, "GC-YI_Get", "GC-YQ_Get"}, "", sCMD) = False Then
                    GoTo Set_ERROR
                End If
            End If
        End If

        'Disable Y side of MC
        If tICRFunction.bMC = True Then
            ' With one MC driving both sides, the MC-X value is also written to TIA_MC2 and the Y
            ' MC switch is set, so txtMCY plays no part.
            If tICRFunction.bMCBothXY = True Then
                If FN_bSetSwitchByArrary(New String() {Nothing, "MC-Y"}, "", sCMD) = False Then
                    GoTo Set_ERROR
                End If
                bReturn = ICR_CUS.SetChannelVoltage(PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_MC2, CSng(Val(txtMCX.Text)))
                If bReturn = False Then
                    ' This branch has no GoTo. The Set_ERROR label comes next anyway, so the
                    ' message still reaches the handler.
                    sCMD = "Error! ICR_CUS.SetChannelVoltage " & vbNewLine & _
                              "Please check ICR Mother Board connection!"
                Else
                    'Enable Y Side of GC if the value of MC-X >1.5V
                    If Val(txtMCX.Text) > D_ThresholdofTIAAGCMGCMode Then
                        ' All four GC Get switches are enabled because, in the both-XY case, the
                        ' single MC-X value governs both sides.
                        If FN_bSetSwitchByArrary(New String() {Nothing, "GC-XI_Get", "GC-XQ_Get", "GC-YI_Get", "GC-YQ_Get"}, "", sCMD) = False Then
                            GoTo Set_ERROR
                        End If
                    End If
                End If

            End If
        End If

' This label is also reached by falling through on success, so Sub_ErrHandler runs on every exit.
' It receives whatever sCMD holds and Err, which carries a conversion error raised under On Error.
Set_ERROR:
        Sub_ErrHandler(sCMD, Err, "Set GC Voltage", True)


    End Sub


    Private Sub EngineeringToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EngineeringToolStripMenuItem.Click
        ' The password dialog is shown modally and gates the engineering menu.
        frmPassword.ShowDialog()
    End Sub

    Private Sub linklblTIA_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblTIA.LinkClicked
        ' Index 2 must be the tab that contains txtTIAV1. Reordering the tabs would focus a
        ' control on a page that is not shown.
        TabControl1.SelectedIndex = 2
        txtTIAV1.Focus()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Resume Next means a failure in UnregisterNotification cannot stop the form from closing
        ' once the user has answered Yes.
        On Error Resume Next

        If MessageBox.Show("Do you want to exit BravoRo ICR CUS Identifier Utility?", "Exit Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        Else
            ' Notifications are unregistered only when the close goes ahead. Answering No cancels
            ' the close and leaves them registered.
            UnregisterNotification()
        End If
    End Sub

    ''' <summary>
    ''' Reads the four GC monitor ADC channels and shows each value divided by 10. For example, a
    ''' reading of 15 is displayed as "1.500". There is no On Error statement here, so a runtime
    ''' error is not routed to Set_ERROR.
    ''' </summary>
    Private Sub btnGetGC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetGC.Click
        Dim sCMD As String = ""
        Dim iAddressList() As Integer
        Dim nMeasuredValue() As Single

        Cursor.Current = Cursors.WaitCursor

        If bSelectPNDone = False Then
            sCMD = "Please select ICR P/N configration file firstly."
            GoTo Set_ERROR
        End If

        '**************Get GC ************************************
        ReDim iAddressList(4)
        ' Both arrays are sized 0 to 4 and use indices 1 to 4 only, and the results are read back
        ' from the same positions.
        ReDim nMeasuredValue(4)

        iAddressList(1) = CInt(HEX_ADC_CH.GC_MON_XI)
        iAddressList(2) = CInt(HEX_ADC_CH.GC_MON_XQ)
        iAddressList(3) = CInt(HEX_ADC_CH.GC_MON_YI)
        iAddressList(4) = CInt(HEX_ADC_CH.GC_MON_YQ)
        If FN_bGetChannelMonitorValueByArrary(iAddressList, nMeasuredValue, sCMD) = False Then
            GoTo Set_ERROR
        End If
        txtGetVGCXI.Text = Format(nMeasuredValue(1) / 10, "0.000")

        txtGetVGCXQ.Text = Format(nMeasuredValue(2) / 10, "0.000")

        txtGetVGCYI.Text = Format(nMeasuredValue(3) / 10, "0.000")
        txtGetVGCYQ.Text = Format(nMeasuredValue(4) / 10, "0.000")

Set_ERROR:
        Sub_ErrHandler(sCMD, Err, "Get Voltage of GC", True)

    End Sub

    ''' <summary>
    ''' Key filter for numeric boxes. Every key starts out rejected and is then allowed if it is a
    ''' digit, backspace (code 8), "-" or ".". KeyChar is a single character, so only the digit
    ''' alternative of the pattern can match. Repeated "-" or "." still get through, which is why
    ''' the set handlers validate the text again.
    ''' </summary>
    Private Sub CheckTextProcess(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
        Select Case True
            Case System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar, "^[0-9]|/.$"), Asc(e.KeyChar) = 8
                e.Handled = False
            Case e.KeyChar = "-"
                e.Handled = False
            Case e.KeyChar = "."
                e.Handled = False
        End Select
    End Sub

    ''' <summary>
    ''' Makes a drop-down menu behave like a radio group by unchecking every sibling under the
    ''' sender's OwnerItem whose text differs from the sender's and skipping separators. The
    ''' sender's own check state is not changed, the function always returns True, and a sender
    ''' without an OwnerItem raises a null reference at the For Each. The members are bound late
    ''' because sender is typed Object.
    ''' </summary>
    Private Function bCheckCase(ByVal sender As Object) As Boolean
        Dim objItem As Object
        Dim objToolStripMenuItem As ToolStripMenuItem = sender.OwnerItem

        For Each objItem In objToolStripMenuItem.DropDownItems
            If objItem.GetType().ToString().Contains("ToolStripSeparator") Then
                'Separator
            Else
                If objItem.text = sender.text Then
                Else
                    objItem.checkstate = CheckState.Unchecked
                End If
            End If
        Next

        Return True
    End Function
    ''' <summary>
    ''' Every TextBox in GroupBox3 whose name contains "txtSetTMon" must be numeric and within 0 to
    ''' 5 V. For example, "3.3" passes and "5.1" is rejected. Only txtSetTMon itself is then written
    ''' to the TMON channel.
    ''' </summary>
    Private Sub btnSetTMon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTMon.Click
        Dim sCMD As String = ""
        Dim bReturn As Boolean = False

        Cursor.Current = Cursors.WaitCursor

        If bSelectPNDone = False Then
            sCMD = "Please select ICR P/N configration file firstly."
            GoTo Set_ERROR
        End If

        '**************Set  ************************************
        For Each obj As Control In GroupBox3.Controls
            If TypeOf obj Is TextBox Then
                ' InStr returns the 1-based match position or 0, so any nonzero position counts as
                ' True here.
                If InStr(obj.Name, "txtSetTMon") Then

                    If Not IsNumeric(Trim(obj.Text)) Then
                        sCMD = "Error! " & obj.Text & " is not number , please check it."
                        GoTo Set_ERROR
                    End If
                    If CDbl(Trim(obj.Text)) < 0 Then
                        sCMD = "Error! Can't set less than 0 V, please check it."
                        GoTo Set_ERROR
                    End If
                    If CDbl(Trim(obj.Text)) > 5 Then
                        sCMD = "Error! Can't set more than 5 V, please check it."
                        GoTo Set_ERROR
                    End If
                End If
            End If
        Next
        ' The trimmed text is passed as is and converted implicitly to the parameter type. It has
        ' already passed IsNumeric above.
        bReturn = ICR_CUS.SetChannelVoltage(PELDEVIO_ICR_CUSLib._DAC_SET_CH.TMON, Trim(txtSetTMon.Text))
        If bReturn = False Then
            sCMD = "Error! ICR_CUS.SetChannelVoltage " & vbNewLine & _
                      "Please check ICR Mother Board connection!"
            GoTo Set_ERROR
        End If

Set_ERROR:
        Sub_ErrHandler(sCMD, Err, "Set TMON Voltage", True)

    End Sub

    Private Sub txtMCX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMCX.TextChanged
        Cursor.Current = Cursors.WaitCursor

        ' Val gives 0 for empty or non-numeric text, so clearing the box takes the lower branch.
        ' Above the threshold, the manual GC boxes for X are disabled and the X readback and VOA
        ' boxes are enabled. With bMCBothXY the Y side follows the same rule.
        If Val(Trim(txtMCX.Text)) > D_ThresholdofTIAAGCMGCMode Then
            'disbale GC-XI&GC-XQ&GC-X
            txtVGCXI.Enabled = False
            txtVGCXQ.Enabled = False
            'enable GC-Y
            btnGetGC.Enabled = True
            txtVOAXI.Enabled = True
            txtVOAXQ.Enabled = True

            txtGetVGCXI.Enabled = True
            txtGetVGCXQ.Enabled = True

            If tICRFunction.bMCBothXY = True Then
                txtVGCYI.Enabled = False
                txtVGCYQ.Enabled = False
                txtVOAYI.Enabled = True
                txtVOAYQ.Enabled = True

                btnGetGC.Enabled = True

                txtGetVGCYI.Enabled = True
                txtGetVGCYQ.Enabled = True
            End If
        Else
            If tICRFunction.bMCBothXY = True Then
                txtVGCYI.Enabled = True
                txtVGCYQ.Enabled = True
                txtVOAYI.Enabled = False
                txtVOAYQ.Enabled = False

                txtGetVGCYI.Enabled = False
                txtGetVGCYQ.Enabled = False

                If Val(Trim(txtMCX.Text)) <= D_ThresholdofTIAAGCMGCMode Then
                    btnGetGC.Enabled = False
                End If
            End If
            ' The X side reverts to manual GC entry, and btnGetGC stays enabled only if some MC
            ' value is still above the threshold. Without bMCBothXY that means MC-Y is checked.
            txtVGCXI.Enabled = True
            txtVGCXQ.Enabled = True
            txtGetVGCXI.Enabled = False
            txtGetVGCXQ.Enabled = False
            txtVOAXI.Enabled = False
            txtVOAXQ.Enabled = False

            If tICRFunction.bMCBothXY = False Then
                If Val(Trim(txtMCY.Text)) <= D_ThresholdofTIAAGCMGCMode Then
                    btnGetGC.Enabled = False
                End If
            End If

        End If
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub txtMCY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMCY.TextChanged
        ' Mirrors the X handler for the Y side without consulting bMCBothXY. btnGetGC is disabled
        ' only when MC-X is also at or below the threshold.
        If Val(Trim(txtMCY.Text)) > D_ThresholdofTIAAGCMGCMode Then
            'disbale GC-YI&GC-YQ&GC-X
            txtVGCYI.Enabled = False
            txtVGCYQ.Enabled = False
            'enable GC-Y
            txtVOAYI.Enabled = True
            txtVOAYQ.Enabled = True
            btnGetGC.Enabled = True

            txtGetVGCYI.Enabled = True
            txtGetVGCYQ.Enabled = True
        Else

            txtVGCYI.Enabled = True
            txtVGCYQ.Enabled = True
            txtVOAYI.Enabled = False
            txtVOAYQ.Enabled = False

            txtGetVGCYI.Enabled = False
            txtGetVGCYQ.Enabled = False

            If Val(Trim(txtMCX.Text)) <= D_ThresholdofTIAAGCMGCMode Then
                btnGetGC.Enabled = False
            End If

        End If
        ' Resets the cursor to Default even though this handler never set the wait cursor.
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The firmware version is cleared and read again from the board each time, before the
        ' About dialog is shown modally.
        FWVer = Nothing
        FWVer = ICR_CUS.FirmwareVer
        frmAbout.ShowDialog()
    End Sub


End Class
