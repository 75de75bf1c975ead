' Powers down an ICR board from the menu, tracks USB devices as they are plugged in and removed,
' and filters keystrokes in the form's numeric and name text boxes. The power-off routine zeroes
' each output by putting 0 into a text box and then calling that group's Set button handler, or by
' writing the driver channel directly. It then clears bSelectPNDone, so it cannot run again until
' a P/N configuration is loaded. For hot-plug, RegisterNotification must run first so that WndProc
' receives device messages. WndProc then keeps one menu entry per device ID in ToolStripMenuItem1,
' and clicking an entry points ICR_CUS at that device and sets bConnectDevice. The shared state
' between these paths is bSelectPNDone, bConnectDevice, hNotifyDevNode and the enabled state of
' the menu items.
Imports System.Runtime.InteropServices
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a fixed shutdown order: TIA power first, then TIA and PD bias voltages, the optional
    ''' channels, the VD channels, bandwidth, and finally every switch. Each failing step jumps to
    ''' MyErrorHandler and skips every step after it, so a failure partway through leaves the
    ''' outputs already zeroed at 0 and the rest unchanged.
    ''' </summary>
    Private Sub ICRALLOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ICRALLOFFToolStripMenuItem.Click
        Dim iWhichDAC As Integer
        Dim bRet As Boolean = False
        Dim i As Integer, j As Integer
        Dim sErrMsg As String = ""
        Dim arrayTemp(,) As String
        ' iWhichDAC and j are never changed after this point, so channel iWhichDAC + 7 is always 7
        ' and every voltage written through j is 0.
        iWhichDAC = 0
        j = 0
        Dim sTempSwitchListTK(8) As String
        On Error GoTo MyErrorHandler
        ' Precondition: a P/N configuration must already be loaded. Otherwise the message is
        ' handed to the error handler and no hardware is touched.
        If Not bSelectPNDone Then
            sErrMsg = "Please select ICR P/N configration file firstly."
            GoTo MyErrorHandler
        End If

        'Following lines added to avoid mouse pointer from changing during set off ICR board
        Me.Cursor = Cursors.WaitCursor
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor


        For i = 0 To 3 'Power Off TIA
            ' Over RS232, each of the four TIA power commands (channels 0 to 3) is paced by
            ' dDelayForRS232 before it is sent.
            If bUseRS232 Then
                Delay(dDelayForRS232)
            End If
            bRet = ICR_CUS.SetTIApowerOnOffNew(i, False)
            If Not bRet Then
                sErrMsg = "Error! ICR_CUS.SetTIApowerOnOffNew " & vbCrLf & "Please check ICR Mother Board connection!"
                GoTo MyErrorHandler
            End If
        Next i
        ' The Integer 0 is stored as the text "0". btnSetTIA_Click is then called directly so that
        ' it applies these zeros to the hardware.
        txtTIAV1.Text = 0
        txtTIAV2.Text = 0
        txtTIAV3.Text = 0
        txtTIAV4.Text = 0
        btnSetTIA_Click(sender, e)

        ' The eight PD bias boxes are zeroed the same way and sent through the PD bias button
        ' handler.
        txtPDBias1.Text = 0 'PD Bias
        txtPDBias2.Text = 0
        txtPDBias3.Text = 0
        txtPDBias4.Text = 0
        txtPDBias5.Text = 0
        txtPDBias6.Text = 0
        txtPDBias7.Text = 0
        txtPDBias8.Text = 0
        btnSetPDBias_Click(sender, e)

        Me.Cursor = Cursors.WaitCursor

        ' With iWhichDAC = 0 this writes 0 to channel 7.
        bRet = ICR_CUS.SetChannelVoltage((iWhichDAC + 7), j)
        If Not bRet Then
            sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
            GoTo MyErrorHandler
        End If
        ' Optional channels are written only when their group box or text box is enabled. The UI's
        ' enabled state therefore decides which extra hardware channels get zeroed.
        If GroupBox2.Enabled Then
            bRet = ICR_CUS.SetChannelVoltage((PELDEVIO_ICR_CUSLib._DAC_SET_CH.MPD), j)
            If Not bRet Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
                GoTo MyErrorHandler
            End If
        End If
        If GroupBox3.Enabled Then
            ' Passes a literal 0 instead of j; the value sent is the same.
            bRet = MODGlobal.ICR_CUS.SetChannelVoltage((PELDEVIO_ICR_CUSLib._DAC_SET_CH.TMON), 0) 'Set Monitor PD
            If Not bRet Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
                GoTo MyErrorHandler
            End If
        End If
        If chk1.Enabled Then
            ' ReDim without Preserve gives rows 0 to 2. Only rows 1 and 2 are filled, with channel
            ' in column 0 and value in column 1, and row 0 stays Nothing. The numbers are stored
            ' as strings, for example "0" and "1".
            ReDim arrayTemp(2, 2)
            arrayTemp(1, 0) = 0 'TEC Temperature 0x3-VD1-3
            arrayTemp(1, 1) = j
            arrayTemp(2, 0) = 1 'TEC Temperature 0x3-VD2-3
            arrayTemp(2, 1) = j
            If Not FN_bSetChannelVoltageByArrary(arrayTemp, "", sErrMsg) Then
                GoTo MyErrorHandler
            End If
        End If

        ' Zeroes the four bandwidth boxes and applies them through btnSetBWC_Click. The same block
        ' runs again after the VD channels.
        If GroupBox8.Enabled Then
            txtBWC1.Text = 0
            txtBWC2.Text = 0
            txtBWC3.Text = 0
            txtBWC4.Text = 0
            btnSetBWC_Click(sender, e)
        End If

        ' Both shutdown channels are zeroed only when both the X and Y text boxes are enabled; if
        ' either is disabled, neither is written.
        If txtSHDX.Enabled And txtSHDY.Enabled Then
            bRet = ICR_CUS.SetChannelVoltage((PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_SHD1), j)
            If Not bRet Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
                GoTo MyErrorHandler
            End If
            bRet = ICR_CUS.SetChannelVoltage((PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_SHD2), j)
            If Not bRet Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
                GoTo MyErrorHandler
            End If
        End If

        ' When the function has the SHD feature for both X and Y, the SHD-X switch is set before
        ' TIA_SHD1 is written to 0 again.
        If tICRFunction.bSHD Then
            If tICRFunction.bSHDBothXY Then
                ' ReDim discards the previous contents. Index 1 holds the single switch name and
                ' index 0 is left empty.
                ReDim sTempSwitchListTK(1)
                sTempSwitchListTK(1) = "SHD-X"
                If Not FN_bSetSwitchByArrary(sTempSwitchListTK, "", sErrMsg) Then
                    GoTo MyErrorHandler
                End If
                bRet = ICR_CUS.SetChannelVoltage((PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_SHD1), j)
                If Not bRet Then
                    sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
                    GoTo MyErrorHandler
                End If
            End If
        End If

        If tICRFunction.bMC Then
            ' 0.0 becomes the text "0", so Val gives 0 and CSng sends 0 to both MC channels below.
            ' The MC-X and MC-Y switches are set first.
            txtMCX.Text = 0.0
            txtMCY.Text = 0.0
            ReDim sTempSwitchListTK(2)
            sTempSwitchListTK(1) = "MC-X"
            sTempSwitchListTK(2) = "MC-Y"
            If Not FN_bSetSwitchByArrary(sTempSwitchListTK, "", sErrMsg) Then
                GoTo MyErrorHandler
            End If

            bRet = ICR_CUS.SetChannelVoltage((PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_MC1), CSng(Val(txtMCX.Text)))
            If Not bRet Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
                GoTo MyErrorHandler
            End If
            bRet = ICR_CUS.SetChannelVoltage((PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_MC2), CSng(Val(txtMCY.Text)))
            If Not bRet Then
                sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
                GoTo MyErrorHandler
            End If


        End If
        ' For dual-axis MC, switches MC-Y on its own and writes 0 to TIA_MC2 once more.
        If tICRFunction.bMC Then
            If tICRFunction.bMCBothXY Then
                ReDim sTempSwitchListTK(1)
                sTempSwitchListTK(1) = "MC-Y"
                If Not FN_bSetSwitchByArrary(sTempSwitchListTK, "", sErrMsg) Then
                    GoTo MyErrorHandler
                End If
                bRet = ICR_CUS.SetChannelVoltage((PELDEVIO_ICR_CUSLib._DAC_SET_CH.TIA_MC2), j)
                If Not bRet Then
                    sErrMsg = "Error! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Mother Board connection!"
                    GoTo MyErrorHandler
                End If
            End If

        End If


        ' VD-1 to VD-4 (channels 16 to 19) are zeroed unconditionally, with the same row layout as
        ' above: four filled rows and row 0 empty.
        ReDim arrayTemp(4, 2)
        arrayTemp(1, 0) = 16 'VD-1
        arrayTemp(1, 1) = j
        arrayTemp(2, 0) = 17 'VD-2
        arrayTemp(2, 1) = j
        arrayTemp(3, 0) = 18 'VD-3
        arrayTemp(3, 1) = j
        arrayTemp(4, 0) = 19 'VD-4
        arrayTemp(4, 1) = j
        If Not FN_bSetChannelVoltageByArrary(arrayTemp, "", sErrMsg) Then
            GoTo MyErrorHandler
        End If

        ' VD-5 to VD-8 (channels 20 to 23) are zeroed only when txtVOAXI is enabled.
        If txtVOAXI.Enabled Then
            'Base V0xX Value
            ReDim arrayTemp(4, 2)
            arrayTemp(1, 0) = 20 'VD-5
            arrayTemp(1, 1) = j
            arrayTemp(2, 0) = 21 'VD-6
            arrayTemp(2, 1) = j
            arrayTemp(3, 0) = 22 'VD-7
            arrayTemp(3, 1) = j
            arrayTemp(4, 0) = 23 'VD-8
            arrayTemp(4, 1) = j
            If Not FN_bSetChannelVoltageByArrary(arrayTemp, "", sErrMsg) Then
                GoTo MyErrorHandler
            End If
        End If

        If GroupBox8.Enabled Then
            txtBWC1.Text = 0
            txtBWC2.Text = 0
            txtBWC3.Text = 0
            txtBWC4.Text = 0
            btnSetBWC_Click(sender, e)
        End If

        ' Clears the GroupBox9 check boxes on screen first, then sets every switch to "0" on the
        ' board. A failure message is prefixed so the source is clear.
        btnAllUnSelected_Click(sender, e)
        If Not FN_bSetAllSwitch("0", "", sErrMsg) Then
            sErrMsg = "Error. FN_bSetAllSwitch." & sErrMsg
            GoTo MyErrorHandler
        End If
        ' Returns to the no-P/N state. With bSelectPNDone False and this menu item disabled, a
        ' configuration must be reloaded before ALL OFF is available again.
        EngineeringToolStripMenuItem.Enabled = True
        bSelectPNDone = False
        ICRALLOFFToolStripMenuItem.Enabled = False

        ' The completion message is shown only if no step left text in sErrMsg.
        If sErrMsg = "" Then
            MessageBox.Show("All ICR Power Off Done." & vbCrLf & "Please Load Configration. ", "Done")
        End If
        My.Application.DoEvents()

        'Following lines added to avoid mouse pointer from changing during set off ICR board
        Me.Cursor = Cursors.WaitCursor

        ' Disables the working buttons and reports that no P/N is selected, matching the cleared
        ' bSelectPNDone.
        AllButtonOnOff(False)
        ToolStripStatusLabel2.Text = "ICR P/N Configuration File : None ICR P/N selected"
        ' Only TabPage1 remains after this. Tabs for the unloaded P/N are removed.
        ' Under Mono, removing a tab page that holds the focus fails, so the tab control takes it first.
        TabControl1.Focus()
        ' Rebuilds the tab control so that TabPage1 is its only page.
        TabControl1.Controls.Clear()
        TabControl1.Controls.Add(TabPage1)
        Me.Cursor = Cursors.Default

        Exit Sub
