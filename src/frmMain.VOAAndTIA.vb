' Handlers for the main form's buttons that drive an ICR board. They set and read VOA voltages and
' currents, turn selector channels on or off, read TMON, set and read TIA VCC voltages and
' currents, read TIA peak-detector voltages, and set bandwidth-control voltages. Most handlers
' first require bSelectPNDone. Voltages are written through FN_bSetChannelVoltageByArrary, which
' takes a 2-D array: row 0 is unused, column 0 holds a channel index and column 1 a voltage.
' Readings come from FN_bGetChannelMonitorValueByArrary through 1-based arrays and are shown
' divided by 10. Each handler ends at Exit_Sub, which passes sErr and Err to Sub_ErrHandler.
Imports System.Text.RegularExpressions
Imports PELDEVIO_ICR_CUSLib

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks every VOA setpoint box inside chk1 before touching the board, then sends box V1 to
    ''' channel 0 and box V2 to channel 1 in one call.
    ''' </summary>
    Private Sub btnSetVOA_Click(sender As System.Object, e As System.EventArgs) Handles btnSetVOA.Click
        Dim sErr As String = ""
        Cursor.Current = Cursors.WaitCursor
        If Not bSelectPNDone Then
            sErr = "Please select ICR P/N configration file firstly."
            GoTo Exit_Sub
        End If
        ' The loop stops at the first bad box. InStr returns a position, so any nonzero match
        ' counts as True. The numeric comparisons below convert the trimmed text implicitly, and
        ' IsNumeric has already ruled out text that would fail to convert.
        For Each obj As Control In chk1.Controls
            If TypeOf obj Is TextBox Then
                If InStr(obj.Name, "txtSetVOA") Then
                    If Not IsNumeric(Trim(obj.Text)) Then
                        sErr = "Error! " & obj.Name & obj.Text & " is not number , please check it."
                        GoTo Exit_Sub
                    End If

                    If Trim(obj.Text) < 0 Then
                        sErr = "Error! Can't set less than 0 V , please check it."
                        GoTo Exit_Sub
                    End If
                    If Trim(obj.Text) > D_VOALimit Then
                        sErr = "Error! Can't set more than " & D_VOALimit & " V , please check it."
                        GoTo Exit_Sub
                    End If
                End If
            End If
        Next

        ' Bounds (2, 2) give indices 0 to 2. Rows 1 and 2 carry the two channels, and row 0 and
        ' column 2 stay empty. Numbers are stored as strings by implicit conversion.
        Dim PoweronArrary(2, 2) As String
        PoweronArrary(1, 0) = 0
        PoweronArrary(1, 1) = Val(txtSetVOAV1.Text)
        PoweronArrary(2, 0) = 1
        PoweronArrary(2, 1) = Val(txtSetVOAV2.Text)

        If Not FN_bSetChannelVoltageByArrary(PoweronArrary, "", sErr) Then
            GoTo Exit_Sub
        End If
' This label is reached on success too, with sErr still empty, so Sub_ErrHandler runs on every
' exit.
Exit_Sub:
        Call Sub_ErrHandler(sErr, Err, "Set VOA Voltage", True, 0)
    End Sub

    ''' <summary>
    ''' Reads both VOA currents and, if either exceeds D_IVOALimit, drives both VOA voltages back to
    ''' 0 V.
    ''' </summary>
    Private Sub btnGetVOA_Click(sender As System.Object, e As System.EventArgs) Handles btnGetVOA.Click
        Dim sErr As String = ""

        Dim liArrayofChannelMonitor() As Integer
        Cursor.Current = Cursors.WaitCursor
        If Not bSelectPNDone Then
            sErr = "Please select ICR P/N configration file firstly."
            GoTo Exit_Sub
        End If
        Dim lfResult() As Single

        ' Over RS232, a pause is inserted before each board access.
        If bUseRS232 Then Delay(dDelayForRS232)

        ' Both arrays are sized to 2 so that indices 1 and 2 line up with the two channels; index
        ' 0 is ignored.
        ReDim liArrayofChannelMonitor(2)
        ReDim lfResult(2)
        liArrayofChannelMonitor(1) = _ADC_GET_CH.I_VOA1
        liArrayofChannelMonitor(2) = _ADC_GET_CH.I_VOA2
        If Not FN_bGetChannelMonitorValueByArrary(liArrayofChannelMonitor, lfResult, sErr) Then GoTo Exit_Sub
        ' The raw reading is divided by 10 and shown with three decimals; for example, 12.5 is
        ' shown as "1.250".
        txtGetVOAC1.Text = Format(lfResult(1) / 10, "0.000")
        txtGetVOAC2.Text = Format(lfResult(2) / 10, "0.000")
        ' For the shutdown, the set boxes are zeroed and btnSetVOA_Click is reused, so the 0 V
        ' values pass the same validation and write path. sErr is assigned after that call, so
        ' this over-limit message is the one reported here.
        If lfResult(1) / 10 > D_IVOALimit Or lfResult(2) / 10 > D_IVOALimit Then
            txtSetVOAV1.Text = 0
            txtSetVOAV2.Text = 0
            btnSetVOA_Click(sender, e)
            sErr = "Error! Current more than " & D_IVOALimit & " mA , set voltage to 0 V ."
        End If

