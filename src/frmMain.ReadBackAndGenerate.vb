' Event handlers for the main form. A timer cycles a status image and shows the clock. Buttons
' read DAC set values and ADC monitor values from the board through ICR_CUS into text boxes, and
' another pushes the photodiode checkbox states out as switch commands. Every board handler needs
' bSelectPNDone to be set first, and each one ends at a shared Err_Handler label that passes the
' message and context to Sub_ErrHandler. Helpers attach a key-press check to nested text boxes and
' create a new part-number file from a template.
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every Timer1 tick, so the clock text and the picture animation advance at the
    ''' timer's interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Now is a Date, and assigning it to Text converts it implicitly to a string, so the
        ' format follows the current culture's date and time settings.
        ToolStripStatusLabel3.Text = Now

        ' ImageCounter moves the picture on every tenth tick: ICR_2 at 10, ICR_3 at 20, ICR_4 at
        ' 30, ICR_5 at 40 and back to ICR_1 at 50, so each frame stays up for ten ticks.
        If ImageCounter = 10 Then
            PictureBox1.Image = My.Resources.ICR_2
        ElseIf ImageCounter = 20 Then
            PictureBox1.Image = My.Resources.ICR_3
        ElseIf ImageCounter = 30 Then
            PictureBox1.Image = My.Resources.ICR_4
        ElseIf ImageCounter = 40 Then
            PictureBox1.Image = My.Resources.ICR_5
        ElseIf ImageCounter = 50 Then
            PictureBox1.Image = My.Resources.ICR_1
            ' Setting the counter to 0 and then adding 1 below makes the next cycle start at 1, so
            ' the gap from ICR_1 to ICR_2 is also ten ticks.
            ImageCounter = 0
        End If
        ImageCounter = ImageCounter + 1
    End Sub

#Region "TAP 3 ICR Control"
    ''' <summary>
    ''' Reads back the two VOA DAC set values. Each read jumps to Err_Handler on the first failure,
    ''' so fields after the failing channel keep their old text.
    ''' </summary>
    Private Sub btnGetVOAVol_Click(sender As System.Object, e As System.EventArgs) Handles btnGetVOAVol.Click
        Dim sMsg As String = ""
        Dim bOk As Boolean = False
        Dim fValue As Single
        Cursor.Current = Cursors.WaitCursor

        ' Every read handler checks this guard before talking to the board, so no read happens
        ' until a part-number configuration has been selected.
        If Not bSelectPNDone Then sMsg = "Please select ICR P/N configration file firstly." : GoTo Err_Handler
        ' fValue is reused as the output argument for every read; a value is written to a text box
        ' only after its read returns True.
        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VOA1, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        ' "0.000" rounds to three decimals, so 1.23456 shows as "1.235".
        txtSetVOAV1.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VOA2, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtSetVOAV2.Text = Format(fValue, "0.000")

' Both paths reach this label: falling through on success with sMsg empty, or by GoTo with sMsg
' set. Sub_ErrHandler therefore runs on every click.
Err_Handler:
        Sub_ErrHandler(sMsg, Err, "Get Setting Vaule of VOA Voltage", True, 0)
    End Sub

    ''' <summary>
    ''' Reads back the TIA control voltages. Which channels are read, and which text boxes are
    ''' filled, depends on the flags in tICRFunction for the selected part number.
    ''' </summary>
    Private Sub btnGetGCVol_Click(sender As System.Object, e As System.EventArgs) Handles btnGetGCVol.Click
        Dim sMsg As String = ""
        Dim bOk As Boolean = False
        Dim fValue As Single
        Cursor.Current = Cursors.WaitCursor

        If Not bSelectPNDone Then sMsg = "Please select ICR P/N configration file firstly." : GoTo Err_Handler
        ' When bMC is off, the MC text boxes are not touched.
        If tICRFunction.bMC Then
            If tICRFunction.bMCBothXY Then
                bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_MC2, fValue)
                If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
                txtMCX.Text = Format(fValue, "0.000")
            Else
                bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_MC1, fValue)
                If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
                txtMCX.Text = Format(fValue, "0.000")

                bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_MC2, fValue)
                If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
                txtMCY.Text = Format(fValue, "0.000")
            End If
        End If

        ' SHD channels are read only when the part number enables bSHD.
        If tICRFunction.bSHD Then
            ' With bSHDBothXY only TIA_SHD1 is read into txtSHDX; txtSHDY is not in use.
            If tICRFunction.bSHDBothXY Then
                bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_SHD1, fValue)
                If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
                txtSHDX.Text = Format(fValue, "0.000")
            Else
                bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_SHD1, fValue)
                If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
                txtSHDX.Text = Format(fValue, "0.000")

                bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_SHD2, fValue)
                If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
                txtSHDY.Text = Format(fValue, "0.000")
            End If
        End If

        ' The four gain-control channels are read whatever the flags are, and only after any MC
        ' and SHD reads have succeeded.
        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_GC1, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtVGCXI.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_GC2, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtVGCXQ.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_GC3, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtVGCYI.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_GC4, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtVGCYQ.Text = Format(fValue, "0.000")

        ' The output-amplitude channels TIA_OA1 to TIA_OA4 are read only for parts with bTIAOA
        ' set.
        If tICRFunction.bTIAOA Then
            bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_OA1, fValue)
            If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
            txtVOAXI.Text = Format(fValue, "0.000")

            bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_OA2, fValue)
            If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
            txtVOAXQ.Text = Format(fValue, "0.000")

            bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_OA3, fValue)
            If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
            txtVOAYI.Text = Format(fValue, "0.000")

            bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.TIA_OA4, fValue)
            If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
            txtVOAYQ.Text = Format(fValue, "0.000")
        End If


Err_Handler:
        Sub_ErrHandler(sMsg, Err, "Get Setting of TIA GC Voltage", True, 0)
    End Sub

    ''' <summary>
    ''' Reads the four TIA supply monitors through GetChannelMonitorValue, which is the ADC read
    ''' path, not the DAC set-value read used by the other buttons.
    ''' </summary>
    Private Sub btnGetTIAVol_Click(sender As System.Object, e As System.EventArgs) Handles btnGetTIAVol.Click
        Dim sMsg As String = ""
        Dim bOk As Boolean = False
        Dim fValue As Single

        Cursor.Current = Cursors.WaitCursor

        If Not bSelectPNDone Then sMsg = "Please select ICR P/N configration file firstly." : GoTo Err_Handler
        bOk = ICR_CUS.GetChannelMonitorValue(_ADC_GET_CH.TIA_VCC5V_I, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        ' The monitor value is divided by 10000 before display, so a raw 50000 shows as "5.000".
        txtTIAV1.Text = Format(fValue / 10000, "0.000")

        bOk = ICR_CUS.GetChannelMonitorValue(_ADC_GET_CH.TIA_VCC5V_Q, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtTIAV2.Text = Format(fValue / 10000, "0.000")

        bOk = ICR_CUS.GetChannelMonitorValue(_ADC_GET_CH.TIA_VCC10V_I, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtTIAV3.Text = Format(fValue / 10000, "0.000")

        bOk = ICR_CUS.GetChannelMonitorValue(_ADC_GET_CH.TIA_VCC10V_Q, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtTIAV4.Text = Format(fValue / 10000, "0.000")


Err_Handler:
        Sub_ErrHandler(sMsg, Err, "Get VCC Voltage of TIA", True, 0)
    End Sub

    ''' <summary>
    ''' Reads back the eight photodiode bias DAC set values in fixed order, X I/Q then Y I/Q, into
    ''' txtPDBias1 to txtPDBias8.
    ''' </summary>
    Private Sub btnGetPDBias_Click(sender As System.Object, e As System.EventArgs) Handles btnGetPDBias.Click
        Dim sMsg As String = ""
        Dim bOk As Boolean = False
        Dim fValue As Single
        Cursor.Current = Cursors.WaitCursor

        If Not bSelectPNDone Then sMsg = "Please select ICR P/N configration file firstly." : GoTo Err_Handler
        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VPD_XIA, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtPDBias1.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VPD_XIB, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtPDBias2.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VPD_XQC, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtPDBias3.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VPD_XQD, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtPDBias4.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VPD_YIA, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtPDBias5.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VPD_YIB, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtPDBias6.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VPD_YQC, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtPDBias7.Text = Format(fValue, "0.000")

        bOk = ICR_CUS.GetChannelVoltage(_DAC_SET_CH.VPD_YQD, fValue)
        If Not bOk Then sMsg = "Error! ICR_CUS.GetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
        txtPDBias8.Text = Format(fValue, "0.000")

Err_Handler:
        Sub_ErrHandler(sMsg, Err, "Get Setting Value of PD Voltage", True, 0)
    End Sub

    ''' <summary>
    ''' Opens the pin map dialog for the current part number sPN.
    ''' </summary>
    Private Sub PinMapToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PinMapToolStripMenuItem.Click
        Dim sPNList As String = ""

        ' The title is set before the list check, so on failure frmPin keeps the new title even
        ' though it is not shown.
        frmPin.Text = "ICR Pin - " & sPN
        ' On failure FN_bShowPNIniFiles leaves the message in sPNList, and that message is what
        ' the critical box shows.
        If Not FN_bShowPNIniFiles(sPNList) Then
            MsgBox(sPNList, MsgBoxStyle.Critical)
            Exit Sub
        End If

        frmPin.Enabled = True
        ' ShowDialog is modal, so this handler waits until the pin form closes.
        frmPin.ShowDialog()
    End Sub

