' Drives the photodiode controls of the main form, which reach an ICR test board through ICR_CUS:
' setting and reading the monitor photodiode (MPD) and eight PD bias channels. Load prepares the
' window, refuses a second running copy, registers for USB device notifications and leaves menu
' items and buttons disabled. Each hardware handler first requires bSelectPNDone, validates text
' boxes picked out by name inside a group box, and routes its message through the Err_Exit label
' into Sub_ErrHandler. The PD handlers share the flags bPDPowerOn, bTIAVCCPowerOn and
' bTIAVCCPowerOff and the saved values dPD1 to dPD8.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        Me.Text = "BravoRo ICR CUS Identifier Utility V" & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Revision.ToString

        PictureBox1.Image = My.Resources.ICR_1

        ' End stops the process at once, so nothing after this in Load runs for the second copy.
        If PrevInstance() = True Then
            MsgBox("BravoRo ICR CUS Identifier Utility is already open.")
            Me.Hide()
            End
        End If

        ImageCounter = 0

        bSelectPortDone = False

        'Disable function tool strip
        LoadConfiToolStripMenuItem.Enabled = False
        ICRALLOFFToolStripMenuItem.Enabled = False
        AboutToolStripMenuItem.Enabled = False

        ' Notification registration uses the interface GUID held in USBDevDBT and is done before
        ' the device list is enumerated.
        RegisterNotification(USBDevDBT.usbXpressGuid)
        USBDevEnumerate("BravoRo USB Testing Device")

        AllButtonOnOff(False)

        ToolStripStatusLabel1.Text = "USB Device : Click Menu{USB Device} to select USB device firstly"
        Timer1.Enabled = True

        ' The time is written once here; Timer1, started just above, is what can refresh the
        ' status bar afterwards.
        ToolStripStatusLabel3.Text = Now
        ToolStripStatusLabel2.Text = "ICR P/N Configuration File : None ICR P/N selected"

        ' Only the first page is left in the tab control.
        TabControl1.Controls.Clear()
        TabControl1.Controls.Add(TabPage1)

    End Sub

    Private Sub linklblVOA_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblVOA.LinkClicked
        ' Each link label switches to the tab at index 1 and puts the cursor in the input box for
        ' that quantity.
        TabControl1.SelectedIndex = 1
        txtSetVOAV1.Focus()
    End Sub

    Private Sub btnGetMPD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetMPD.Click
        Dim prg As String = ""
        Dim bRet As Boolean = False
        Dim Curr As Single = 0.0

        Cursor.Current = Cursors.WaitCursor

        If bSelectPNDone = False Then
            prg = "Please select ICR P/N configration file firstly."
            GoTo Err_Exit
        End If

        ' Curr receives the raw monitor reading; a False return means the board did not answer.
        bRet = ICR_CUS.GetChannelMonitorValue(_ADC_GET_CH.V_MPD, Curr)

        If bRet = False Then
            prg = "Error! ICR_CUS.GetChannelMonitorValue " & vbCrLf & "Please check ICR Mother Board connection!"
            GoTo Err_Exit
        End If

        ' The reading is divided by 10 and shown with three decimals, so a raw 1234 displays as
        ' "123.400".
        txtGetMPD.Text = Format(Curr / 10.0F, "0.000")