' Reached both by explicit GoTo, where sErrMsg carries the message, and by runtime errors through
' On Error, where sErrMsg may be empty and Err carries the detail. The cursor is restored before
' reporting.
MyErrorHandler:
        Me.Cursor = Cursors.Default
        Sub_ErrHandler(sErrMsg, Err, "All ICR Power Off ", True, 0)
    End Sub


#Region "USB Monitor HotPlug"

    ''' <summary>
    ''' Builds a device-interface filter for the given class GUID, copies it into unmanaged memory
    ''' and registers this form's window handle for it. The returned handle goes into
    ''' hNotifyDevNode, which UnregisterNotification later releases. The unmanaged buffer is freed
    ''' before returning.
    ''' </summary>
    Private Sub RegisterNotification(ByRef guid As Guid)
        'Register WM_DEVICECHANGE messages
        Dim NotificationFilter As New DEV_BROADCAST_DEVICEINTERFACE()

        ' The size field must hold the marshalled size of the structure, so the OS can tell which
        ' broadcast structure it is receiving.
        NotificationFilter.dbcc_size = Marshal.SizeOf(NotificationFilter)
        NotificationFilter.dbcc_devicetype = DBT_DEVTYP_DEVICEINTERFACE
        NotificationFilter.dbcc_reserved = 0
        NotificationFilter.dbcc_classguid = guid

        Dim strBuffer As IntPtr = Marshal.AllocHGlobal(NotificationFilter.dbcc_size)
        Marshal.StructureToPtr(NotificationFilter, strBuffer, True)

        ' Me.Handle ties delivery to this window, so the WM_DEVICECHANGE messages arrive in
        ' WndProc below.
        hNotifyDevNode = RegisterDeviceNotification(Me.Handle, strBuffer, DEVICE_NOTIFY_WINDOW_HANDLE)

        'Delete Buffer
        Marshal.PtrToStructure(strBuffer, NotificationFilter)

        Marshal.FreeHGlobal(strBuffer)

    End Sub

    ''' <summary>
    ''' Releases the registration stored by RegisterNotification; it relies on hNotifyDevNode having
    ''' been set there.
    ''' </summary>
    Private Sub UnregisterNotification()
        UnregisterDeviceNotification(hNotifyDevNode)
    End Sub

    ''' <summary>
    ''' Base processing runs first, so every message is handled normally. Only device arrival and
    ''' remove-complete events are then inspected, to add or remove entries in the device menu.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        MyBase.WndProc(m)
        If m.Msg = WM_DEVICECHANGE Then
            ' WParam contains the change type (arrival, removed, etc.)
            Dim wpType As Int32 = m.WParam.ToInt32
            Select Case wpType
                Case DBT_DEVICEREMOVECOMPLETE, DBT_DEVICEARRIVAL
                    Dim hdr As New DEV_BROADCAST_HDR
                    Dim deviceInterface As New DEV_BROADCAST_DEVICEINTERFACE_1
                    ' Only the common header is read first. The larger interface structure is
                    ' unmarshalled only after the header confirms that the device type is a device
                    ' interface.
                    Marshal.PtrToStructure(m.LParam, hdr)

                    If hdr.dbch_devicetype = DBT_DEVTYP_DEVICEINTERFACE Then
                        'lParam contains additional data (device path, etc.)
                        Marshal.PtrToStructure(m.LParam, deviceInterface)
                        ' dbcc_name is a fixed character array, so the string is cut at the first
                        ' null to drop the unused tail.
                        Dim strName As String = New String(deviceInterface.dbcc_name)
                        Dim devIndex As Integer = strName.IndexOf(ControlChars.NullChar)
                        If devIndex <> -1 Then strName = strName.Substring(0, devIndex)

                        ' The type of USB Change events-Follows the folowing specs
                        '   EventType	Value	    	Description
                        '   DBT_DEVICEARRIVAL	        0x8000	A device or piece of media has been inserted and is now available. 
                        '   DBT_DEVICEREMOVECOMPLETE	0x8004	A device or piece of media has been removed. 
                        '   DBT_DEVNODES_CHANGED	    0x0007	A device has been added to or removed from the system. 
                        '	Note: This value is Windows Vista or Windows 7 that must be checked when using Windows Vista or Windows 7.

                        ' Get the device name
                        ' IDENTIFY/CHECK USB DEVICE INTERFACES
                        ' "$vid_1234&pid_5678" is the only usb device interface name containing the vid & pid
                        ' eg. \\?\usb#vid_04d8&pid_0001#1234567890#{a5dcbf10-6530-11d2-901f-00c04fb951ed}

                        ' Get the device ID as the key to removing it from the menu
                        Dim strID As String = Nothing
                        Dim MatchFirstItem() As System.Windows.Forms.ToolStripItem = Nothing
                        If wpType = DBT_DEVICEREMOVECOMPLETE Then
                            ' Devices have been removed, update the PortSelection menu
                            'Extract device type and VID/PID part
                            If strName.LastIndexOf("#") <> -1 Then
                                ' The ID is the 13 characters just before the last '#'. For the
                                ' example path above, the text before the last '#' ends in
                                ' "pid_0001#1234567890", so strID becomes "01#1234567890". If the
                                ' last '#' is fewer than 13 characters into the name, Substring
                                ' throws.
                                strID = strName.Substring(strName.LastIndexOf("#") - 13, 13)
                                strID = strID.ToUpper
                            End If
                            If (Not String.IsNullOrEmpty(strID)) Then
                                ' Find with searchAllChildren True matches on the item's Name key,
                                ' so a menu entry is removed only if its Name equals this
                                ' upper-cased ID.
                                MatchFirstItem = ToolStripMenuItem1.DropDownItems.Find(strID.Trim, True)
                                If MatchFirstItem.Length > 0 Then
                                    ToolStripMenuItem1.DropDownItems.RemoveByKey(strID.Trim)
                                    ToolStripStatusLabel1.Text = "USB Device : [" & strID.Trim & "] removed"
                                End If
                                ' Runs for any removal that yields an ID, even if that ID was not
                                ' in the menu: buttons are disabled and only TabPage1 is kept.
                                AllButtonOnOff(False)
                                ' Under Mono, removing a tab page that holds the focus fails, so the tab control takes it first.
                                TabControl1.Focus()
                                TabControl1.Controls.Clear()
                                TabControl1.Controls.Add(TabPage1)

                                ' When the last device entry is gone, the UI returns to the
                                ' no-device state and clears bConnectDevice.
                                If ToolStripMenuItem1.HasDropDownItems = False Then
                                    LoadConfiToolStripMenuItem.Enabled = False
                                    EngineeringToolStripMenuItem.Enabled = True
                                    AboutToolStripMenuItem.Enabled = False
                                    ICRALLOFFToolStripMenuItem.Enabled = False
                                    bConnectDevice = False
                                    ToolStripStatusLabel1.Text = "USB Device : Click Menu{USB Device} to select USB device firstly"
                                    ToolStripStatusLabel2.Text = "ICR P/N Configuration File : None ICR P/N selected"
                                End If
                            End If
                        ElseIf wpType = DBT_DEVICEARRIVAL Then
                            'Devices have been inserted or media has been inserted and is now available,
                            ' Add the new device to the Port Selection menu
                            'Extract device type and VID/PID part
                            If strName.LastIndexOf("#") <> -1 Then
                                strID = strName.Substring(strName.LastIndexOf("#") - 13, 13)
                                strID = strID.ToUpper
                            End If
                            If (Not String.IsNullOrEmpty(strID)) Then
                                MatchFirstItem = ToolStripMenuItem1.DropDownItems.Find(strID, True)
                                ' An arrival whose ID is already listed adds nothing, so repeated
                                ' arrival messages never duplicate a menu entry.
                                If MatchFirstItem.Length <= 0 Then
                                    ' Add returns the new item. Its Name is set to the ID so that
                                    ' later Find and RemoveByKey calls can locate it, and clicks
                                    ' route to USBDevToolStripSubMenuItem_Click.
                                    ToolStripMenuItem1.DropDownItems.Add(strID.Trim, Nothing, AddressOf USBDevToolStripSubMenuItem_Click).Name = strID.Trim
                                    ToolStripMenuItem1.ShowDropDown()
                                    ToolStripStatusLabel1.Text = "USB Device : [" & strID.Trim & "] attached"
                                End If
                            End If

                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Makes the clicked entry the only checked one and looks it up again through sender.name. It
    ''' then passes that name and the by-device-name USB mode to ICR_CUS. ALL OFF is enabled only if
    ''' a P/N configuration was already loaded.
    ''' </summary>
    Private Sub USBDevToolStripSubMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The loop variable is typed ToolStripMenuItem, so every drop-down entry must be of that
        ' type or the cast fails.
        For Each objMenu As ToolStripMenuItem In ToolStripMenuItem1.DropDownItems
            objMenu.Checked = False
        Next
        CType(ToolStripMenuItem1.DropDownItems.Item(sender.name), ToolStripMenuItem).Checked = True

        Me.ToolStripStatusLabel1.Text = "USB Device : [" & sender.name & "] selected"

        bConnectDevice = True
        ICR_CUS.USBDeviceName = sender.name
        ICR_CUS.InitIntefaceType = PELDEVIO_ICR_CUSLib._INTER_MODE.USB_MultiDevice_RW_By_DeviceName
        LoadConfiToolStripMenuItem.Enabled = True
        EngineeringToolStripMenuItem.Enabled = True
        AboutToolStripMenuItem.Enabled = True
        If bSelectPNDone Then
            ICRALLOFFToolStripMenuItem.Enabled = True
        Else
            ICRALLOFFToolStripMenuItem.Enabled = False
        End If
        ToolStripMenuItem1.Owner.Show()
    End Sub

    ''' <summary>
    ''' Lists the Win32_USBHub instances through WMI. For each instance whose Name equals sName, the
    ''' third backslash-separated part of its DeviceID, trimmed and upper-cased, becomes a menu
    ''' entry; for "A\B\C" the key is "C". Unlike the arrival path, this adds an entry without
    ''' checking whether it already exists.
    ''' </summary>
    Private Function USBDevEnumerate(ByRef sName As String) As Integer

        ' Below function will enumerate the USB devices for selection by the user and PC.
        Dim wmi As ManagementClass = New ManagementClass("Win32_USBHub")

        Dim col As ManagementObjectCollection = wmi.GetInstances

        For Each usbitem As ManagementObject In col
            If usbitem("Name").ToString = sName Then
                Dim deviceid As String = usbitem("deviceid").ToString ' get the device id.
                ' A DeviceID with fewer than two backslashes has no index 2, and reading it
                ' throws.
                Dim GetHardwarePath() = deviceid.Split("\")   ' Get the hardware path

                If Not (String.IsNullOrEmpty(GetHardwarePath(2))) Then
                    ToolStripMenuItem1.DropDownItems.Add(GetHardwarePath(2).Trim.ToUpper, Nothing, AddressOf USBDevToolStripSubMenuItem_Click).Name = GetHardwarePath(2).Trim.ToUpper
                    ToolStripMenuItem1.ShowDropDown()
                    ToolStripStatusLabel1.Text = "USB Device : [" & GetHardwarePath(2).Trim.ToUpper & "] attached"
                End If

            End If
        Next
        ' This returns the total number of USB Devices found to the subroutine.
        Return col.Count
    End Function

#End Region

    ''' <summary>
    ''' Lets through backspace, digits and a single decimal point; any other key beeps and is
    ''' replaced by Chr(0), which cancels it. With text "1.5", a second "." is dropped, and a "."
    ''' typed at the very start is dropped too. No minus sign is accepted, so negative values cannot
    ''' be typed.
    ''' </summary>
    Private Sub CheckInputLegality(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(Keys.Back) Then
            Exit Sub
        End If

        If InStr("1234567890.", e.KeyChar) = 0 Then  'Check for invalid keypress
            Beep()
            e.KeyChar = Chr(0)
        End If
        'InStr(string1,string2,compare) returns character position of string2 within string1, uses Compare arguments of binary, text or database.
        If e.KeyChar = "." And InStr(sender.Text, ".") <> 0 Then 'Check for previous input of "."
            e.KeyChar = Chr(0)
        End If
        If e.KeyChar = "." And sender.SelectionStart = 0 Then 'Check for single "." input ? 
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Digits only: no decimal point and no sign, so the box accepts only non-negative whole
    ''' numbers.
    ''' </summary>
    Private Sub CheckInputNumLegality(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(Keys.Back) Then
            Exit Sub
        End If

        If InStr("1234567890", e.KeyChar) = 0 Then  'Check for invalid keypress
            Beep()
            e.KeyChar = Chr(0)
        End If
        'InStr(string1,string2,compare) returns character position of string2 within string1, uses Compare arguments of binary, text or database.

    End Sub
    ''' <summary>
    ''' Allows digits, ASCII letters and the characters - [ ] _. Spaces and every other punctuation
    ''' mark are rejected with a beep.
    ''' </summary>
    Private Sub CheckInputPrefixLegality(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(Keys.Back) Then
            Exit Sub
        End If

        If InStr("1234567890ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz-[]_", e.KeyChar) = 0 Then  'Check for invalid keypress
            Beep()
            e.KeyChar = Chr(0)
        End If
        'InStr(string1,string2,compare) returns character position of string2 within string1, uses Compare arguments of binary, text or database.

    End Sub

    ''' <summary>
    ''' This handler and each one below pass their own named text box rather than sender, so each
    ''' control is tied to its own filter. The PD bias boxes accept non-negative decimals only.
    ''' </summary>
    Private Sub txtPDBias1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPDBias1.KeyPress

        CheckInputLegality(txtPDBias1, e)

    End Sub

    Private Sub txtPDBias2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPDBias2.KeyPress

        CheckInputLegality(txtPDBias2, e)

    End Sub

    Private Sub txtPDBias3_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPDBias3.KeyPress

        CheckInputLegality(txtPDBias3, e)

    End Sub

    Private Sub txtPDBias4_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPDBias4.KeyPress

        CheckInputLegality(txtPDBias4, e)

    End Sub

    Private Sub txtPDBias5_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPDBias5.KeyPress

        CheckInputLegality(txtPDBias5, e)

    End Sub

    Private Sub txtPDBias6_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPDBias6.KeyPress

        CheckInputLegality(txtPDBias6, e)

    End Sub

    Private Sub txtPDBias7_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPDBias7.KeyPress

        CheckInputLegality(txtPDBias7, e)

    End Sub

    Private Sub txtPDBias8_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPDBias8.KeyPress

        CheckInputLegality(txtPDBias8, e)

    End Sub

    ''' <summary>
    ''' The monitor and MPD setpoint boxes use the same decimal filter as the bias boxes.
    ''' </summary>
    Private Sub txtSetTMon_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSetTMon.KeyPress

        CheckInputLegality(txtSetTMon, e)

    End Sub
    Private Sub txtSetMPD_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSetMPD.KeyPress

        CheckInputLegality(txtSetMPD, e)

    End Sub

    Private Sub txtSetVOAV1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSetVOAV1.KeyPress

        CheckInputLegality(txtSetVOAV1, e)

    End Sub

    Private Sub txtSetVOAV2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSetVOAV2.KeyPress

        CheckInputLegality(txtSetVOAV2, e)

    End Sub

    ''' <summary>
    ''' The TIA voltage boxes are filtered as decimals. ALL OFF writes "0" into them directly, which
    ''' bypasses this filter.
    ''' </summary>
    Private Sub txtTIAV1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTIAV1.KeyPress

        CheckInputLegality(txtTIAV1, e)

    End Sub

    Private Sub txtTIAV2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTIAV2.KeyPress

        CheckInputLegality(txtTIAV2, e)

    End Sub

    Private Sub txtTIAV3_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTIAV3.KeyPress

        CheckInputLegality(txtTIAV3, e)

    End Sub

    Private Sub txtTIAV4_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTIAV4.KeyPress

        CheckInputLegality(txtTIAV4, e)

    End Sub

    Private Sub txtBWC1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBWC1.KeyPress

        CheckInputLegality(txtBWC1, e)

    End Sub

    Private Sub txtBWC2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBWC2.KeyPress

        CheckInputLegality(txtBWC2, e)

    End Sub

    Private Sub txtBWC3_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBWC3.KeyPress

        CheckInputLegality(txtBWC3, e)

    End Sub

    Private Sub txtBWC4_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBWC4.KeyPress

        CheckInputLegality(txtBWC4, e)

    End Sub

    ''' <summary>
    ''' The MC boxes take decimals only. ALL OFF reads them back through Val after writing "0".
    ''' </summary>
    Private Sub txtMCX_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtMCX.KeyPress

        CheckInputLegality(txtMCX, e)

    End Sub

    Private Sub txtMCY_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtMCY.KeyPress

        CheckInputLegality(txtMCY, e)

    End Sub

    Private Sub txtSHDX_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSHDX.KeyPress

        CheckInputLegality(txtSHDX, e)

    End Sub

    Private Sub txtSHDY_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSHDY.KeyPress

        CheckInputLegality(txtSHDY, e)

    End Sub

    ''' <summary>
    ''' The VOA and VGC boxes for each X/Y and I/Q pair all share the decimal filter.
    ''' </summary>
    Private Sub txtVOAXI_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtVOAXI.KeyPress
        CheckInputLegality(txtVOAXI, e)
    End Sub
    Private Sub txtVOAXQ_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtVOAXQ.KeyPress
        CheckInputLegality(txtVOAXQ, e)
    End Sub
    Private Sub txtVOAYI_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtVOAYI.KeyPress
        CheckInputLegality(txtVOAYI, e)
    End Sub
    Private Sub txtVOAYQ_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtVOAYQ.KeyPress
        CheckInputLegality(txtVOAYQ, e)
    End Sub
    Private Sub txtVGCXI_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtVGCXI.KeyPress
        CheckInputLegality(txtVGCXI, e)
    End Sub
    Private Sub txtVGCXQ_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtVGCXQ.KeyPress
        CheckInputLegality(txtVGCXQ, e)
    End Sub
    Private Sub txtVGCYI_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtVGCYI.KeyPress
        CheckInputLegality(txtVGCYI, e)
    End Sub
    Private Sub txtVGCYQ_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtVGCYQ.KeyPress
        CheckInputLegality(txtVGCYQ, e)
    End Sub

    ''' <summary>
    ''' Unchecks every check box that is a direct child of GroupBox9; check boxes nested in inner
    ''' containers are not visited. DoEvents lets pending UI messages run between boxes, and ALL OFF
    ''' calls this before it sets all switches to "0".
    ''' </summary>
    Private Sub btnAllUnSelected_Click(sender As System.Object, e As System.EventArgs) Handles btnAllUnSelected.Click
        Dim ctl As Control
        Dim CBX As CheckBox
        For Each ctl In GroupBox9.Controls
            If TypeOf ctl Is CheckBox Then
                System.Windows.Forms.Application.DoEvents()
                CBX = CType(ctl, CheckBox)
                CBX.Checked = False

            End If
        Next ctl
    End Sub

End Class
