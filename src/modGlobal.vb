' Loads a part-number configuration file into shared module state and drives the ICR control board
' through the shared ICR_CUS object. FN_bGetCommandList fills tCMD from the file's Command
' sections, and FN_bGetPinNameList fills tICRPin and the tICRFunction feature flags from its Pin
' sections. Both read through FN_sGetFromINI. The FN_bSetSwitch* routines then match command names
' against tCMD and send one or two SetSelectChannelOnOff calls per command. When bUseRS232 is set,
' every board call waits dDelayForRS232 seconds through Delay first. Failures are reported as a
' False return plus text in the ByRef sErrMsg, which Sub_ErrHandler can extend with the system
' error and a routine tag.
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading.Thread
Imports System.Diagnostics
Imports System.Math
Imports System.Windows.Forms


Module modGlobal
#Region "***Control Var***"
    ''' <summary>
    ''' Single board driver instance shared by every routine in this module, so all switch, voltage
    ''' and monitor calls go to the same device.
    ''' </summary>
    Public ICR_CUS As New PELDEVIO_ICR_CUSLib.ICR_CUS_PCB
    Public sCurrent_devName As String
    Public iCmdNum As Integer
    Public bSelectPNDone As Boolean = False
    Public bSelectPortDone As Boolean = False
    Public sPN As String
    Public sCOMList() As String
    Public sUSBList() As String
    ''' <summary>
    ''' When True, the board routines call Delay(dDelayForRS232) before each device call, which
    ''' paces the serial link at about 0.4 s per call by default.
    ''' </summary>
    Public bUseRS232 As Boolean
    Friend WithEvents m_utSerialPort As New SerialPort
    Public iPort As Integer
    Public dDelayForRS232 As Double = 0.4

    Public FWVer As String
    Public ImageCounter As Integer = 0

    ''' <summary>
    ''' Allowed-character sets; InputStrConst differs from InputNumConst only by the decimal point,
    ''' and InputPrefixConst adds both letter cases plus '-', '[', ']' and '_'.
    ''' </summary>
    Public Const InputStrConst As String = "1234567890."
    Public Const InputNumConst As String = "1234567890"
    Public Const InputPrefixConst As String = "1234567890ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz-[]_"
    Public sPNPath As String

    Public Const Err_ICRPNSelection As String = "Please select ICR P/N configration file firstly."
    Public Const Err_ICRNOPNSelection As String = "ICR P/N Configuration File : None ICR P/N selected"
    Public Const Err_ICRNOUSBSelection As String = "USB Device : Click Menu{USB Device} to select USB device firstly"
    Public Const Err_ICRCheckConnection As String = "Please check ICR Mother Board connection!"

    Public Const D_VccLimit As Double = 3.5
    Public Const D_VgcLimit As Double = 3.3
    Public Const D_VPDLimit As Double = 5.5
    Public Const D_VOALimit As Double = 7
    Public Const D_IccLimit As Double = 200
    Public Const D_IVOALimit As Double = 100
    Public Const D_PDOnVoltage As Double = 4.7
    Public Const D_TIAVCCOnVoltage As Double = 3.3
    Public Const D_ThresholdofTIAAGCMGCMode As Double = 1.5

    ''' <summary>
    ''' Index that FN_bShowPNIniFiles reselects in the configuration-file list, as long as that many
    ''' files are still present.
    ''' </summary>
    Public iSelectItem As Integer
    Public Const I_GeneratePN As Integer = 4
    Public Const S_XLPW_TESTERCONTROL As String = "NPTN"

    Public bConnectDevice As Boolean = False
    Public bPDPowerOn As Boolean = True
    Public bTIAVCCPowerOn As Boolean = True
    Public bTIAVCCPowerOff As Boolean = True

    Public dPD1 As Double
    Public dPD2 As Double
    Public dPD3 As Double
    Public dPD4 As Double
    Public dPD5 As Double
    Public dPD6 As Double
    Public dPD7 As Double
    Public dPD8 As Double

    ''' <summary>
    ''' GetProcessesByName includes the current process, so an upper bound above 0 means at least
    ''' two processes share this executable's name.
    ''' </summary>
    Public Function PrevInstance() As Boolean
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Scans device slots 0 to 19. Each name other than "NoDevice" goes into sDevName at slot+1, so
    ''' gaps stay Nothing. The result is True only when at least one name starts with "T", compared
    ''' without regard to case.
    ''' </summary>
    Public Function FN_bGetDeviceListByUSB(ByRef sDevName() As String, Optional ByRef sErrMsg As String = "") As Boolean
        Dim bReturnValue As Boolean = False
        Dim iTemp As Long
        Dim sTep2 As String
        Dim i As Integer
        Dim sTemp As String
        Dim sFindStr As String
        sFindStr = "T"
        i = 0
        sTemp = ""
        iTemp = 1
        ' Example: slot 0 returns "T100", slot 1 "NoDevice" and slot 2 "abc". That gives
        ' sDevName(1)="T100", sDevName(2)=Nothing and sDevName(3)="abc", with one T-name counted,
        ' so the result is True.
        While iTemp < 21
            sTemp = ICR_CUS.GetMultiUSBDeviceName(iTemp - 1)
            If sTemp <> "NoDevice" Then
                ' The array is resized only on a hit, so its upper bound is the slot+1 of the last
                ' device found, and earlier entries are kept.
                ReDim Preserve sDevName(0 To iTemp)
                sDevName(iTemp) = sTemp
                ' InStr returns the 1-based position, stored here as text; a value of 1 means the
                ' name begins with "T" or "t".
                sTep2 = InStr(1, sDevName(iTemp), sFindStr, CompareMethod.Text)
                If sTep2 = 1 Then i = i + 1
            End If
            iTemp = iTemp + 1
        End While
        If i = 0 Then
            bReturnValue = False
        Else
            bReturnValue = True
        End If

        Return bReturnValue
    End Function

#End Region

#Region "Global Structure for Control Board Command"
    ''' <summary>
    ''' One switch command from the configuration file: a name plus up to two switch index/value
    ''' steps that the FN_bSetSwitch* routines send in order.
    ''' </summary>
    Structure T_ICRControlBoardCMD
        Dim sCommandName As String  'Command
        Dim sCommandComts As String  'Command Comment
        Dim iSwitchStepNum As Integer 'How many switch for current CMD
        Dim iSwitchIndexForStep1 As Integer
        Dim iSwitchIndexForStep2 As Integer
        Dim iSwitchValueStep1 As Integer
        Dim iSwitchValueStep2 As Integer
        Dim iIdexExtraControl As Integer 'First step find this command idex in T_ICRFunction, second step CMD for Extra Control 
    End Structure
    ''' <summary>
    ''' Filled by FN_bGetCommandList with indexes 1 to the command count; index 0 is left empty and
    ''' every lookup loop starts at 1.
    ''' </summary>
    Public tCMD() As T_ICRControlBoardCMD

    ''' <summary>
    ''' Reads [CommandNum] Number_of_Command, then sections Command1..CommandN, and checks each one
    ''' before storing it in tCMD. It returns True only when every section passes. On any invalid
    ''' key it builds an "Invalid settings for section / key" message and returns False.
    ''' </summary>
    Public Function FN_bGetCommandList(ByVal sPath As String, Optional ByRef sErrMsg As String = "") As Boolean
        On Error GoTo L1
        Dim i As Integer
        Dim sSection As String
        Dim sKey As String
        Dim sStr As String

        sSection = "CommandNum"
        sKey = "Number_of_Command"
        sStr = FN_sGetFromINI(sSection, sKey, sPath)

        ' A missing or non-numeric count leaves with False and an unchanged sErrMsg, without
        ' calling the error handler, and tCMD keeps its earlier contents.
        If sStr = "" Or IsNumeric(sStr) = False Then
            Exit Function
        Else
            iCmdNum = Val(sStr)
            ' ReDim discards any previously loaded commands, so a reload never mixes entries from
            ' two files.
            ReDim tCMD(iCmdNum)
        End If

        For i = 1 To iCmdNum
            sSection = "Command" & CStr(i)
            sKey = "Name"
            sStr = FN_sGetFromINI(sSection, sKey, sPath)
            ' An empty name stops loading at this section, leaving later entries of tCMD blank.
            If sStr = "" Then GoTo L0
            ' Names are matched whole against caller strings elsewhere, so a space would make a
            ' command unreachable; any space is rejected here.
            If InStr(sStr, " ") > 0 Then 'can't contain any space
                sErrMsg = "Please check it and make sure cannot contain any space!"
                GoTo L0
            Else
                tCMD(i).sCommandName = sStr
            End If

            sKey = "ExtraControl"
            sStr = FN_sGetFromINI(sSection, sKey, sPath)
            ' -99 marks "no ExtraControl key". A present but non-numeric value is rejected instead
            ' of defaulting.
            tCMD(i).iIdexExtraControl = -99
            If sStr = "" Then

            Else
                If IsNumeric(sStr) = False Then GoTo L0
                tCMD(i).iIdexExtraControl = Val(sStr)
            End If

            sKey = "Switch_Setting_Step_Number"
            sStr = FN_sGetFromINI(sSection, sKey, sPath)
            If sStr = "" Or IsNumeric(sStr) = False Then GoTo L0
            tCMD(i).iSwitchStepNum = Val(sStr)

            ' A step count of 0 or a negative value reads no switch keys, so the command carries
            ' no switch index or value.
            If tCMD(i).iSwitchStepNum > 0 Then
                sKey = "Switch_Idex1"
                sStr = FN_sGetFromINI(sSection, sKey, sPath)
                If sStr = "" Or IsNumeric(sStr) = False Then GoTo L0
                tCMD(i).iSwitchIndexForStep1 = Val(sStr)

                sKey = "Switch_Value1"
                sStr = FN_sGetFromINI(sSection, sKey, sPath)
                If sStr = "" Or IsNumeric(sStr) = False Then GoTo L0

                ' Switch values are limited to 0 (off) or 1 (on), and the send routines reject
                ' anything else again at run time.
                If Val(sStr) <> 1 And Val(sStr) <> 0 Then
                    sErrMsg = "Switch Value1 " & sStr & " setting error ."
                    GoTo L0
                Else
                    tCMD(i).iSwitchValueStep1 = Val(sStr)
                End If

                If tCMD(i).iSwitchStepNum = 2 Then
                    sKey = "Switch_Idex2"
                    sStr = FN_sGetFromINI(sSection, sKey, sPath)
                    If sStr = "" Or IsNumeric(sStr) = False Then GoTo L0
                    tCMD(i).iSwitchIndexForStep2 = Val(sStr)

                    sKey = "Switch_Value2"
                    sStr = FN_sGetFromINI(sSection, sKey, sPath)
                    If sStr = "" Or IsNumeric(sStr) = False Then GoTo L0

                    If Val(sStr) <> 1 And Val(sStr) <> 0 Then
                        sErrMsg = "Switch Value2 " & sStr & " setting error ."
                        GoTo L0
                    Else
                        tCMD(i).iSwitchValueStep2 = Val(sStr)
                    End If
                End If

                ' Step counts above 2 are rejected here after steps 1 and 2 have been read, so
                ' tCMD never holds a command that the send routines would refuse.
                If tCMD(i).iSwitchStepNum > 2 Then
                    sErrMsg = "Can't support more than 3 switch ."
                    GoTo L0
                End If
            End If
        Next

        ' Success returns here, so the L0 and L1 labels below run only after a GoTo or a runtime
        ' error.
        Return True