#End Region

#Region "Switch Controlg"
    ''' <summary>
    ''' Unchecks every CheckBox that is a direct child of GroupBox10. Checkboxes nested deeper
    ''' inside that group are not reached.
    ''' </summary>
    Public Sub btnPDUnselect_Click(sender As System.Object, e As System.EventArgs) Handles btnPDUnselect.Click
        For Each ctrl As Control In GroupBox10.Controls
            If TypeOf ctrl Is CheckBox Then
                ' DoEvents lets the form repaint between changes, so the boxes clear one at a time
                ' without freezing the UI.
                Application.DoEvents()
                Dim CB As CheckBox = DirectCast(ctrl, CheckBox)
                CB.Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends one on/off command per photodiode checkbox in GroupBox10, in the order of the group's
    ''' Controls collection. The board switch follows each box's current state.
    ''' </summary>
    Private Sub tbnSetPDSwitch_Click(sender As System.Object, e As System.EventArgs) Handles tbnSetPDSwitch.Click
        Dim sError As String = "", bOk As Boolean, uPhotodiode As Integer
        ' Takes the first run of digits in the checkbox name, so a box named CheckBox63 gives
        ' "63".
        Dim NumRE As New System.Text.RegularExpressions.Regex("\d+") 'For find Number of PD
        Dim Match As System.Text.RegularExpressions.Match

        ' With On Error active, any runtime exception in the loop also lands at Err_Handler, with
        ' details in Err.
        On Error GoTo Err_Handler
        Cursor.Current = Cursors.WaitCursor

        For Each ctrl As Control In GroupBox10.Controls
            If TypeOf ctrl Is CheckBox Then
                Application.DoEvents()
                Dim CB As CheckBox = DirectCast(ctrl, CheckBox)
                Match = NumRE.Match(CB.Name) 'Match of CheckBox
                If Match.Success Then
                    ' Match.Value is a string, and comparing it with a number converts it to a
                    ' numeric value. "60" to "67" map in order to XIP, XIN, XQP, XQN, YIP, YIN,
                    ' YQP, YQN.
                    If Match.Value = 60 Then
                        uPhotodiode = SW_PD_SELECT.cXIP
                    End If
                    If Match.Value = 61 Then
                        uPhotodiode = SW_PD_SELECT.cXIN
                    End If
                    If Match.Value = 62 Then
                        uPhotodiode = SW_PD_SELECT.cXQP
                    End If
                    If Match.Value = 63 Then
                        uPhotodiode = SW_PD_SELECT.cXQN
                    End If
                    If Match.Value = 64 Then
                        uPhotodiode = SW_PD_SELECT.cYIP
                    End If
                    If Match.Value = 65 Then
                        uPhotodiode = SW_PD_SELECT.cYIN
                    End If
                    If Match.Value = 66 Then
                        uPhotodiode = SW_PD_SELECT.cYQP
                    End If
                    If Match.Value = 67 Then
                        uPhotodiode = SW_PD_SELECT.cYQN
                    End If
                    ' Control speed of sending commands
                    If bUseRS232 Then Delay(dDelayForRS232)
                    ' CheckState is used as a Boolean: Unchecked (0) is False, while Checked (1)
                    ' and Indeterminate (2) are both True and switch the channel on.
                    If CB.CheckState Then
                        bOk = ICR_CUS.SetSelectChannelOnOff(uPhotodiode, True)
                        If Not bOk Then sError = "Error! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
                    Else
                        bOk = ICR_CUS.SetSelectChannelOnOff(uPhotodiode, False)
                        If Not bOk Then sError = "Error! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Mother Board connection!" : GoTo Err_Handler
                    End If
                Else
                    ' A checkbox whose name has no digits stops the loop here, so later checkboxes
                    ' get no command.
                    sError = "Regex error. "
                    GoTo Err_Handler
                End If
            End If
        Next