' Success also falls through to this label, so Sub_ErrHandler runs on every path, with prg empty
' when nothing failed.
Err_Exit:
        Sub_ErrHandler(prg, Err(), "Get Current of MPD", True, 0)

    End Sub


    Private Sub linklblMPD_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblMPD.LinkClicked
        TabControl1.SelectedIndex = 1
        txtSetMPD.Focus()
    End Sub

    Private Sub linklblPD_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblPD.LinkClicked
        TabControl1.SelectedIndex = 1
        txtPDBias1.Focus()
    End Sub

    Private Sub linklblTMON_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblTMON.LinkClicked
        TabControl1.SelectedIndex = 1
        txtGetTMon.Focus()
    End Sub

    Private Sub LoadConfiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadConfiToolStripMenuItem.Click
        Dim prg As String = ""

        ' prg is filled by FN_bShowPNIniFiles when it fails; otherwise the P/N selection dialog
        ' opens modally.
        If FN_bShowPNIniFiles(prg) = False Then
            MsgBox(prg, MsgBoxStyle.Critical)
        Else ' Show Config. list
            frmSelectPN.ShowDialog()
        End If
    End Sub

    Private Sub UsbToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnSetPDBias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPDBias.Click
        Dim prg As String = ""
        Dim bRet As Boolean
        Dim idx As Integer

        ' PD power is assumed on until the write loop below meets a box under D_PDOnVoltage.
        bPDPowerOn = True

        ' Runtime errors, such as a failed string-to-number comparison, also jump to Err_Exit.
        On Error GoTo Err_Exit

        If bSelectPNDone = False Then
            prg = "Please select ICR P/N configration file firstly."
            GoTo Err_Exit
        End If

        Cursor.Current = Cursors.WaitCursor

        ' This first pass only validates, so if any bias box is rejected no channel is written at
        ' all.
        For Each ctl As Control In GroupBox1.Controls
            If TypeOf ctl Is TextBox Then
                If InStr(ctl.Name, "txtPDBias") <> 0 Then
                    If IsNumeric(Trim(ctl.Text)) = False Then
                        prg = "Error! " & ctl.Text & "  is not number"
                        GoTo Err_Exit
                    End If

                    ' Trim returns a string, which VB converts to a number for these comparisons
                    ' with 0, D_VPDLimit and D_PDOnVoltage.
                    If Trim(ctl.Text) < 0 Then
                        prg = "Error! Can't set less than 0 V , please check it."
                        GoTo Err_Exit
                    End If


                    If Trim(ctl.Text) > D_VPDLimit Then
                        prg = "Error! Can't set more than " & D_VPDLimit & " V , please check it."
                        GoTo Err_Exit
                    End If


                    ' TIA VCC counts as on when either flag says so; a bias below D_PDOnVoltage is
                    ' then refused, the boxes are put back to their saved dPD values (-99 means no
                    ' saved value and leaves the box as typed), and the sub exits without any
                    ' hardware write or Sub_ErrHandler call.
                    If bTIAVCCPowerOn = True Then
                        If Trim(ctl.Text) < D_PDOnVoltage Then
                            If dPD1 <> -99 Then
                                txtPDBias1.Text = dPD1
                            End If

                            If dPD2 <> -99 Then
                                txtPDBias2.Text = dPD2
                            End If

                            If dPD3 <> -99 Then
                                txtPDBias3.Text = dPD3
                            End If

                            If dPD4 <> -99 Then
                                txtPDBias4.Text = dPD4
                            End If

                            If dPD5 <> -99 Then
                                txtPDBias5.Text = dPD5
                            End If

                            If dPD6 <> -99 Then
                                txtPDBias6.Text = dPD6
                            End If

                            If dPD7 <> -99 Then
                                txtPDBias7.Text = dPD7
                            End If

                            If dPD8 <> -99 Then
                                txtPDBias8.Text = dPD8
                            End If

                            prg = "Please turn All TIA VCC off firstly."
                            MsgBox(prg, MsgBoxStyle.Information, "Set PD Voltage Error")
                            Exit Sub
                        End If
                    End If

                    If bTIAVCCPowerOff = False Then
                        If Trim(ctl.Text) < D_PDOnVoltage Then
                            If dPD1 <> -99 Then
                                txtPDBias1.Text = dPD1
                            End If

                            If dPD2 <> -99 Then
                                txtPDBias2.Text = dPD2
                            End If

                            If dPD3 <> -99 Then
                                txtPDBias3.Text = dPD3
                            End If

                            If dPD4 <> -99 Then
                                txtPDBias4.Text = dPD4
                            End If

                            If dPD5 <> -99 Then
                                txtPDBias5.Text = dPD5
                            End If

                            If dPD6 <> -99 Then
                                txtPDBias6.Text = dPD6
                            End If

                            If dPD7 <> -99 Then
                                txtPDBias7.Text = dPD7
                            End If

                            If dPD8 <> -99 Then
                                txtPDBias8.Text = dPD8
                            End If

                            prg = "Please turn All TIA VCC off firstly."
                            MsgBox(prg, MsgBoxStyle.Information, "Set PD Voltage Error")
                            Exit Sub
                        End If
                    End If


                End If
            End If
        Next


        ' Second pass writes one channel per box in control order; if a write fails, channels
        ' already written keep their new voltage.
        For Each ctl As Control In GroupBox1.Controls
            If TypeOf ctl Is TextBox Then
                If InStr(ctl.Name, "txtPDBias") <> 0 Then
                    If FN_bGetNumFromStr(ctl.Name, idx, prg) = False Then GoTo Err_Exit

                    ' The DAC channel is the index taken from the box name plus 7, so an idx of 3
                    ' writes channel 10.
                    bRet = ICR_CUS.SetChannelVoltage(idx + 7, Val(ctl.Text))

                    If bRet = False Then
                        prg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
                        GoTo Err_Exit
                    End If

                    ' One box under D_PDOnVoltage is enough to mark PD power off.
                    If Trim(ctl.Text) < D_PDOnVoltage Then
                        bPDPowerOn = False
                    End If
                End If
            End If
        Next


        ' Automatic PD current level setting is enabled only after every bias write has succeeded.
        bRet = ICR_CUS.PDcurrentLevelAutoSetEnable(True)
        If bRet = False Then
            prg = "Error! ICR_CUS.PDcurrentLevelAutoSetEnable " & vbCrLf & "Please check ICR Mother Board connection!"
            GoTo Err_Exit
        End If

        ' The TIA buttons stay usable only while every PD bias is at or above D_PDOnVoltage.
        If bPDPowerOn = True Then
            btnSetTIA.Enabled = True
            btnTIAON.Enabled = True
        Else
            btnSetTIA.Enabled = False
            btnTIAON.Enabled = False
        End If

