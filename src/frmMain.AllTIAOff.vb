' Drives the TIA-related outputs of the ICR board to zero from one button click: TIA voltages,
' SHD, VOA, MC, VGC and BWC. For each group, the code first writes zeros into the group's text
' boxes so the form shows what was sent. It then either reuses that group's own Set handler (TIA,
' BWC) or routes the channels with FN_bSetSwitchByArrary before writing DAC values through
' ICR_CUS.SetChannelVoltage or FN_bSetChannelVoltageByArrary. Which groups run depends on the
' flags in tICRFunction and on which controls are enabled. Any failed step or runtime error jumps
' to EndSub, so the groups after it are skipped.
Imports System.IO
Imports Microsoft.Win32
Imports PELDEVIO_ICR_CUSLib

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "All TIA Power Off"
    ''' <summary>
    ''' Turn off all TIA power, VOA, gain current, SHD, MC, BWC
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub tbnAllTIAOff_Click(sender As System.Object, e As System.EventArgs) Handles tbnAllTIAOff.Click
        Dim sErrMsg As String = ""
        Dim bGood As Boolean = False
        Dim sCmd As String = ""
        Dim iVal As Integer = 0
        Dim sCh(8) As String
        ' Any runtime error from here on jumps straight to EndSub, where Err carries its details
        ' into Sub_ErrHandler.
        On Error GoTo EndSub
        ' A part-number configuration must be chosen first; otherwise nothing is written and only
        ' the message is reported.
        If Not bSelectPNDone Then
            sErrMsg = "Please select ICR P/N configration file firstly."
            GoTo EndSub
        End If
        'Set TIA V to zero
        txtTIAV1.Text = 0
        txtTIAV2.Text = 0
        txtTIAV3.Text = 0
        txtTIAV4.Text = 0
        ' The zeros are placed in the four boxes before the Set TIA handler is reused to apply
        ' them, with the same sender and event arguments.
        Call btnSetTIA_Click(sender, e)

        ' The form's Cursor and Cursor.Current are both set, so the wait cursor shows at once
        ' while this handler blocks the UI thread.
        Cursor = Cursors.WaitCursor
        Cursor.Current = Cursors.WaitCursor

        'Set SHD to zero
        If txtSHDX.Enabled = True And txtSHDY.Enabled = True Then
            txtSHDX.Text = 0
            txtSHDY.Text = 0
            bGood = ICR_CUS.SetChannelVoltage(_DAC_SET_CH.TIA_SHD1, iVal)
            If bGood = False Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf _
                        & "Please check ICR Mother Board connection!"
                GoTo EndSub
            End If

            bGood = ICR_CUS.SetChannelVoltage(_DAC_SET_CH.TIA_SHD2, iVal)
            If bGood = False Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf _
                        & "Please check ICR Mother Board connection!"
                GoTo EndSub
            End If
        End If
        ' When the part has SHD on both X and Y, the switch is first routed to SHD-X and then the
        ' SHD1 channel is written with 0 again.
        If tICRFunction.bSHD Then
            If tICRFunction.bSHDBothXY Then ' SHD has both XY
                txtSHDX.Text = 0
                ' sCh is filled from index 1, and ReDim sizes it to the highest index used, so
                ' element 0 stays empty.
                ReDim sCh(1)
                sCh(1) = "SHD-X"
                If Not FN_bSetSwitchByArrary(sCh, sCmd, sErrMsg) Then GoTo EndSub
                bGood = ICR_CUS.SetChannelVoltage(_DAC_SET_CH.TIA_SHD1, iVal)
                If bGood = False Then
                    sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf _
                            & "Please check ICR Mother Board connection!"
                    GoTo EndSub
                End If

            End If


        End If
        'Set VOA to zero
        txtVOAXI.Text = 0
        txtVOAXQ.Text = 0
        txtVOAYI.Text = 0
        txtVOAYQ.Text = 0
        ' With the XI and XQ boxes enabled, all four VOA channels are routed and then written in
        ' one array call.
        If txtVOAXI.Enabled And txtVOAXQ.Enabled Then
            ReDim sCh(4)
            sCh(1) = "OA-XI"
            sCh(2) = "OA-XQ"
            sCh(3) = "OA-YI"
            sCh(4) = "OA-YQ"

            sCmd = ""
            If Not FN_bSetSwitchByArrary(sCh, sCmd, sErrMsg) Then GoTo EndSub

            ' Row r (1 to 4) holds the DAC channel id in column 0 and the value text in column 1;
            ' row 0 and column 2 are not filled. Example: txtVOAXI.Text is "0", Val gives 0, so
            ' row 1 pairs the VOA_XI id with "0".
            Dim sVOA(4, 2) As String
            sVOA(1, 0) = CStr(_TIA_DAC_CH.VOA_XI)
            sVOA(1, 1) = CStr(Val(txtVOAXI.Text))

            sVOA(2, 0) = CStr(_TIA_DAC_CH.VOA_XQ)
            sVOA(2, 1) = CStr(Val(txtVOAXQ.Text))

            sVOA(3, 0) = CStr(_TIA_DAC_CH.VOA_YI)
            sVOA(3, 1) = CStr(Val(txtVOAYI.Text))

            sVOA(4, 0) = CStr(_TIA_DAC_CH.VOA_YQ)
            sVOA(4, 1) = CStr(Val(txtVOAYQ.Text))

            sCmd = ""
            If Not FN_bSetChannelVoltageByArrary(sVOA, sCmd, sErrMsg) Then GoTo EndSub
        Else
            ' When the XI/XQ boxes are disabled, parts flagged by bTIAOA still get all four
            ' channels routed and written, and any disabled box is forced to 0 first.
            If tICRFunction.bTIAOA Then 'Some case only VOA-XQ
                ReDim sCh(4)
                sCh(1) = "OA-XI"
                sCh(2) = "OA-XQ"
                sCh(3) = "OA-YI"
                sCh(4) = "OA-YQ"
                sCmd = ""
                If Not FN_bSetSwitchByArrary(sCh, sCmd, sErrMsg) Then GoTo EndSub
                If Not txtVOAXI.Enabled Then
                    txtVOAXI.Text = 0
                End If
                If Not txtVOAXQ.Enabled Then
                    txtVOAXQ.Text = 0
                End If
                If Not txtVOAYI.Enabled Then
                    txtVOAYI.Text = 0
                End If
                If Not txtVOAYQ.Enabled Then
                    txtVOAYQ.Text = 0
                End If
                Dim sVOA(4, 2) As String
                sVOA(1, 0) = CStr(_TIA_DAC_CH.VOA_XI)
                sVOA(1, 1) = CStr(Val(txtVOAXI.Text))

                sVOA(2, 0) = CStr(_TIA_DAC_CH.VOA_XQ)
                sVOA(2, 1) = CStr(Val(txtVOAXQ.Text))

                sVOA(3, 0) = CStr(_TIA_DAC_CH.VOA_YI)
                sVOA(3, 1) = CStr(Val(txtVOAYI.Text))

                sVOA(4, 0) = CStr(_TIA_DAC_CH.VOA_YQ)
                sVOA(4, 1) = CStr(Val(txtVOAYQ.Text))

                sCmd = ""

                If Not FN_bSetChannelVoltageByArrary(sVOA, sCmd, sErrMsg) Then GoTo EndSub
            End If
        End If

        'Set MC to zero 
        If tICRFunction.bMC Then
            txtMCX.Text = 0.0
            txtMCY.Text = 0.0
            ReDim sCh(2)
            sCh(1) = "MC-X"
            sCh(2) = "MC-Y"
            sCmd = ""
            If Not FN_bSetSwitchByArrary(sCh, sCmd, sErrMsg) Then GoTo EndSub

            ' Val then CSng turns the box text "0" into a Single 0. MC-X goes to TIA_MC1 and MC-Y
            ' goes to TIA_MC2.
            bGood = ICR_CUS.SetChannelVoltage(_DAC_SET_CH.TIA_MC1, CSng(Val(txtMCX.Text)))
            If bGood = False Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf _
                        & "Please check ICR Mother Board connection!"
                GoTo EndSub
            End If
            bGood = ICR_CUS.SetChannelVoltage(_DAC_SET_CH.TIA_MC2, CSng(Val(txtMCY.Text)))
            If bGood = False Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf _
                        & "Please check ICR Mother Board connection!"
                GoTo EndSub
            End If
        End If

        ' Parts with MC on both X and Y get a second pass that routes MC-Y alone and writes iVal
        ' (0) to TIA_MC2.
        If tICRFunction.bMC Then 'MC are both XY
            If tICRFunction.bMCBothXY Then
                ReDim sCh(1)
                txtMCX.Text = 0.0
                sCh(1) = "MC-Y"
                sCmd = ""
                If Not FN_bSetSwitchByArrary(sCh, sCmd, sErrMsg) Then GoTo EndSub
                bGood = ICR_CUS.SetChannelVoltage(_DAC_SET_CH.TIA_MC2, iVal)
                If bGood = False Then
                    sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf _
                            & "Please check ICR Mother Board connection!"
                    GoTo EndSub
                End If
            End If
        End If
        'Set VGC to zero
        ReDim sCh(4)
        ' VGC zeroing runs for every part, with no function flag or enabled check, and routes
        ' through the *_Set switch names.
        sCh(1) = "GC-XI_Set"
        sCh(2) = "GC-XQ_Set"
        sCh(3) = "GC-YI_Set"
        sCh(4) = "GC-YQ_Set"
        txtVGCXI.Text = 0
        txtVGCXQ.Text = 0
        txtVGCYI.Text = 0
        txtVGCYQ.Text = 0
        sCmd = ""
        If Not FN_bSetSwitchByArrary(sCh, sCmd, sErrMsg) Then GoTo EndSub

        ' This uses the same row layout as sVOA, but the values come straight from iVal, so every
        ' column 1 entry is "0" without reading the boxes.
        Dim sVGC(4, 2) As String
        sVGC(1, 0) = CStr(_TIA_DAC_CH.VCG_XI)
        sVGC(1, 1) = CStr(iVal)

        sVGC(2, 0) = CStr(_TIA_DAC_CH.VCG_XQ)
        sVGC(2, 1) = CStr(iVal)

        sVGC(3, 0) = CStr(_TIA_DAC_CH.VCG_YI)
        sVGC(3, 1) = CStr(iVal)

        sVGC(4, 0) = CStr(_TIA_DAC_CH.VCG_YQ)
        sVGC(4, 1) = CStr(iVal)

        sCmd = ""
        If Not FN_bSetChannelVoltageByArrary(sVGC, sCmd, sErrMsg) Then GoTo EndSub

        'Set BWC to zero 
        If GroupBox8.Enabled Then
            ' BWC is zeroed only while its group box is enabled, again by zeroing its four boxes
            ' and then reusing the Set BWC handler.
            txtBWC1.Text = 0
            txtBWC2.Text = 0
            txtBWC3.Text = 0
            txtBWC4.Text = 0
            Call btnSetBWC_Click(sender, e)
        End If

        ' On success the cursor is reset here, and then control falls through into EndSub.
        Cursor = Cursors.Default
        Cursor.Current = Cursors.Default
EndSub:
        ' This runs on both success and failure. sErrMsg is empty unless a step failed, and Err
        ' holds any runtime error caught by On Error.
        Call Sub_ErrHandler(sErrMsg, Err, "All TIA Power Off ", True, 0)
        Cursor = Cursors.Default
        Cursor.Current = Cursors.Default
    End Sub

#End Region

End Class