' Reached after the loop finishes, on a failed command, on a regex miss, or on a trapped
' exception. sError is empty only on full success.
Err_Handler:
        Sub_ErrHandler(sError, Err, "Set All PD Switch", True, 0)
    End Sub

#End Region

#Region "Sub to Check Input (Decimal: Positive)"
    ''' <summary>
    ''' Attaches CheckTextProcess to KeyPress for text boxes found along one exact path: form, then
    ''' TabControl, then TabPage, then GroupBox, then TextBox. Text boxes placed anywhere else are
    ''' not covered.
    ''' </summary>
    Public Sub AddTextCheck()
        For Each ctrlobj In Controls 'First Touch the Tabcontrol to expand the Control
            Dim typestr As String = ctrlobj.GetType.ToString.ToLower
            ' The type name is lowercased before an exact comparison, while the inner levels use a
            ' case-sensitive Contains on the full type name.
            If typestr = "system.windows.forms.tabcontrol" Then
                For Each ctrlobj_TabPage In ctrlobj.Controls
                    If ctrlobj_TabPage.GetType.ToString.Contains("System.Windows.Forms.TabPage") Then
                        For Each ctrlobj_Others In ctrlobj_TabPage.Controls
                            If ctrlobj_Others.GetType.ToString.Contains("System.Windows.Forms.GroupBox") Then
                                For Each ctrlobj_TextBox In ctrlobj_Others.Controls
                                    If ctrlobj_TextBox.GetType.ToString.Contains("System.Windows.Forms.TextBox") Then
                                        ' ctrlobj_TextBox is late-bound Object, so this assignment
                                        ' is an implicit conversion to TextBox.
                                        Dim TXT As TextBox = ctrlobj_TextBox
                                        ' AddHandler does not check for an existing handler, so
                                        ' each call to AddTextCheck adds another CheckTextProcess
                                        ' to every matched box.
                                        AddHandler TXT.KeyPress, AddressOf CheckTextProcess
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Creates a new part-number configuration file from the selected template once all four inputs
    ''' are present.
    ''' </summary>
    Private Sub btnGenerate_Click(sender As System.Object, e As System.EventArgs) Handles btnGenerate.Click
        Dim sError As String = "", sPath As String = ""
        ' Fields are checked in order: item, part number, description, then template. Trim makes
        ' whitespace-only input count as empty, and the first empty field gets focus before the
        ' handler exits.
        If Trim(txtItem.Text) = "" Then MsgBox("Please input the Item Number of new part number configration file.", MsgBoxStyle.Information) : txtItem.Focus() : Exit Sub
        If Trim(txtPN.Text) = "" Then MsgBox("Please input the Part Number of new part number configration file.", MsgBoxStyle.Information) : txtPN.Focus() : Exit Sub
        If Trim(txtDescrip.Text) = "" Then MsgBox("Please input the Description of new part number configration file.", MsgBoxStyle.Information) : txtDescrip.Focus() : Exit Sub
        If Trim(cboTemplateFile.Text) = "" Then MsgBox("Please select one template file", MsgBoxStyle.Information) : cboTemplateFile.Focus() : Exit Sub

        ' FN_bCreatNewPNFile returns the created file's path in sPath, or an error text in sError
        ' when it fails.
        If Not FN_bCreatNewPNFile(sPath, sError) Then MsgBox(sError, MsgBoxStyle.Critical) : Exit Sub

        ' The success message includes the path returned in sPath.
        MessageBox.Show("Create new part number configration file successfully." & vbCrLf & "Path is " & sPath, "Done")
    End Sub
End Class