Err_Exit:
        Sub_ErrHandler(prg, Err(), "Set PD Bias Voltage", True, 0)

    End Sub

    Private Sub btnGet8PD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet8PD.Click
        Dim prg As String = ""
        Dim idx As Integer
        ' Arrays are sized 0 to 8; slot 0 is unused so slots 1 to 8 match PD1 to PD8.
        Dim Current(8) As Single
        Dim Volt(8) As Single
        Dim iValList(8) As Integer

        On Error GoTo Err_Exit

        If bSelectPNDone = False Then
            prg = "Please select ICR P/N configration file firstly."
            GoTo Err_Exit
        End If

        Cursor.Current = Cursors.WaitCursor


        iValList(1) = _ADC_GET_CH.LD_PD1
        iValList(2) = _ADC_GET_CH.LD_PD2
        iValList(3) = _ADC_GET_CH.LD_PD3
        iValList(4) = _ADC_GET_CH.LD_PD4
        iValList(5) = _ADC_GET_CH.LD_PD5
        iValList(6) = _ADC_GET_CH.LD_PD6
        iValList(7) = _ADC_GET_CH.LD_PD7
        iValList(8) = _ADC_GET_CH.LD_PD8


        ' The eight monitor channels are read in one call; Volt comes back filled in the same slot
        ' order as iValList.
        If FN_bGetChannelMonitorValueByArrary(iValList, Volt, prg) = False Then
            GoTo Err_Exit
        End If

        For idx = 0 To 7
            ' The raw reading is divided by 1,000,000 for display, then by 1000 again for the
            ' limit test; a reading of 2,500,000 gives 2.5 displayed and 0.0025 compared with
            ' D_IccLimit.
            Current(idx + 1) = Volt(idx + 1) / 1000000
            If Current(idx + 1) / 1000 > D_IccLimit Then
                'Set PD Bias Voltage to Zero Volt
                txtPDBias1.Text = 0
                txtPDBias2.Text = 0
                txtPDBias3.Text = 0
                txtPDBias4.Text = 0
                txtPDBias5.Text = 0
                txtPDBias6.Text = 0
                txtPDBias7.Text = 0
                txtPDBias8.Text = 0
                ' The bias handler refuses a bias below 4.7 V until TIA VCC is off, so All TIA Off
                ' runs first, as in All ICR Power Off; then the bias handler writes every box at 0.
                ' Both run again for each channel over the limit.
                tbnAllTIAOff_Click(sender, e)
                btnSetPDBias_Click(sender, e)

                ' prg is set after the shutdown so Sub_ErrHandler reports the over-current once
                ' the readings are shown.
                prg = "Error! Current more than " & D_IccLimit & " mA , set voltage to 0 V ."
            End If


        Next

        ' Readings are displayed with seven decimals even when a channel exceeded the limit.
        txtPD1.Text = Format(Current(1), "0.0000000")
        txtPD2.Text = Format(Current(2), "0.0000000")
        txtPD3.Text = Format(Current(3), "0.0000000")
        txtPD4.Text = Format(Current(4), "0.0000000")
        txtPD5.Text = Format(Current(5), "0.0000000")
        txtPD6.Text = Format(Current(6), "0.0000000")
        txtPD7.Text = Format(Current(7), "0.0000000")
        txtPD8.Text = Format(Current(8), "0.0000000")

Err_Exit:
        Sub_ErrHandler(prg, Err(), "Get Current of PD", True, 0)

    End Sub

    Private Sub btnSetMPDBias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetMPDBias.Click
        Dim prg As String = ""
        Dim bRet As Boolean = False
        Cursor.Current = Cursors.WaitCursor


        If bSelectPNDone = False Then
            prg = "Please select ICR P/N configration file firstly."
            GoTo Err_Exit
        End If

        ' Only an upper bound of 7 V is checked here; there is no test against negative values.
        For Each ctl As Control In GroupBox2.Controls
            If TypeOf ctl Is TextBox Then
                If InStr(ctl.Name, "txtSetMPD") <> 0 Then
                    If IsNumeric(Trim(ctl.Text)) = False Then
                        prg = "Error! " & ctl.Text & " is not number , please check it."
                        GoTo Err_Exit
                    End If

                    If Trim(ctl.Text) > 7 Then
                        prg = "Error! Can't set more than " & 7 & " V , please check it."
                        GoTo Err_Exit
                    End If

                End If
            End If
        Next

        ' Only txtSetMPD is written, converted with CSng, to the MPD DAC channel.
        bRet = ICR_CUS.SetChannelVoltage(_DAC_SET_CH.MPD, CSng(Trim(txtSetMPD.Text)))

        If bRet = False Then
            prg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
            GoTo Err_Exit
        Else

        End If


Err_Exit:
        Sub_ErrHandler(prg, Err(), "Set Bais Voltage of MPD", True, 0)
    End Sub


End Class