Exit_Sub:
        Call Sub_ErrHandler(sErr, Err, "Get Current of VOA ", True, 0)
    End Sub

    ''' <summary>
    ''' Applies every selector checkbox in GroupBox9 to the board. The first run of digits in each
    ''' checkbox's name is the channel number; for example, "chkSwitch12" gives channel 12.
    ''' </summary>
    Private Sub btnSetAllSwtich_Click(sender As System.Object, e As System.EventArgs) Handles btnSetAllSwtich.Click
        Dim sErr As String = ""
        '-----------------以下为选择器使用部分
        Dim liOn As Boolean
        Dim rgxNum As New Regex("\d+") '----寻找数字
        Dim rxmNum As Match
        ' Runtime errors, such as CInt failing on a very long digit run, jump to Exit_Sub with Err
        ' set.
        On Error GoTo Exit_Sub
        Cursor.Current = Cursors.WaitCursor
        For Each obj As Control In GroupBox9.Controls
            If TypeOf obj Is CheckBox Then
                ' DoEvents lets the form repaint between board calls, since the loop can make many
                ' of them.
                Application.DoEvents()
                Dim chkSwitch As CheckBox = obj
                rxmNum = rgxNum.Match(chkSwitch.Name)
                If rxmNum.Success Then

                    If bUseRS232 Then Delay(dDelayForRS232)
                    ' CheckState is converted to Boolean, so Checked and Indeterminate both switch
                    ' the channel on. The ElseIf branch covers only Unchecked.
                    If chkSwitch.CheckState Then
                        liOn = ICR_CUS.SetSelectChannelOnOff(CInt(rxmNum.Value), True)
                        If Not liOn Then
                            sErr = "Error! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Mother Board connection!"
                            GoTo Exit_Sub
                        End If
                    ElseIf Not chkSwitch.CheckState Then
                        liOn = ICR_CUS.SetSelectChannelOnOff(CInt(rxmNum.Value), False)
                        If Not liOn Then
                            sErr = "Error! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Mother Board connection!"
                            GoTo Exit_Sub
                        End If
                    End If
                Else
                    ' A checkbox whose name has no digits aborts the loop, and channels already
                    ' sent keep their new state.
                    sErr = "Regex error. "
                    GoTo Exit_Sub
                End If

            End If

        Next

Exit_Sub:
        Call Sub_ErrHandler(sErr, Err, "Set All Switch", True, 0)

    End Sub

    ''' <summary>
    ''' Reads the single TMON channel with a direct ICR_CUS call instead of the array helper, and
    ''' displays it divided by 10 like the other monitors.
    ''' </summary>
    Private Sub btnGetTMon_Click(sender As System.Object, e As System.EventArgs) Handles btnGetTMon.Click
        Dim sErr As String = ""
        Dim liBoolean As Boolean

        Dim lfValue As Single = 0
        Cursor.Current = Cursors.WaitCursor
        If Not bSelectPNDone Then
            sErr = "Please select ICR P/N configration file firstly."
            GoTo Exit_Sub
        End If

        If bUseRS232 Then Delay(dDelayForRS232)

        ' A False return is treated as a lost board connection. lfValue is passed in and holds the
        ' reading afterwards.
        liBoolean = ICR_CUS.GetChannelMonitorValue(_ADC_GET_CH.I_TMON, lfValue)
        If Not liBoolean Then
            sErr = "Error! ICR_CUS.GetChannelMonitorValue " & vbCrLf & "Please check ICR Mother Board connection!"
            GoTo Exit_Sub
        End If

        txtGetTMon.Text = Format(lfValue / 10, "0.000")