' Any more specific message set above, such as the space or switch-value error, is kept and placed
' after the section/key line.
L0:
        If sErrMsg <> "" Then
            sErrMsg = "Invalid settings for " & sSection & " / " & sKey & vbCrLf & sErrMsg
        Else
            sErrMsg = "Invalid settings for " & sSection & " / " & sKey
        End If
' Reached from L0 or from a runtime error; Sub_ErrHandler adds the system error text if there is
' one, and the function returns its default False.
L1:
        Sub_ErrHandler(sErrMsg, Err, "Get Command List")
    End Function
#End Region

#Region "Global Structure for Control Board Pin Name Mapping"


    ''' <summary>
    ''' Feature flags taken from pin names. The single-function flags start False and turn True when
    ''' a matching pin appears. The *Both* flags start True and turn False when a pin for only one
    ''' polarization or quadrature exists.
    ''' </summary>
    Structure T_ICRFunction
        Dim bMPD As Boolean
        Dim bTMON As Boolean
        Dim bVOA As Boolean
        Dim bPKD As Boolean
        Dim bBWC As Boolean
        Dim bMC As Boolean
        Dim bSHD As Boolean
        Dim bTIAOA As Boolean
        Dim bPDBID As Boolean

        Dim bBWCBothXY As Boolean
        Dim bVCCBothIQ As Boolean
        Dim bMCBothXY As Boolean
        Dim bSHDBothXY As Boolean
    End Structure

    ''' <summary>
    ''' One pin row from the configuration file, holding text values exactly as read, with no
    ''' numeric conversion.
    ''' </summary>
    Structure T_ICRPinMap
        Dim sPinName As String
        Dim sMotherBoardPinIdex As String
        Dim sMotherBoardPinName As String
        Dim sMotherBoardDesc As String
    End Structure


    Public tICRPin() As T_ICRPinMap
    Public tICRFunction As T_ICRFunction

    ''' <summary>
    ''' Win32 profile reader. It copies the value into the StringBuilder and returns the number of
    ''' characters copied, or the default ("") when the key is absent.
    ''' </summary>
    Private Declare Auto Function GetPrivateProfileString Lib "kernel32" (ByVal lpAppName As String, _
ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, _
ByVal nSize As Int32, ByVal lpFileName As String) As Int32

    ''' <summary>
    ''' Win32 profile writer, used to stamp Info keys into a new part-number file.
    ''' </summary>
    Private Declare Auto Function WritePrivateProfileString Lib "Kernel32" (ByVal lpAppName As String, _
ByVal lpKeyName As String, ByVal lpValue As String, ByVal lpFileName As String) As Long


    ''' <summary>
    ''' Reads [PinNum] Number_of_Pin, then sections Pin1..PinN into tICRPin, and sets the
    ''' tICRFunction flags from each pin's name. Every pin needs non-empty Name, MotherBoardPinIdex,
    ''' MotherBoardPinName and Description values, or loading stops with False.
    ''' </summary>
    Public Function FN_bGetPinNameList(ByVal sPath As String, Optional ByRef sErrMsg As String = "") As Boolean
        On Error GoTo L1
        Dim i As Integer
        Dim sSection As String
        Dim sKey As String
        Dim sStr As String

        sSection = "PinNum"
        sKey = "Number_of_Pin"
        sStr = FN_sGetFromINI(sSection, sKey, sPath)

        If sStr = "" Or IsNumeric(sStr) = False Then
            Exit Function
        Else
            ' The pin count is stored in iCmdNum, the same global FN_bGetCommandList sets; the
            ' switch routines size their loops by UBound(tCMD), not iCmdNum.
            iCmdNum = Val(sStr)
            ReDim tICRPin(iCmdNum)
        End If

        tICRFunction.bMPD = False
        tICRFunction.bTMON = False
        tICRFunction.bVOA = False
        tICRFunction.bPKD = False
        tICRFunction.bBWC = False
        tICRFunction.bMC = False
        tICRFunction.bSHD = False
        tICRFunction.bTIAOA = False
        tICRFunction.bPDBID = False

        ' These start True and are cleared by any pin that names only one channel, as tested
        ' below.
        tICRFunction.bVCCBothIQ = True
        tICRFunction.bMCBothXY = True
        tICRFunction.bSHDBothXY = True
        tICRFunction.bBWCBothXY = True

        For i = 1 To iCmdNum
            sSection = "Pin" & CStr(i)
            sKey = "Name"
            sStr = FN_sGetFromINI(sSection, sKey, sPath)
            If sStr = "" Then GoTo L0


            tICRPin(i).sPinName = sStr

            ' Detection is a case-insensitive substring test, so any pin name that contains the
            ' token sets the flag, for example "MPD-X1" sets bMPD.
            If InStr(UCase(sStr), "MPD") > 0 Then tICRFunction.bMPD = True
            If InStr(UCase(sStr), "TMON") > 0 Then tICRFunction.bTMON = True
            If InStr(UCase(sStr), "VOA") > 0 Then tICRFunction.bVOA = True
            If InStr(UCase(sStr), "PKD") > 0 Then tICRFunction.bPKD = True
            If InStr(UCase(sStr), "BWC") > 0 Or InStr(UCase(sStr), "BWL") > 0 Or InStr(UCase(sStr), "BWH") > 0 Then tICRFunction.bBWC = True
            ' Example: a pin named "bwl_y" becomes "BWL_Y" after UCase and clears bBWCBothXY,
            ' while "BWL_X" alone would leave it True.
            If InStr(UCase(sStr), "BWH_Y") > 0 Or InStr(UCase(sStr), "BWL_Y") > 0 Or _
                InStr(UCase(sStr), "BWC-L-Y") > 0 Or InStr(UCase(sStr), "BWC-H-Y") > 0 Then tICRFunction.bBWCBothXY = False

            If InStr(UCase(sStr), "MC") > 0 Then tICRFunction.bMC = True
            ' bMC is set on the line above for this same name, so a name like "MC-Y" both sets bMC
            ' and clears bMCBothXY in one pass.
            If tICRFunction.bMC = True Then
                If InStr(UCase(sStr), "MC-Y") > 0 Then tICRFunction.bMCBothXY = False
            End If
            If InStr(UCase(sStr), "SHD") > 0 Then tICRFunction.bSHD = True
            If tICRFunction.bSHD = True Then
                If InStr(UCase(sStr), "SHD-Y") > 0 Then tICRFunction.bSHDBothXY = False
            End If
            If InStr(UCase(sStr), "OA-X") > 0 Then tICRFunction.bTIAOA = True
            If InStr(UCase(sStr), "PDB_ID") > 0 Then tICRFunction.bPDBID = True
            ' Example: a pin "VCC-XI" means the supply is split per I/Q, so bVCCBothIQ becomes
            ' False.
            If InStr(UCase(sStr), "VCC-YI") > 0 Or InStr(UCase(sStr), "VCC-XI") > 0 Or _
               InStr(UCase(sStr), "VCC-YQ") > 0 Or InStr(UCase(sStr), "VCC-XQ") > 0 Then tICRFunction.bVCCBothIQ = False

            sKey = "MotherBoardPinIdex"
            sStr = FN_sGetFromINI(sSection, sKey, sPath)
            If sStr = "" Then GoTo L0
            tICRPin(i).sMotherBoardPinIdex = sStr

            sKey = "MotherBoardPinName"
            sStr = FN_sGetFromINI(sSection, sKey, sPath)
            If sStr = "" Then GoTo L0
            tICRPin(i).sMotherBoardPinName = sStr

            sKey = "Description"
            sStr = FN_sGetFromINI(sSection, sKey, sPath)
            If sStr = "" Then GoTo L0
            tICRPin(i).sMotherBoardDesc = sStr

        Next

        Return True
' The message includes the failing section, key, the value read (empty for a missing key) and the
' file path. It then falls into L1 so the handler can add a routine tag.
L0:
        sErrMsg = "Invalid settings for " & sSection & " / " & sKey & " :" & sStr & vbCrLf & "Please check " & sPath
L1:
        Sub_ErrHandler(sErrMsg, Err, "Get Pin Name List")
    End Function

    ''' <summary>
    ''' Returns the value of sKey in sSection, or "" when the key or file is missing. Values are
    ''' limited to the 256-character buffer. When no file is given, it uses "&lt;application
    ''' folder&gt;&lt;assembly name&gt;.ini".
    ''' </summary>
    Public Function FN_sGetFromINI(ByVal sSection As String, ByVal sKey As String, Optional ByVal sINIfile As String = "") As String
        Const cLen As Integer = 256
        Dim sTemp As New System.Text.StringBuilder(cLen)

        ' BaseDirectory already ends with a path separator, so the assembly name is appended
        ' directly.
        If sINIfile = "" Then sINIfile = System.AppDomain.CurrentDomain.BaseDirectory & System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & ".ini"
        ' Keys are lowercased before the lookup; the Win32 profile API matches keys without regard
        ' to case, so "Name" and "name" find the same entry.
        sKey = LCase(sKey)

        ' The API fills sTemp with the value, and the next line returns the StringBuilder text,
        ' which the 256 capacity bounds.
        FN_sGetFromINI = Left(sTemp.ToString, GetPrivateProfileString(sSection, sKey, "", sTemp, sTemp.Capacity, sINIfile))
        FN_sGetFromINI = Left(sTemp.ToString, sTemp.Capacity)
    End Function

    ''' <summary>
    ''' Completes an error message in place. It appends "System error n: description" when objErr
    ''' holds an error. Then it either shows the message in a critical box (bShowErr) or appends a
    ''' "[id-routine]" tag. An empty message with no system error is left unchanged.
    ''' </summary>
    Public Sub Sub_ErrHandler(ByRef sErrMsg As String, ByRef objErr As ErrObject, Optional ByVal sRoutine As String = "", Optional ByVal bShowErr As Boolean = False, Optional ByVal iWindowID As Integer = 0)
        Dim sActivity As String
        ' Callers often reach their handler label on success as well; Err.Number is 0 then, so
        ' nothing is added.
        If objErr.Number <> 0 Then
            If sErrMsg <> "" Then
                sErrMsg = sErrMsg & vbCrLf & "System error " & objErr.Number & ": " & objErr.Description
            Else
                sErrMsg = "System error " & CStr(objErr.Number) & ": " & objErr.Description
            End If
        End If

        If sErrMsg <> "" Then
            sActivity = ""
            If iWindowID <> 0 Then sActivity = iWindowID & "-"
            ' Example: sErrMsg "Bad key", sRoutine "Get Pin Name List" and iWindowID 3 with
            ' bShowErr False gives "Bad key" then a new line with "[3-Get Pin Name List]".
            If bShowErr Then
                MsgBox(sErrMsg, MsgBoxStyle.Critical, sActivity & sRoutine)
            Else
                sErrMsg = sErrMsg & vbCrLf & "[" & sActivity & sRoutine & "]"
            End If
        End If
        ' Resets the cursor on every call, so routines that set a wait cursor can rely on the
        ' handler to restore it.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Takes the first run of decimal digits in sStr and returns it through iReturn. Val turns the
    ''' digits into a number, which is stored back as text, so leading zeros are dropped. Example:
    ''' "CH012A3" gives "12".
    ''' </summary>
    Public Function FN_bGetNumFromStr(ByVal sStr As String, ByRef iReturn As String, Optional ByRef sErrMsg As String = "") As Boolean
        Dim rx As Regex = New Regex("\d+")
        Dim rm As Match
        Dim bReturnValue As Boolean = False

        rm = rx.Match(sStr)
        If rm.Success = True Then
            iReturn = Val(rm.Value)
        Else
            sErrMsg = "[FN_bGetNumFromStr] " & vbCrLf & "Error! FN_bGetNumFromStr processing   :  " & sStr & "  error."
        End If

        ' A string without digits returns False, with sErrMsg set.
        bReturnValue = rm.Success
        Return bReturnValue
    End Function


    ''' <summary>
    ''' Finds the first tCMD entry whose name equals sStr without regard to case, then sends its
    ''' step-1 switch and, for two-step commands, its step-2 switch. It returns True only when the
    ''' command exists and every board call succeeds. tCMD must already be loaded by
    ''' FN_bGetCommandList, because UBound fails on an unloaded array.
    ''' </summary>
    Public Function FN_bSetSwitchByStr(ByVal sStr As String, Optional ByRef iReturn As String = "", Optional ByRef sErrMsg As String = "") As Boolean
        Dim bReturnValue As Boolean = False
        Dim bCanFindCMD As Boolean = False

        For i = 1 To UBound(tCMD)
            If UCase(sStr) = UCase(tCMD(i).sCommandName) Then
                bCanFindCMD = True
                If tCMD(i).iSwitchValueStep1 = 1 Or tCMD(i).iSwitchValueStep1 = 0 Then
                    If bUseRS232 = True Then
                        ' Pacing for the serial link; each device call is preceded by the
                        ' configured wait when bUseRS232 is set.
                        Delay(dDelayForRS232)
                    End If
                    bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep1, tCMD(i).iSwitchValueStep1)
                    If bReturnValue = False Then
                        sErrMsg = "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                        Exit Function
                    End If
                Else
                    sErrMsg = "Invalid Switch value !"
                    Exit Function
                End If

                ' This wait runs after step 1 even for one-step commands, so each matched command
                ' costs at least two RS232 delays.
                If bUseRS232 = True Then
                    Delay(dDelayForRS232)
                End If
                ' Step 2 runs only when step 1 succeeded. A failure here leaves step 1's switch
                ' already applied on the board.
                If tCMD(i).iSwitchStepNum = 2 Then
                    If tCMD(i).iSwitchValueStep2 = 1 Then
                        bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep2, 1)
                        If bReturnValue = False Then
                            sErrMsg = "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                            Exit Function
                        End If
                    ElseIf tCMD(i).iSwitchValueStep2 = 0 Then
                        bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep2, 0)
                        If bReturnValue = False Then
                            sErrMsg = "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                            Exit Function
                        End If

                    Else
                        sErrMsg = "Invalid Switch value !"
                        Exit Function
                    End If
                End If

                If tCMD(i).iSwitchStepNum > 2 Then
                    sErrMsg = "Could not support more than 2 command by now !"
                    Exit Function
                End If

                Exit For
            End If
        Next

        ' The loop variable stops at the first match. A found command reaches this point only
        ' after all of its calls succeeded, so True is set here.
        If bCanFindCMD = False Then
            sErrMsg = "Can't find this command [" & sStr & "] in PN configuration file. " & vbCrLf & "Please check it."
        Else
            bReturnValue = True
        End If

        Return bReturnValue
    End Function

    ''' <summary>
    ''' Applies each name in sStr from index 1 upward, using the same one- or two-step switching as
    ''' FN_bSetSwitchByStr. Index 0 of sStr is ignored. It stops at the first unknown name or failed
    ''' board call, and switches set by earlier names remain applied.
    ''' </summary>
    Public Function FN_bSetSwitchByArrary(ByVal sStr() As String, Optional ByRef iReturn As String = "", Optional ByRef sErrMsg As String = "") As Boolean
        Dim bReturnValue As Boolean = False
        Dim bCanFindCMD As Boolean = False
        Dim i As Integer
        Dim j As Integer

        ' One extra wait before the batch starts, in addition to the wait before each individual
        ' board call.
        If bUseRS232 = True Then
            Delay(dDelayForRS232)
        End If
        ' bCanFindCMD is reset for each name so that an earlier match cannot hide a missing later
        ' one.
        For j = 1 To UBound(sStr)
            bCanFindCMD = False
            For i = 1 To UBound(tCMD)
                If UCase(sStr(j)) = UCase(tCMD(i).sCommandName) Then
                    bCanFindCMD = True
                    If tCMD(i).iSwitchValueStep1 = 1 Then
                        If bUseRS232 = True Then
                            Delay(dDelayForRS232)
                        End If
                        bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep1, 1)
                        If bReturnValue = False Then
                            sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                            Exit Function
                        End If
                    ElseIf tCMD(i).iSwitchValueStep1 = 0 Then
                        If bUseRS232 = True Then
                            Delay(dDelayForRS232)
                        End If
                        bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep1, 0)
                        If bReturnValue = False Then
                            sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                            Exit Function
                        End If
                    Else
                        sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Invalid Switch value !"
                        Exit Function
                    End If

                    If tCMD(i).iSwitchStepNum = 2 Then
                        If tCMD(i).iSwitchValueStep2 = 1 Then
                            If bUseRS232 = True Then
                                Delay(dDelayForRS232)
                            End If
                            bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep2, 1)
                            If bReturnValue = False Then
                                sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                                Exit Function
                            End If
                        ElseIf tCMD(i).iSwitchValueStep2 = 0 Then
                            If bUseRS232 = True Then
                                Delay(dDelayForRS232)
                            End If
                            bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep2, 0)
                            If bReturnValue = False Then
                                sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                                Exit Function
                            End If
                        Else
                            sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Invalid Switch value !"
                            Exit Function
                        End If
                    End If

                    If tCMD(i).iSwitchStepNum > 2 Then
                        sErrMsg = "[FN_bSetSwitchByArrary]" & vbCrLf & "Don't support more than 2 commands by now !"
                        Exit Function
                    End If

                    Exit For
                End If
            Next

            ' An unknown name aborts the whole batch and returns False, even when earlier names
            ' were already sent.
            If bCanFindCMD = False Then
                sErrMsg = "[FN_bSetSwitchByArrary]" & vbCrLf & "Can't find this command[ " & UCase(sStr(j)) & " ] in PN configuration file. " & vbCrLf & "Please check it."
                Exit Function
            End If
        Next

        bReturnValue = True
        Return bReturnValue
    End Function

    ''' <summary>
    ''' Same switching as FN_bSetSwitchByArrary, and it also records, for each name sStr(j), the
    ''' tCMD index of its match in iReturn(j). The caller must size iReturn to at least
    ''' UBound(sStr).
    ''' </summary>
    Public Function FN_bSetSwitchByArraryWithReturn(ByVal sStr() As String, ByRef iReturn() As Integer, Optional ByRef sErrMsg As String = "") As Boolean
        Dim bReturnValue As Boolean = False
        Dim bCanFindCMD As Boolean = False
        Dim i As Integer
        Dim j As Integer

        If bUseRS232 = True Then
            Delay(dDelayForRS232)
        End If

        For j = 1 To UBound(sStr)
            bCanFindCMD = False
            For i = 1 To UBound(tCMD)
                If UCase(sStr(j)) = UCase(tCMD(i).sCommandName) Then
                    bCanFindCMD = True
                    ' Stored before any board call, so on a mid-command failure iReturn(j) still
                    ' names the command that was being sent.
                    iReturn(j) = i
                    If tCMD(i).iSwitchValueStep1 = 1 Then
                        If bUseRS232 = True Then
                            Delay(dDelayForRS232)
                        End If
                        bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep1, 1)
                        If bReturnValue = False Then
                            sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                            Exit Function
                        End If
                    ElseIf tCMD(i).iSwitchValueStep1 = 0 Then
                        If bUseRS232 = True Then
                            Delay(dDelayForRS232)
                        End If
                        bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep1, 0)
                        If bReturnValue = False Then
                            sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                            Exit Function
                        End If
                    Else
                        sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Invalid Switch value !"
                        Exit Function
                    End If

                    If tCMD(i).iSwitchStepNum = 2 Then
                        If tCMD(i).iSwitchValueStep2 = 1 Then
                            If bUseRS232 = True Then
                                Delay(dDelayForRS232)
                            End If
                            bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep2, 1)
                            If bReturnValue = False Then
                                sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                                Exit Function
                            End If
                        ElseIf tCMD(i).iSwitchValueStep2 = 0 Then
                            If bUseRS232 = True Then
                                Delay(dDelayForRS232)
                            End If
                            bReturnValue = ICR_CUS.SetSelectChannelOnOff(tCMD(i).iSwitchIndexForStep2, 0)
                            If bReturnValue = False Then
                                sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff " & vbCrLf & "Please check ICR Control Board connection!"
                                Exit Function
                            End If
                        Else
                            sErrMsg = "[FN_bSetSwitchByArrary] " & vbCrLf & "Invalid Switch value !"
                            Exit Function
                        End If
                    End If

                    If tCMD(i).iSwitchStepNum > 2 Then
                        sErrMsg = "[FN_bSetSwitchByArrary]" & vbCrLf & "Don't support more than 2 commands by now !"
                        Exit Function
                    End If

                    Exit For
                End If
            Next

            If bCanFindCMD = False Then
                sErrMsg = "[FN_bSetSwitchByArrary]" & vbCrLf & "Can't find this command[ " & UCase(sStr(j)) & " ] in PN configuration file. " & vbCrLf & "Please check it."
                Exit Function
            End If
        Next

        bReturnValue = True
        Return bReturnValue
    End Function


    ''' <summary>
    ''' Each row i from 1 to the first-dimension bound is sent as SetChannelVoltage(channel in
    ''' column 0, voltage in column 1). Row 0 is skipped. Val turns non-numeric text into 0, so a
    ''' blank cell sends channel or voltage 0.
    ''' </summary>
    Public Function FN_bSetChannelVoltageByArrary(ByVal sStr(,) As String, Optional ByRef iReturn As String = "", Optional ByRef sErrMsg As String = "") As Boolean
        Dim bReturnValue As Boolean = False
        Dim i As Integer

        For i = 1 To UBound(sStr)

            If bUseRS232 = True Then
                Delay(dDelayForRS232)
            End If
            ' Example: row 1 = {"5", "3.3"} sends channel 5 at 3.3. The loop stops at the first
            ' call that the board reports as failed.
            bReturnValue = ICR_CUS.SetChannelVoltage(Val(sStr(i, 0)), Val(sStr(i, 1)))
            If bReturnValue = False Then
                sErrMsg = "[FN_bSetChannelVoltageByArrary]Error ! ICR_CUS.SetChannelVoltage " & vbCrLf & "Please check ICR Control Board connection!"
                Exit Function
            End If
        Next

        bReturnValue = True
        Return bReturnValue
    End Function

    ''' <summary>
    ''' Reads one monitor value per channel code in iTemp(1..), writing each into the matching
    ''' sigReturn(i). sigReturn must therefore be at least as large as iTemp. Index 0 of both arrays
    ''' is not used.
    ''' </summary>
    Public Function FN_bGetChannelMonitorValueByArrary(ByVal iTemp() As Integer, ByRef sigReturn() As Single, Optional ByRef sErrMsg As String = "") As Boolean
        Dim bReturnValue As Boolean = False
        Dim i As Integer

        For i = 1 To UBound(iTemp)
            If bUseRS232 = True Then
                Delay(dDelayForRS232)
            End If
            ' The integer is cast straight to the library's ADC channel enumeration, so iTemp must
            ' hold valid codes of that enumeration.
            bReturnValue = ICR_CUS.GetChannelMonitorValue(CType(iTemp(i), PELDEVIO_ICR_CUSLib._ADC_GET_CH), sigReturn(i))
            If bReturnValue = False Then
                sErrMsg = "[FN_bGetChannelMonitorValueByArrary]" & vbCrLf & "Error ! ICR_CUS.GetChannelMonitorValue " & vbCrLf & "Please check ICR Control Board connection!"
                Exit Function
            End If
        Next

        bReturnValue = True
        Return bReturnValue
    End Function


    ''' <summary>
    ''' Sets every switch to iValue. A value of 0 uses one call on channel 0, while any other value
    ''' is sent to channels 1 through 47 one by one. Unlike the other board routines, this one never
    ''' adds the RS232 delay.
    ''' </summary>
    Public Function FN_bSetAllSwitch(ByVal iValue As String, Optional ByRef iReturn As String = "", Optional ByRef sErrMsg As String = "") As Boolean
        Dim bReturnValue As Boolean = False
        Dim iTemp As Integer = 0
        Dim bFINISHED As Boolean = False

        ' iValue is text compared with a number, so it is converted to a number first; a
        ' non-numeric value such as "" raises a conversion error, which is not caught here.
        If iValue = 0 Then
            bReturnValue = ICR_CUS.SetSelectChannelOnOff(0, iValue)
            If bReturnValue = False Then
                sErrMsg = "[FN_bSetAllSwitch] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff "
                Exit Function
            End If
        Else
            ' Stops at the first channel the board refuses, leaving lower-numbered channels
            ' already set.
            For iTemp = 1 To 47
                bReturnValue = ICR_CUS.SetSelectChannelOnOff(iTemp, iValue)

                If bReturnValue = False Then
                    sErrMsg = "[FN_bSetAllSwitch] " & vbCrLf & "Error ! ICR_CUS.SetSelectChannelOnOff "
                    Exit Function
                End If
            Next
        End If

        bFINISHED = True
        Return bFINISHED
    End Function

    ''' <summary>
    ''' Sends every loaded command except those named "NOUSE" and those whose name contains "VCC",
    ''' in tCMD order. It stops at the first failure, with the message from FN_bSetSwitchByStr.
    ''' </summary>
    Public Function FN_bSetSwitchForPN(Optional ByRef sErrMsg As String = "") As Boolean
        Dim iTemp As Integer = 0
        Dim bFINISHED As Boolean = False

        For iTemp = 1 To UBound(tCMD)
            ' "NOUSE" is matched after UCase, so "nouse" in the file is skipped as well.
            If "NOUSE" <> UCase(tCMD(iTemp).sCommandName) Then
                If InStr(UCase(tCMD(iTemp).sCommandName), "VCC") > 0 Then
                    'No Action needed, it is control by checking XQ ,XI,YQ,YI
                Else
                    If FN_bSetSwitchByStr(tCMD(iTemp).sCommandName, , sErrMsg) = False Then
                        GoTo L0
                    End If
                End If
            End If
        Next

        bFINISHED = True
' Reached on success too; with no error and an empty message the handler changes nothing, and
' bFINISHED keeps the True set above.
L0:
        Sub_ErrHandler(sErrMsg, Err, "FN_bSetSwitchForPN")

        Return bFINISHED
    End Function

    ''' <summary>
    ''' Creates "ICRConfig\&lt;item&gt;(&lt;part number&gt;).ini" by copying the chosen template. It
    ''' writes Item Number, Part Number and Description into [Info], marks the new file read-only,
    ''' and then clears the form fields. Any failure, including an existing target, returns False
    ''' with a message.
    ''' </summary>
    Public Function FN_bCreatNewPNFile(ByRef sNewPNFilePath As String, Optional ByRef sErrMsg As String = "") As Boolean
        Dim bFINISHED As Boolean = False
        Dim sSection As String = ""
        Dim sKey As String = ""
        Dim sValue As String = ""
        Dim sNewFilePath As String = ""
        Dim sTemplateFilePath As String = ""

        On Error GoTo L0

        bFINISHED = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Item and part number are trimmed for the file name, while the untrimmed text is what
        ' gets written into [Info] below.
        sNewFilePath = Application.StartupPath & "\ICRConfig\" & Trim(frmMain.txtItem.Text) & "(" & Trim(frmMain.txtPN.Text) & ").ini"
        sTemplateFilePath = Application.StartupPath & "\Template\" & frmMain.cboTemplateFile.Text & ".ini"

        ' The path is returned before any checks, so a caller gets it even when creation fails.
        sNewPNFilePath = sNewFilePath

        Dim AttributesTPFile As System.IO.FileInfo
        AttributesTPFile = New System.IO.FileInfo(sTemplateFilePath)
        ' The comparison uses the whole attribute value, so a template with ReadOnly plus any
        ' other flag, such as Archive, is reset to ReadOnly alone.
        If (CInt(AttributesTPFile.Attributes) = FileAttribute.ReadOnly) Then
        Else
            AttributesTPFile.Attributes = FileAttributes.ReadOnly
        End If

        ' Existing files are never overwritten. The same rule is enforced again by File.Copy with
        ' overwrite False.
        If My.Computer.FileSystem.FileExists(sNewFilePath) Then
            sErrMsg = sNewFilePath & vbCrLf & "Already existed . " & vbCrLf & "Please change the name of the new part number configration file."
            GoTo L0
        End If

        ' The copy keeps the template's read-only attribute, which is why it is removed below
        ' before writing.
        File.Copy(sTemplateFilePath, sNewFilePath, False)

        Dim Attributes As System.IO.FileInfo
        Attributes = New System.IO.FileInfo(sNewFilePath)

        ' The flag is removed only when ReadOnly is the sole attribute. Example: value 1 minus 1
        ' gives Normal (0), while a file with other flags keeps its attributes as they are.
        If (CInt(Attributes.Attributes) = FileAttribute.ReadOnly) Then
            Attributes.Attributes = CInt(Attributes.Attributes) - FileAttribute.ReadOnly
        End If

        sSection = "Info"
        sKey = "Item Number"
        sValue = frmMain.txtItem.Text
        ' WritePrivateProfileString creates or replaces the key in the [Info] section of the new
        ' file.
        WritePrivateProfileString(sSection, sKey, sValue, sNewFilePath)

        sSection = "Info"
        sKey = "Part Number"
        sValue = frmMain.txtPN.Text
        WritePrivateProfileString(sSection, sKey, sValue, sNewFilePath)

        sSection = "Info"
        sKey = "Description"
        sValue = frmMain.txtDescrip.Text
        WritePrivateProfileString(sSection, sKey, sValue, sNewFilePath)



        ' Sets the attribute to ReadOnly alone, so files in ICRConfig stay read-only, which
        ' FN_bShowPNIniFiles also enforces when it lists them.
        Attributes.Attributes = FileAttributes.ReadOnly

        ' Form reset runs only on success; on any earlier failure the entered values stay on
        ' screen for correction.
        If frmMain.cboTemplateFile.Items.Count > 0 Then
            frmMain.cboTemplateFile.SelectedIndex = 0
        End If

        frmMain.txtItem.Clear()
        frmMain.txtPN.Clear()
        frmMain.txtDescrip.Clear()

        bFINISHED = True

' Shared exit for success and failure. The handler appends any system error and the routine tag to
' sErrMsg, and the cursor is restored here as well.
L0:
        Sub_ErrHandler(sErrMsg, Err, "Create New P/N Configration File Failed")
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Return bFINISHED
    End Function

    ''' <summary>
    ''' Unchecks only the check boxes placed directly in GroupBox9 and GroupBox10; boxes inside
    ''' nested containers are not reached.
    ''' </summary>
    Public Sub Reset()
        Dim mCtrlChekBox As Control
        For Each mCtrlChekBox In frmMain.GroupBox9.Controls
            If TypeOf mCtrlChekBox Is CheckBox Then
                Dim mChekBox As CheckBox = CType(mCtrlChekBox, CheckBox)
                mChekBox.Checked = False
            End If
        Next

        Dim mCtrlChekBoxBWC As Control
        For Each mCtrlChekBoxBWC In frmMain.GroupBox10.Controls
            If TypeOf mCtrlChekBoxBWC Is CheckBox Then
                Dim mChekBox As CheckBox = CType(mCtrlChekBoxBWC, CheckBox)
                mChekBox.Checked = False
            End If
        Next


    End Sub

    ''' <summary>
    ''' Clears the new-P/N entry fields and lists every file under the Template folder whose name
    ''' contains ".ini", with the last four characters dropped. It then selects the first entry and
    ''' focuses the item field.
    ''' </summary>
    Public Function FN_bShowTemplateFiles(Optional ByRef sErrMsg As String = "") As Boolean
        On Error GoTo L0
        FN_bShowTemplateFiles = False

        frmMain.txtItem.Clear()
        frmMain.txtPN.Clear()
        frmMain.txtDescrip.Clear()
        frmMain.cboTemplateFile.Items.Clear()

        Dim iTemp As Integer
        Dim sTemp As String
        ' A missing Template folder throws here and goes to L0, so the function returns False with
        ' the system error in sErrMsg.
        Dim sFiles() As String = Directory.GetFiles(System.Windows.Forms.Application.StartupPath & "\Template\")
        For iTemp = 0 To UBound(sFiles)
            sTemp = My.Computer.FileSystem.GetName(sFiles(iTemp))
            ' The test is a substring match, so "A.ini" shows as "A" but "A.ini.bak" also passes
            ' and shows as "A.ini".
            If InStr(sTemp, ".ini") > 0 Then
                frmMain.cboTemplateFile.Items.Add(Microsoft.VisualBasic.Left(sTemp, Len(sTemp) - 4))
            End If
        Next

        If frmMain.cboTemplateFile.Items.Count > 0 Then
            frmMain.cboTemplateFile.SelectedIndex = 0
        End If

        FN_bShowTemplateFiles = True

        frmMain.txtItem.Focus()
        Exit Function

L0:
        Sub_ErrHandler(sErrMsg, Err, "FN_bShowTemplateFiles")
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Function
    End Function

    ''' <summary>
    ''' Busy-waits with DoEvents until the clock passes the target, so the UI keeps processing
    ''' messages, including user clicks that can re-enter other handlers during the wait.
    ''' </summary>
    Public Sub Delay(ByVal dblSecs As Double)
        Const cdblOneDay As Double = 1.15740740740741E-05 ' 1 sec = 1.1574E-05 days

        Dim dblWaitTil As Date
        Now.AddSeconds(cdblOneDay)
        ' The constant is added with AddSeconds, so it lengthens the wait by only a tiny fraction
        ' of a second; Delay(0.4) waits about 0.4 s.
        dblWaitTil = Now.AddSeconds(cdblOneDay).AddSeconds(dblSecs)
        Do Until Now > dblWaitTil
            Application.DoEvents() ' Allow windows messages to be processed
        Loop
    End Sub


    ''' <summary>
    ''' Enables or disables the main form's function links and the pin-map menu together, for
    ''' example while no device is connected.
    ''' </summary>
    Public Sub AllButtonOnOff(bEnable As Boolean)
        frmMain.linklblMPD.Enabled = bEnable

        frmMain.linklblPD.Enabled = bEnable

        frmMain.linklblTIA.Enabled = bEnable

        frmMain.linklblVOA.Enabled = bEnable
        frmMain.linklblTMON.Enabled = bEnable
        frmMain.PinMapToolStripMenuItem.Enabled = bEnable
    End Sub

    ''' <summary>
    ''' Lists every file in ICRConfig whose name contains ".ini" into the selection combo, without
    ''' the extension, and marks every file in the folder read-only. It returns True once the list
    ''' is built; a missing folder or other error returns False with a message.
    ''' </summary>
    Public Function FN_bShowPNIniFiles(Optional ByRef sErrMsg As String = "") As Boolean
        Dim iCount As Integer
        Dim saryPN() As String
        On Error GoTo L0
        FN_bShowPNIniFiles = False

        frmSelectPN.cboConfigFiles.Items.Clear()
        Dim iTemp As Integer
        Dim sTemp As String
        Dim sFiles() As String = Directory.GetFiles(System.Windows.Forms.Application.StartupPath & "\ICRConfig\")
        For iTemp = 0 To UBound(sFiles)
            sTemp = My.Computer.FileSystem.GetName(sFiles(iTemp))

            Dim AttributesTPFile As System.IO.FileInfo
            AttributesTPFile = New System.IO.FileInfo(sFiles(iTemp))
            ' The attribute is enforced for every file in the folder, not only .ini files, because
            ' this runs before the extension test.
            If (CInt(AttributesTPFile.Attributes) = FileAttribute.ReadOnly) Then
            Else
                AttributesTPFile.Attributes = FileAttributes.ReadOnly
            End If

            ' Example: "ICR01(PN7).ini" is added to the combo as "ICR01(PN7)", and iCount rises by
            ' one.
            If InStr(sTemp, ".ini") > 0 Then
                ' saryPN collects the full file names in list order, so saryPN(k) matches combo
                ' entry k.
                ReDim Preserve saryPN(iCount)
                saryPN(iCount) = sTemp
                iCount = iCount + 1
                frmSelectPN.cboConfigFiles.Items.Add(Microsoft.VisualBasic.Left(sTemp, Len(sTemp) - 4))
            End If
        Next

        ' The last chosen file stays selected while it is still in range; after files are removed
        ' the list opens with no selection.
        If iCount > iSelectItem Then
            frmSelectPN.cboConfigFiles.SelectedIndex = iSelectItem
            frmSelectPN.cboConfigFiles.Text = frmSelectPN.cboConfigFiles.SelectedItem
        End If
        FN_bShowPNIniFiles = True

' Reached on success too; with no error and an empty message the handler changes nothing, and the
' True return value set above stands.
L0:
        Sub_ErrHandler(sErrMsg, Err, "FN_bShowPINIniFiles")
    End Function

#End Region
End Module
