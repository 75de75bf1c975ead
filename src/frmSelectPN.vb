''' <summary>
''' Lets the user choose a part-number .ini file from the ICRConfig folder under the startup path,
''' then applies it to the board and to the main window. On Load and on reload, FN_bShowPNIniFiles
''' fills the combo. OK runs a fixed sequence: check that a USB device menu item is checked, read
''' the file's command list and pin names, set switches, and record the choice in sPN, iSelectItem
''' and bSelectPNDone. It then reshapes frmMain and frmExtraControl from the tICRFunction flags,
''' resets their fields, switches TIA and PD off, and zeroes the MPD, TMON and VOA outputs. Every
''' GoTo leads to one ErrHandler block, which turns the buttons back on and reports through
''' Sub_ErrHandler.
''' </summary>
Public Class frmSelectPN
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles OK_Button.Click

        Dim sErrorMessage As String = ""
        Dim menuElement As ToolStripMenuItem

        ' Every OK click first sets dPD1–dPD8 back to -99 and hides the eight PD check boxes on
        ' the main window. This happens before any check that can fail, so even a rejected attempt
        ' leaves them reset.
        dPD1 = -99 : dPD2 = -99 : dPD3 = -99 : dPD4 = -99 : dPD5 = -99 : dPD6 = -99 : dPD7 = -99 : dPD8 = -99
        With frmMain
            .chkPD1.Visible = False : .chkPD2.Visible = False : .chkPD3.Visible = False : .chkPD4.Visible = False : .chkPD5.Visible = False : .chkPD6.Visible = False : .chkPD7.Visible = False : .chkPD8.Visible = False

        End With

        ' OK, Cancel and reload stay disabled while the file is applied, so the dialog cannot be
        ' clicked again partway through. Only the ErrHandler block turns them back on.
        Cursor.Current = Cursors.WaitCursor
        Me.OK_Button.Enabled = False
        Cancel_Button.Enabled = False
        btnReloadConfigFiles.Enabled = False
        ' bSelectPortDone is rebuilt on every click. It becomes True as soon as one item under the
        ' USB device menu is found checked, and the loop stops there.
        bSelectPortDone = False


        For Each menuElement In frmMain.ToolStripMenuItem1.DropDownItems
            If menuElement.Checked = True Then bSelectPortDone = True : Exit For
        Next

        ' This message is shown directly rather than through sErrorMessage. The jump only
        ' re-enables the buttons and calls Sub_ErrHandler.
        If bSelectPortDone = False Then
            MsgBox("Click Menu{USB Device} to select USB device firstly.", MsgBoxStyle.Information)
            GoTo ErrHandler
        End If

        ' The trimmed selected item becomes the combo text and also the file's base name. With no
        ' selection or a blank item the text is empty, and the attempt stops before any file is
        ' read.
        cboConfigFiles.Text = Trim(cboConfigFiles.SelectedItem)
        If cboConfigFiles.Text = "" Then
            sErrorMessage = "Please select ICR P/N configuration file firstly."
            GoTo ErrHandler
        End If

        ' iSelectItem keeps the combo index of the chosen file. It is set before loading, so it
        ' changes even if a later step fails.
        iSelectItem = cboConfigFiles.SelectedIndex

        '讀取設定檔
        If Not FN_bGetCommandList(Application.StartupPath & "\ICRConfig\" & cboConfigFiles.Text & ".ini", sErrorMessage) Then
            GoTo ErrHandler
        End If

        ' The same path, startup folder\ICRConfig\<selected name>.ini, is used twice: first for
        ' the command list, then, kept in sPNPath, for the pin names. For a selection "ABC" it
        ' ends in \ICRConfig\ABC.ini.
        sPNPath = Application.StartupPath & "\ICRConfig\" & cboConfigFiles.Text & ".ini"
        If Not FN_bGetPinNameList(sPNPath, sErrorMessage) Then GoTo ErrHandler

        ' FN_bSetAllSwitch is called with "0" before FN_bSetSwitchForPN, so the part-specific call
        ' comes last. Only this failure gets a prefix added to its message.
        If Not FN_bSetAllSwitch("0", "", sErrorMessage) Then
            sErrorMessage = "Error. FN_bSetAllSwitch." & sErrorMessage
            GoTo ErrHandler
        End If

        If Not FN_bSetSwitchForPN(sErrorMessage) Then GoTo ErrHandler


        ' sPN and bSelectPNDone are set only after file reading and switch setup have succeeded.
        ' The status bar shows the same trimmed name.
        sPN = Trim(cboConfigFiles.SelectedItem)
        frmMain.ToolStripStatusLabel2.Text = "ICR P/N Configuration File : " & sPN
        bSelectPNDone = True

        ' Only a loaded part ends the dialog with OK; after an earlier error it stays open for
        ' another try. Close does not end this handler, so the main window updates below still run.
        Me.DialogResult = DialogResult.OK
        Me.Close()

        AllButtonOnOff(True)

        '====================================
        '2012/09/06 新增PN設定檔判斷，取消不必要的控制項功能 
        '====================================
        With frmMain
            ' Each tICRFunction flag below turns its feature's links, group boxes or text boxes on
            ' or off. Later steps read some of these Enabled states back instead of the flags.
            If tICRFunction.bMPD = True Then
                .linklblMPD.Enabled = True
                .GroupBox2.Enabled = True
            Else
                .linklblMPD.Enabled = False
                .GroupBox2.Enabled = False
            End If

            If tICRFunction.bTMON = True Then
                .linklblTMON.Enabled = True
                .GroupBox3.Enabled = True
            Else
                .linklblTMON.Enabled = False
                .GroupBox3.Enabled = False
            End If

            If tICRFunction.bVOA = True Then
                .chk1.Enabled = True
                .linklblVOA.Enabled = True
            Else
                .chk1.Enabled = False
                .linklblVOA.Enabled = False
            End If

            If tICRFunction.bPKD = True Then
                .GroupBox7.Enabled = True
            Else
                .GroupBox7.Enabled = False
            End If

            If tICRFunction.bBWC = True Then
                .GroupBox8.Enabled = True
            Else
                .GroupBox8.Enabled = False
            End If

            '2013-06-05
            If tICRFunction.bBWC Then
                ' With bBWCBothXY False the four boxes are all shown, boxes 1 and 2 labelled X_BWH
                ' and X_BWL. With True only boxes 1 and 2 remain, relabelled for both axes, and
                ' boxes 3 and 4 are hidden.
                If tICRFunction.bBWCBothXY = False Then      'bBWCBothXY = False, use BWH-X, BWH-Y
                    .lblBWC1.Text = "X_BWH" : .lblBWC2.Text = "X_BWL"
                    .lblBWC3.Visible = True : .lblBWC4.Visible = True : .txtBWC3.Visible = True : .txtBWC4.Visible = True
                Else
                    .lblBWC1.Text = "BWH-XY" : .lblBWC2.Text = "BWL-XY"
                    .lblBWC3.Visible = False : .lblBWC4.Visible = False : .txtBWC3.Visible = False : .txtBWC4.Visible = False
                End If
                .txtBWC1.Text = "0"
                .txtBWC2.Text = "0"
                .txtBWC3.Text = "0"
                .txtBWC4.Text = "0"
            Else
                ' Without BWC the labels and visibility return to the four-box X layout and the
                ' texts are emptied.
                .lblBWC1.Text = "X_BWH" : .lblBWC2.Text = "X_BWL"
                .lblBWC3.Visible = True : .lblBWC4.Visible = True : .txtBWC3.Visible = True : .txtBWC4.Visible = True
                .txtBWC1.Text = "" : .txtBWC2.Text = "" : .txtBWC3.Text = "" : .txtBWC4.Text = ""
            End If

            If tICRFunction.bMC Then
                ' bMCBothXY True means a single MC value: MC-Y is disabled and hidden, and MC-X is
                ' relabelled MC.
                If tICRFunction.bMCBothXY = False Then
                    .txtMCX.Enabled = True : .txtMCY.Enabled = True : .lblMCX.Text = "MC-X" : .lblMCY.Text = "MC-Y" : .txtMCY.Visible = True : .lblMCY.Visible = True
                Else
                    .txtMCX.Enabled = True : .txtMCY.Enabled = False : .lblMCX.Text = "MC" : .txtMCY.Visible = False : .lblMCY.Visible = False
                End If
                .txtVGCXI.Enabled = True : .txtVGCXQ.Enabled = True : .txtVGCYI.Enabled = True : .txtVGCYQ.Enabled = True
            Else
                .txtMCX.Enabled = False : .txtMCY.Enabled = False : .txtVGCXI.Enabled = False : .txtVGCXQ.Enabled = False : .txtVGCYI.Enabled = False : .txtVGCYQ.Enabled = False
                .txtVGCXI.Enabled = True : .txtVGCXQ.Enabled = True : .txtVGCYI.Enabled = True : .txtVGCYQ.Enabled = True
            End If

            If tICRFunction.bSHD Then
                ' SHD follows the same pattern: separate X and Y boxes, or one SHD box with Y
                ' disabled and hidden. When bSHD is False the boxes are only disabled and keep
                ' their previous labels and visibility.
                If tICRFunction.bSHDBothXY = False Then
                    .txtSHDX.Enabled = True : .txtSHDY.Enabled = True : .txtSHDX.Visible = True : .txtSHDY.Visible = True : .lblSHDX.Visible = True : .lblSHDY.Visible = True : .lblSHDX.Text = "SHD-X" : .lblSHDY.Text = "SHD-Y"
                    .txtSHDX.Text = "0" : .txtSHDY.Text = "0"
                Else
                    .txtSHDX.Enabled = True : .txtSHDY.Enabled = False : .txtSHDY.Visible = False : .lblSHDX.Visible = True : .lblSHDY.Visible = False : .lblSHDX.Text = "SHD"
                    .txtSHDX.Text = "0"
                End If
            Else
                .txtSHDX.Enabled = False : .txtSHDY.Enabled = False
            End If

            .txtMCX.Text = "0"
            .txtMCY.Text = "0"
            ' The four VOA boxes are disabled here for every part, whatever bVOA says.
            .txtVOAXI.Enabled = False : .txtVOAXQ.Enabled = False : .txtVOAYI.Enabled = False : .txtVOAYQ.Enabled = False

            ' bTIAOA also reaches frmExtraControl, turning its check boxes 5 to 8 on or off
            ' together with the read-back VGC boxes.
            If tICRFunction.bTIAOA Then
                frmExtraControl.chkExtraControl5.Enabled = True : frmExtraControl.chkExtraControl6.Enabled = True : frmExtraControl.chkExtraControl7.Enabled = True : frmExtraControl.chkExtraControl8.Enabled = True
                .txtGetVGCXI.Enabled = True : .txtGetVGCXQ.Enabled = True : .txtGetVGCYI.Enabled = True : .txtGetVGCYQ.Enabled = True
            Else
                .txtGetVGCXI.Enabled = False : .txtGetVGCXQ.Enabled = False : .txtGetVGCYI.Enabled = False : .txtGetVGCYQ.Enabled = False
                .txtVOAXI.Enabled = False : .txtVOAXQ.Enabled = False : .txtVOAYI.Enabled = False : .txtVOAYQ.Enabled = False
                frmExtraControl.chkExtraControl5.Enabled = False : frmExtraControl.chkExtraControl6.Enabled = False : frmExtraControl.chkExtraControl7.Enabled = False : frmExtraControl.chkExtraControl8.Enabled = False

            End If

            '20130819
            If tICRFunction.bPDBID = True Then
                .GroupBox12.Enabled = True
            Else
                .GroupBox12.Enabled = False
            End If

            '2013_06_08
            If tICRFunction.bVCCBothIQ = False Then
                .lblVCCXI.Text = "VCC-XI" : .lblVCCXQ.Text = "VCC-XQ" : .lblVCCYI.Text = "VCC-YI" : .lblVCCYQ.Text = "VCC-YQ" : .lblVCCXQ.Visible = True : .lblVCCYQ.Visible = True : .txtTIAV2.Visible = True : .txtTIAV4.Visible = True
                .lblGetVCCXI.Text = "VCC-XI" : .lblGetVCCXQ.Text = "VCC-XQ" : .lblGetVCCYI.Text = "VCC-YI" : .lblGetVCCYQ.Text = "VCC-YQ" : .lblGetVCCXQ.Visible = True : .lblGetVCCYQ.Visible = True : .txtTIAC2.Visible = True : .txtTIAC4.Visible = True

            Else
                .lblVCCXI.Text = "VCC-X" : .lblVCCYI.Text = "VCC-Y" : .lblGetVCCXI.Text = "VCC-X" : .lblGetVCCXQ.Text = "VCC-XQ" : .lblGetVCCYI.Text = "VCC-Y" : .lblGetVCCYQ.Text = "VCC-YQ" : .lblVCCXQ.Visible = False : .lblVCCYQ.Visible = False : .lblGetVCCXQ.Visible = False : .lblGetVCCYQ.Visible = False : .txtTIAC2.Visible = False : .txtTIAC4.Visible = False : .txtTIAV2.Visible = False : .txtTIAV4.Visible = False
            End If


            ' This reset runs after all the branches above, so its values win. For example,
            ' txtBWC1–4 end as "0" even when bBWC is False and they were emptied above. The PD
            ' bias and TIA VCC boxes take D_PDOnVoltage and D_TIAVCCOnVoltage. The PD check boxes
            ' end checked but stay hidden from the start of the handler.
            .txtPDBias1.Text = D_PDOnVoltage : .txtPDBias2.Text = D_PDOnVoltage : .txtPDBias3.Text = D_PDOnVoltage : .txtPDBias4.Text = D_PDOnVoltage : .txtPDBias5.Text = D_PDOnVoltage : .txtPDBias6.Text = D_PDOnVoltage : .txtPDBias7.Text = D_PDOnVoltage : .txtPDBias8.Text = D_PDOnVoltage
            .txtSetTMon.Text = "3" : .txtSetMPD.Text = "4.7"
            .txtSetVOAV1.Text = "0" : .txtSetVOAV2.Text = "0" : .txtBWC1.Text = "0" : .txtBWC2.Text = "0" : .txtBWC3.Text = "0" : .txtBWC4.Text = "0"
            .txtPD1.Text = "0" : .txtPD2.Text = "0" : .txtPD3.Text = "0" : .txtPD4.Text = "0" : .txtPD5.Text = "0" : .txtPD6.Text = "0" : .txtPD7.Text = "0" : .txtPD8.Text = "0"
            .txtSetVOAV1.Text = "0" : .txtSetVOAV2.Text = "0" : .txtGetVOAC1.Text = "0" : .txtGetVOAC2.Text = "0" : .txtTIAV1.Text = D_TIAVCCOnVoltage : .txtTIAV2.Text = D_TIAVCCOnVoltage : .txtTIAV3.Text = D_TIAVCCOnVoltage : .txtTIAV4.Text = D_TIAVCCOnVoltage
            .txtGetMPD.Text = "0" : .txtGetTMon.Text = "0" : .txtPDBID.Text = "0" : .txtGetVGCXI.Text = "0" : .txtGetVGCXQ.Text = "0" : .txtGetVGCYI.Text = "0" : .txtGetVGCYQ.Text = "0" 'Aug28
            .txtPKD1.Text = "0" : .txtPKD2.Text = "0" : .txtPKD3.Text = "0" : .txtPKD4.Text = "0"
            .txtTIAC1.Text = "0" : .txtTIAC2.Text = "0" : .txtTIAC3.Text = "0" : .txtTIAC4.Text = "0" 'Nov15
            .chkPD1.Checked = True : .chkPD2.Checked = True : .chkPD3.Checked = True : .chkPD4.Checked = True : .chkPD5.Checked = True : .chkPD6.Checked = True : .chkPD7.Checked = True : .chkPD8.Checked = True 'Nov15
            .btnTIAON.Enabled = False : .btnSetTIA.Enabled = False
        End With
        ' The TIA VCC state is marked off before the main form's all-TIA-off and all-PD-off
        ' handlers are called directly with this click's sender and arguments.
        bTIAVCCPowerOn = False
        bTIAVCCPowerOff = True


        frmMain.tbnAllTIAOff_Click(sender, e)
        frmMain.btnAllPDOff_Click(sender, e)

        'SET MPD, TMON, VOA-Y =0
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' These outputs are zeroed only for features whose controls were enabled above, so
        ' GroupBox2, GroupBox3 and chk1 stand in as the bMPD, bTMON and bVOA tests. A failure from
        ' here on still reaches ErrHandler, but sPN, bSelectPNDone and the main window are already
        ' updated and the dialog has already been asked to close.
        If frmMain.GroupBox2.Enabled = True Then
            If Not ICR_CUS.SetChannelVoltage(PELDEVIO_ICR_CUSLib._DAC_SET_CH.MPD, 0) Then
                sErrorMessage = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & _
                            "Please check ICR Mother Board connection!"
                GoTo ErrHandler
            End If
        End If

        If frmMain.GroupBox3.Enabled = True Then
            If Not ICR_CUS.SetChannelVoltage(PELDEVIO_ICR_CUSLib._DAC_SET_CH.TMON, 0) Then
                sErrorMessage = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & _
                            "Please check ICR Mother Board connection!"
                GoTo ErrHandler
            End If
        End If

        If frmMain.chk1.Enabled = True Then
            ' Set Voltage 0
            Dim setValue(2, 2) As String

            ' Only rows 1 and 2 are filled, with ("0","0") and ("1","0"). Row 0 and column 2 stay
            ' Nothing.
            setValue(1, 0) = "0" : setValue(1, 1) = "0"
            setValue(2, 0) = "1" : setValue(2, 1) = "0"
            If Not FN_bSetChannelVoltageByArrary(setValue, "", sErrorMessage) Then GoTo ErrHandler
        End If

        ' Clearing and re-adding leaves only tab pages 1, 3, 4 and 6 shown, in that order, with
        ' page 1 selected.
        ' Under Mono, removing a tab page that holds the focus fails, so the tab control takes it first.
        frmMain.TabControl1.Focus()
        frmMain.TabControl1.Controls.Clear()
        frmMain.TabControl1.Controls.Add(frmMain.TabPage1)
        frmMain.TabControl1.Controls.Add(frmMain.TabPage3)
        frmMain.TabControl1.Controls.Add(frmMain.TabPage4)
        frmMain.TabControl1.Controls.Add(frmMain.TabPage6)
        frmMain.TabControl1.SelectedTab = frmMain.TabPage1
        ' The ALL OFF and Engineering menu items become available only once a part has been
        ' applied this far.
        frmMain.ICRALLOFFToolStripMenuItem.Enabled = True
        Cursor.Current = System.Windows.Forms.Cursors.Default
        frmMain.EngineeringToolStripMenuItem.Enabled = True
        Me.Close()


        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Me.Cursor = System.Windows.Forms.Cursors.Default


' Reached by every GoTo and also by running on from the last step. It turns OK, Cancel and reload
' back on, then hands the message, the Err object, a fixed title string and True to
' Sub_ErrHandler.
ErrHandler:
        Me.OK_Button.Enabled = True
        Cancel_Button.Enabled = True
        btnReloadConfigFiles.Enabled = True
        Call Sub_ErrHandler(sErrorMessage, Err, "Select the PN configuration file", True)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Cancel_Button.Click

        ' Cancel only sets the result and closes. sPN, bSelectPNDone and the main window keep
        ' whatever an earlier OK left.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSelectPN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim sErrorMessage As String = ""
        cboConfigFiles.Focus()
        ' The combo is refilled each time the form loads. On failure the message appears as a
        ' critical box and the form is not shown from here; otherwise Show is called.
        If Not FN_bShowPNIniFiles(sErrorMessage) Then
            MsgBox(sErrorMessage, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle))
        Else
            Me.Show()
        End If
    End Sub

    Private Sub btnReloadConfigFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReloadConfigFiles.Click
        Dim sErrorMessage As String = ""
        ' The reload button is off and the wait cursor shown while FN_bShowPNIniFiles refills the
        ' list. Both are restored even when it fails, after the error box is closed.
        btnReloadConfigFiles.Enabled = False
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        cboConfigFiles.Focus()
        If Not FN_bShowPNIniFiles(sErrorMessage) Then
            MsgBox(sErrorMessage, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle))
        Else
        End If
        Cursor.Current = Cursors.Default
        btnReloadConfigFiles.Enabled = True
    End Sub

    Private Sub cboConfigFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboConfigFiles.SelectedIndexChanged
    End Sub
End Class