Exit_Sub:
        Call Sub_ErrHandler(sErr, Err, "Get Current of TMON", True, 0)
    End Sub

    ''' <summary>
    ''' The order of steps is: range-check the boxes, route the power switches by function name,
    ''' write the voltages, update the bTIAVCCPowerOn/Off flags, then turn each TIA power switch on
    ''' or off.
    ''' </summary>
    Private Sub btnSetTIA_Click(sender As System.Object, e As System.EventArgs) Handles btnSetTIA.Click
        Dim sErr As String = ""
        Dim PoweronArrary(,) As String
        Dim liBoolean As Boolean

        Dim sSw As String = ""

        ' A box that is empty or no number fails the range check below and is reported there.
        On Error GoTo Exit_Sub
        Cursor.Current = Cursors.WaitCursor
        If Not bSelectPNDone Then
            sErr = "Please select ICR P/N configration file firstly."
            GoTo Exit_Sub
        End If

        ' A box equal to 0 skips the range check, because 0 is already inside [0, D_VccLimit]. The
        ' comparison converts the text to a number.
        If txtTIAV1.Text <> 0 Then
            If Val(txtTIAV1.Text) > D_VccLimit Or Val(txtTIAV1.Text) < 0 Then
                sErr = "Can't set TIA VCC out of range [0~" & D_VccLimit & "]. "
                GoTo Exit_Sub
            End If
        End If
        If txtTIAV2.Text <> 0 Then
            If Val(txtTIAV2.Text) > D_VccLimit Or Val(txtTIAV2.Text) < 0 Then
                sErr = "Can't set TIA VCC out of range [0~" & D_VccLimit & "]. "
                GoTo Exit_Sub
            End If
        End If
        If txtTIAV3.Text <> 0 Then
            If Val(txtTIAV3.Text) > D_VccLimit Or Val(txtTIAV3.Text) < 0 Then
                sErr = "Can't set TIA VCC out of range [0~" & D_VccLimit & "]. "
                GoTo Exit_Sub
            End If
        End If
        If txtTIAV4.Text <> 0 Then
            If Val(txtTIAV4.Text) > D_VccLimit Or Val(txtTIAV4.Text) < 0 Then
                sErr = "Can't set TIA VCC out of range[0~" & D_VccLimit & "]. "
                GoTo Exit_Sub
            End If
        End If
        ' When bVCCBothIQ is False, all four supplies are separate: XI, XQ, YI and YQ go to
        ' channels 2, 3, 4 and 5.
        If Not tICRFunction.bVCCBothIQ Then
            Dim sFunctionArrary(4) As String
            sFunctionArrary(1) = "VCC-XI"
            sFunctionArrary(2) = "VCC-XQ"
            sFunctionArrary(3) = "VCC-YI"
            sFunctionArrary(4) = "VCC-YQ"

            ' The switches are routed before any voltage is written, so the voltage write only
            ' runs after routing succeeds.
            If Not FN_bSetSwitchByArrary(sFunctionArrary, "", sErr) Then
                GoTo Exit_Sub
            End If

            ReDim PoweronArrary(4, 2)
            PoweronArrary(1, 0) = 2
            PoweronArrary(1, 1) = Val(txtTIAV1.Text)
            PoweronArrary(2, 0) = 3
            PoweronArrary(2, 1) = Val(txtTIAV2.Text)
            PoweronArrary(3, 0) = 4
            PoweronArrary(3, 1) = Val(txtTIAV3.Text)
            PoweronArrary(4, 0) = 5
            PoweronArrary(4, 1) = Val(txtTIAV4.Text)

            ' bTIAVCCPowerOn is True only when every driven box reaches D_TIAVCCOnVoltage.
            ' bTIAVCCPowerOff is True only when every driven box is 0. With boxes 0, 0, 0, 1 both
            ' flags are False.
            If Val(txtTIAV1.Text) < D_TIAVCCOnVoltage Or
                Val(txtTIAV2.Text) < D_TIAVCCOnVoltage Or
                Val(txtTIAV3.Text) < D_TIAVCCOnVoltage Or
                Val(txtTIAV4.Text) < D_TIAVCCOnVoltage Then
                bTIAVCCPowerOn = False
            Else
                bTIAVCCPowerOn = True
            End If

            If (Val(txtTIAV1.Text) = 0) And
                (Val(txtTIAV2.Text) = 0) And
                (Val(txtTIAV3.Text) = 0) And
                (Val(txtTIAV4.Text) = 0) Then
                bTIAVCCPowerOff = True
            Else
                bTIAVCCPowerOff = False
            End If

        Else
            ' Both-IQ mode routes only the XI and YI functions. Boxes 2 and 4 are ignored for
            ' voltage and for the flags.
            Dim sFunctionArrary(2) As String
            sFunctionArrary(1) = "VCC-XI"
            sFunctionArrary(2) = "VCC-YI"
            If Not FN_bSetSwitchByArrary(sFunctionArrary, "", sErr) Then
                GoTo Exit_Sub
            End If

            ' As in the four-channel layout, row 0 stays empty and rows start at 1. Only XI
            ' (channel 2) and YI (channel 4) are driven, and the XQ/YQ power switches are not
            ' touched below.
            ReDim PoweronArrary(2, 2)
            PoweronArrary(1, 0) = 2
            PoweronArrary(1, 1) = Val(txtTIAV1.Text)
            PoweronArrary(2, 0) = 4
            PoweronArrary(2, 1) = Val(txtTIAV3.Text)

            If Val(txtTIAV1.Text) < D_TIAVCCOnVoltage Or
                Val(txtTIAV3.Text) < D_TIAVCCOnVoltage Then
                bTIAVCCPowerOn = False
            Else
                bTIAVCCPowerOn = True
            End If

            If (Val(txtTIAV1.Text) = 0) And
                (Val(txtTIAV3.Text) = 0) Then
                bTIAVCCPowerOff = True
            Else
                bTIAVCCPowerOff = False
            End If


        End If

        ' Sends whichever array the mode built. Its rows keep the 1-based layout that the helper
        ' expects.
        If Not FN_bSetChannelVoltageByArrary(PoweronArrary, "", sErr) Then
            GoTo Exit_Sub
        End If

        ' The power switch uses a fixed 3 V threshold, separate from D_TIAVCCOnVoltage: 2.9
        ' switches off and 3 switches on. CDbl raises an error on non-numeric text, which On Error
        ' sends to Exit_Sub. sSw round-trips through "True"/"False" before CBool.
        If CDbl(txtTIAV1.Text) >= 3 Then
            sSw = CStr(True)
        Else
            sSw = CStr(False)
        End If
        If bUseRS232 Then Delay(dDelayForRS232)
        liBoolean = ICR_CUS.SetTIApowerOnOffNew(_VOL_TIA.VCC_XI, CBool(sSw))
        If Not liBoolean Then
            sErr = "Error! ICR_CUS.SetTIApowerOnOffNew " & vbCrLf & "Please check ICR Mother Board connection!"
            GoTo Exit_Sub
        End If
        ' The XQ switch exists only in four-channel mode, matching the voltage rows built above.
        If Not tICRFunction.bVCCBothIQ Then
            If CDbl(txtTIAV2.Text) >= 3 Then
                sSw = CStr(True)
            Else
                sSw = CStr(False)
            End If

            If bUseRS232 Then Delay(dDelayForRS232)
            liBoolean = ICR_CUS.SetTIApowerOnOffNew(_VOL_TIA.VCC_XQ, CBool(sSw))
            If Not liBoolean Then
                sErr = "Error! ICR_CUS.SetTIApowerOnOffNew " & vbCrLf & "Please check ICR Mother Board connection!"
                GoTo Exit_Sub
            End If

        End If
        ' YI is switched in both modes, from box 3.
        If CDbl(txtTIAV3.Text) >= 3 Then
            sSw = CStr(True)
        Else
            sSw = CStr(False)
        End If
        If bUseRS232 Then Delay(dDelayForRS232)
        liBoolean = ICR_CUS.SetTIApowerOnOffNew(_VOL_TIA.VCC_YI, CBool(sSw))
        If Not liBoolean Then
            sErr = "Error! ICR_CUS.SetTIApowerOnOffNew " & vbCrLf & "Please check ICR Mother Board connection!"
            GoTo Exit_Sub
        End If

        If Not tICRFunction.bVCCBothIQ Then
            If CDbl(txtTIAV4.Text) >= 3 Then
                sSw = CStr(True)
            Else
                sSw = CStr(False)
            End If
            If bUseRS232 Then Delay(dDelayForRS232)
            liBoolean = ICR_CUS.SetTIApowerOnOffNew(_VOL_TIA.VCC_YQ, CBool(sSw))
            If Not liBoolean Then
                sErr = "Error! ICR_CUS.SetTIApowerOnOffNew " & vbCrLf & "Please check ICR Mother Board connection!"
                GoTo Exit_Sub
            Else
            End If
        End If

' Any failure along the way skips the remaining power switches, so switches already set keep their
' new state.
Exit_Sub:
        Call Sub_ErrHandler(sErr, Err, "Set TIA VCC Voltage", True, 0)
    End Sub

    ''' <summary>
    ''' Reads the four TIA supply currents in one helper call and shows channel n in txtTIACn,
    ''' divided by 10.
    ''' </summary>
    Private Sub btnGetTIA_Click(sender As System.Object, e As System.EventArgs) Handles btnGetTIA.Click
        Dim sErr As String = ""

        Dim liArrayofChannelMonitor() As Integer
        Cursor.Current = Cursors.WaitCursor
        If Not bSelectPNDone Then
            sErr = "Please select ICR P/N configration file firstly."
            GoTo Exit_Sub
        End If
        ' Both arrays are sized to 4 so that indices 1 to 4 match the four channels.
        ReDim liArrayofChannelMonitor(4)
        Dim lfResult() As Single
        ReDim lfResult(4)
        liArrayofChannelMonitor(1) = _ADC_GET_CH.I_TIA1
        liArrayofChannelMonitor(2) = _ADC_GET_CH.I_TIA2
        liArrayofChannelMonitor(3) = _ADC_GET_CH.I_TIA3
        liArrayofChannelMonitor(4) = _ADC_GET_CH.I_TIA4
        If Not FN_bGetChannelMonitorValueByArrary(liArrayofChannelMonitor, lfResult, sErr) Then GoTo Exit_Sub
        txtTIAC1.Text = Format(lfResult(1) / 10, "0.000")
        txtTIAC2.Text = Format(lfResult(2) / 10, "0.000")
        txtTIAC3.Text = Format(lfResult(3) / 10, "0.000")
        txtTIAC4.Text = Format(lfResult(4) / 10, "0.000")

Exit_Sub:
        Call Sub_ErrHandler(sErr, Err, "Get Current of TIA VCC", True, 0)
    End Sub

    ''' <summary>
    ''' Same pattern as btnGetTIA_Click, but for the four peak-detector voltage channels, shown in
    ''' txtPKD1 to txtPKD4.
    ''' </summary>
    Private Sub btnGetTIAVpk_Click(sender As System.Object, e As System.EventArgs) Handles btnGetTIAVpk.Click
        Dim sErr As String = ""
        Dim liArrayofChannelMonitor() As Integer
        Cursor.Current = Cursors.WaitCursor
        If Not bSelectPNDone Then
            sErr = "Please select ICR P/N configration file firstly."
            GoTo Exit_Sub
        End If
        ReDim liArrayofChannelMonitor(4)
        Dim lfResult() As Single
        ReDim lfResult(4)
        liArrayofChannelMonitor(1) = _ADC_GET_CH.V_PKD1
        liArrayofChannelMonitor(2) = _ADC_GET_CH.V_PKD2
        liArrayofChannelMonitor(3) = _ADC_GET_CH.V_PKD3
        liArrayofChannelMonitor(4) = _ADC_GET_CH.V_PKD4
        If Not FN_bGetChannelMonitorValueByArrary(liArrayofChannelMonitor, lfResult, sErr) Then GoTo Exit_Sub
        txtPKD1.Text = Format(lfResult(1) / 10, "0.000")
        txtPKD2.Text = Format(lfResult(2) / 10, "0.000")
        txtPKD3.Text = Format(lfResult(3) / 10, "0.000")
        txtPKD4.Text = Format(lfResult(4) / 10, "0.000")

Exit_Sub:
        Call Sub_ErrHandler(sErr, Err, "Get Vpk Voltage of TIA", True, 0)
    End Sub

    ''' <summary>
    ''' Sets up to four bandwidth-control voltages. Switch routing also reports, for each function,
    ''' which tCMD entry picks the output channel.
    ''' </summary>
    Private Sub btnSetBWC_Click(sender As System.Object, e As System.EventArgs) Handles btnSetBWC.Click
        Dim sErr As String = ""
        Dim PoweronArrary(,) As String
        Dim liArrayofChannelMonitor() As Integer
        ' A box that is empty or no number fails the limit check below and is reported there.
        On Error GoTo Exit_Sub
        Cursor.Current = Cursors.WaitCursor
        If Not bSelectPNDone Then
            sErr = "Please select PN configration file firstly. "
            GoTo Exit_Sub
        End If

        ' Each trimmed text is compared to 3.5 after implicit numeric conversion. Any single box
        ' above 3.5 rejects the whole request before anything is sent.
        If Trim(txtBWC1.Text) > 3.5 Or Trim(txtBWC2.Text) > 3.5 Or Trim(txtBWC3.Text) > 3.5 Or Trim(txtBWC4.Text) > 3.5 Then
            sErr = "Error! Can't set more than 3.5 V , please check it."
            GoTo Exit_Sub
        End If

        Dim sFunctionArrary(4) As String
        ReDim liArrayofChannelMonitor(4)
        sFunctionArrary(1) = "BWH-X"
        sFunctionArrary(2) = "BWL-X"
        sFunctionArrary(3) = "BWH-Y"
        sFunctionArrary(4) = "BWL-Y"

        ' This helper fills liArrayofChannelMonitor, which is used below as an index into tCMD for
        ' each of the four functions.
        If Not FN_bSetSwitchByArraryWithReturn(sFunctionArrary, liArrayofChannelMonitor, sErr) Then
            GoTo Exit_Sub
        End If
        ' When bBWCBothXY is True, all four functions are still routed, but only the BWH-X and
        ' BWL-X rows (boxes 1 and 2) get voltages.
        If tICRFunction.bBWCBothXY = False Then
            ReDim PoweronArrary(4, 2)
            ' A tCMD entry with iIdexExtraControl equal to -99 falls back to a fixed channel: 28
            ' to 31 for rows 1 to 4. For example, if entry 1 holds -99, row 1 uses channel 28.
            If tCMD(liArrayofChannelMonitor(1)).iIdexExtraControl <> -99 Then PoweronArrary(1, 0) = tCMD(liArrayofChannelMonitor(1)).iIdexExtraControl Else PoweronArrary(1, 0) = 28
            PoweronArrary(1, 1) = Val(txtBWC1.Text)
            If tCMD(liArrayofChannelMonitor(2)).iIdexExtraControl <> -99 Then PoweronArrary(2, 0) = tCMD(liArrayofChannelMonitor(2)).iIdexExtraControl Else PoweronArrary(2, 0) = 29
            PoweronArrary(2, 1) = Val(txtBWC2.Text)
            If tCMD(liArrayofChannelMonitor(3)).iIdexExtraControl <> -99 Then PoweronArrary(3, 0) = tCMD(liArrayofChannelMonitor(3)).iIdexExtraControl Else PoweronArrary(3, 0) = 30
            PoweronArrary(3, 1) = Val(txtBWC3.Text)
            If tCMD(liArrayofChannelMonitor(4)).iIdexExtraControl <> -99 Then PoweronArrary(4, 0) = tCMD(liArrayofChannelMonitor(4)).iIdexExtraControl Else PoweronArrary(4, 0) = 31
            PoweronArrary(4, 1) = Val(txtBWC4.Text)
        Else
            ReDim PoweronArrary(2, 2)
            If tCMD(liArrayofChannelMonitor(1)).iIdexExtraControl <> -99 Then PoweronArrary(1, 0) = tCMD(liArrayofChannelMonitor(1)).iIdexExtraControl Else PoweronArrary(1, 0) = 28
            PoweronArrary(1, 1) = Val(txtBWC1.Text)
            If tCMD(liArrayofChannelMonitor(2)).iIdexExtraControl <> -99 Then PoweronArrary(2, 0) = tCMD(liArrayofChannelMonitor(2)).iIdexExtraControl Else PoweronArrary(2, 0) = 29
            PoweronArrary(2, 1) = Val(txtBWC2.Text)
        End If
        ' Writes the voltages only after routing succeeded and the channel indices are resolved.
        If Not FN_bSetChannelVoltageByArrary(PoweronArrary, "", sErr) Then
            GoTo Exit_Sub
        End If

' All exits, including runtime errors caught by On Error, report through Sub_ErrHandler with the
' current sErr and Err.
Exit_Sub:
        Call Sub_ErrHandler(sErr, Err, "Set Bandwidth Control Voltage", True, 0)
    End Sub

End Class
