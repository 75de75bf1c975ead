' Stand-in for the ICR mother board and its COM library, so the program runs without the hardware.
' It keeps each switch's state and each DAC channel's voltage. Each monitor reading follows the
' voltage set on the channel it watches through a fixed load, in the units the program's screens
' divide by. A board is attached while usb-devices.txt lists it (see UsbDevices.vb); every call
' fails while USBDeviceName names no attached board.

Public Enum _DAC_SET_CH
    VOA1 = 0
    VOA2 = 1
    MPD = 6
    TMON = 7
    VPD_XIA = 8
    VPD_XIB = 9
    VPD_XQC = 10
    VPD_XQD = 11
    VPD_YIA = 12
    VPD_YIB = 13
    VPD_YQC = 14
    VPD_YQD = 15
    TIA_GC1 = 16
    TIA_GC2 = 17
    TIA_GC3 = 18
    TIA_GC4 = 19
    II_CMD = TIA_GC1
    QI_CMD = TIA_GC2
    III_CMD = TIA_GC3
    QII_CMD = TIA_GC4
    TIA_OA1 = 20
    TIA_OA2 = 21
    TIA_OA3 = 22
    TIA_OA4 = 23
    VOA_XI = TIA_OA1
    VOA_XQ = TIA_OA2
    VOA_YI = TIA_OA3
    VOA_YQ = TIA_OA4
    TIA_SHD1 = 24
    TIA_SHD2 = 25
    TIA_MC1 = 26
    TIA_MC2 = 27
End Enum

Public Enum _TIA_DAC_CH
    VCG_XI = _DAC_SET_CH.TIA_GC1
    VCG_XQ = _DAC_SET_CH.TIA_GC2
    VCG_YI = _DAC_SET_CH.TIA_GC3
    VCG_YQ = _DAC_SET_CH.TIA_GC4
    VOA_XI = _DAC_SET_CH.TIA_OA1
    VOA_XQ = _DAC_SET_CH.TIA_OA2
    VOA_YI = _DAC_SET_CH.TIA_OA3
    VOA_YQ = _DAC_SET_CH.TIA_OA4
End Enum

' TIA power switches; their VCC lies on DAC channels 2 to 5.
Public Enum _VOL_TIA
    VCC_XI = 0
    VCC_XQ = 1
    VCC_YI = 2
    VCC_YQ = 3
End Enum

Public Enum _INTER_MODE
    USB_MultiDevice_RW_By_DeviceName = 0
End Enum

' Photodiode switches 60 to 67.
Public Enum SW_PD_SELECT
    cXIP = 60
    cXIN = 61
    cXQP = 62
    cXQN = 63
    cYIP = 64
    cYIN = 65
    cYQP = 66
    cYQN = 67
End Enum

Public Enum _ADC_GET_CH
    V_MPD = 0
    I_TMON
    I_VOA1
    I_VOA2
    LD_PD1
    LD_PD2
    LD_PD3
    LD_PD4
    LD_PD5
    LD_PD6
    LD_PD7
    LD_PD8
    I_TIA1
    I_TIA2
    I_TIA3
    I_TIA4
    TIA_VCC5V_I
    TIA_VCC5V_Q
    TIA_VCC10V_I
    TIA_VCC10V_Q
    V_PKD1
    V_PKD2
    V_PKD3
    V_PKD4
    V_TIA_LPKD_XI
End Enum

Public Enum HEX_ADC_CH
    GC_MON_XI = &H30
    GC_MON_XQ = &H31
    GC_MON_YI = &H32
    GC_MON_YQ = &H33
End Enum

Public Class ICR_CUS_PCB

    Private Const S_BOARD_NAME As String = "BravoRo USB Testing Device"
    Private Const I_TIA_VCC_FIRST_CH As Integer = 2

    Private ReadOnly m_dicVoltage As New Dictionary(Of Integer, Single)
    Private ReadOnly m_dicSwitch As New Dictionary(Of Integer, Boolean)
    Private ReadOnly m_bTIAPower(3) As Boolean
    Private m_bSwitchDefault As Boolean

    Public Property USBDeviceName As String
    Public Property InitIntefaceType As _INTER_MODE

    ''' <summary>The photodiodes' load in Ohm; a low one stands for a shorted part.</summary>
    Public Property PDLoad As Single = 10000000.0F

    ''' <summary>
    ''' The monitor channels: the DAC channel each one watches, and the factor from that channel's
    ''' voltage to the reading, set by the load on the channel and the unit the screen divides by.
    ''' </summary>
    Private Shared ReadOnly s_dicMonitor As New Dictionary(Of Integer, KeyValuePair(Of Integer, Single)) From {
        {_ADC_GET_CH.V_MPD, Watch(_DAC_SET_CH.MPD, 1.0E+10F / 10000000.0F)},
        {_ADC_GET_CH.I_TMON, Watch(_DAC_SET_CH.TMON, 10000000.0F / 10000.0F)},
        {_ADC_GET_CH.I_VOA1, Watch(_DAC_SET_CH.VOA1, 10000.0F / 100.0F)},
        {_ADC_GET_CH.I_VOA2, Watch(_DAC_SET_CH.VOA2, 10000.0F / 100.0F)},
        {_ADC_GET_CH.V_TIA_LPKD_XI, Watch(_DAC_SET_CH.VPD_XIA, 10 * 0.5F)},
        {HEX_ADC_CH.GC_MON_XI, Watch(_DAC_SET_CH.TIA_GC1, 10)},
        {HEX_ADC_CH.GC_MON_XQ, Watch(_DAC_SET_CH.TIA_GC2, 10)},
        {HEX_ADC_CH.GC_MON_YI, Watch(_DAC_SET_CH.TIA_GC3, 10)},
        {HEX_ADC_CH.GC_MON_YQ, Watch(_DAC_SET_CH.TIA_GC4, 10)}
    }
    ' MPD: 10 MOhm, in 0.1 nA. TMON: 10 kOhm, in 0.1 uA. VOA: 100 Ohm, in 0.1 mA. PDB_ID: half of
    ' the XI-A bias, in 0.1 V. GC read-back: the GC voltage, in 0.1 V.

    Shared Sub New()
        For i As Integer = 0 To 3
            ' TIA VCC read back in 0.1 mV; peak detectors at a quarter of VCC, in 0.1 V.
            s_dicMonitor(_ADC_GET_CH.TIA_VCC5V_I + i) = Watch(I_TIA_VCC_FIRST_CH + i, 10000)
            s_dicMonitor(_ADC_GET_CH.V_PKD1 + i) = Watch(I_TIA_VCC_FIRST_CH + i, 10 * 0.25F)
        Next
    End Sub

    Private Shared Function Watch(ByVal iChannel As Integer, ByVal fFactor As Single) As KeyValuePair(Of Integer, Single)
        Return New KeyValuePair(Of Integer, Single)(iChannel, fFactor)
    End Function

    ''' <summary>The names of the attached boards, as the program lists them.</summary>
    Private Shared Function Boards() As List(Of String)
        Dim lstBoards As New List(Of String)
        For Each sDevice As String() In FN_lstAttached()
            If sDevice(0) = S_BOARD_NAME Then lstBoards.Add(sDevice(1).Substring(sDevice(1).LastIndexOf("\"c) + 1).ToUpper())
        Next
        Return lstBoards
    End Function

    Private Function Attached() As Boolean
        Return Boards().Contains(USBDeviceName, StringComparer.OrdinalIgnoreCase)
    End Function

    Public ReadOnly Property FirmwareVer As String
        Get
            If Not Attached() Then Return Nothing
            Return "1.00"
        End Get
    End Property

    ''' <summary>The name of the iIndex-th attached board, counted from 0; "NoDevice" past the last.</summary>
    Public Function GetMultiUSBDeviceName(ByVal iIndex As Integer) As String
        Dim lstBoards As List(Of String) = Boards()
        If iIndex < 0 OrElse iIndex >= lstBoards.Count Then Return "NoDevice"
        Return lstBoards(iIndex)
    End Function

    ''' <summary>Switch 0 stands for every switch at once.</summary>
    Public Function SetSelectChannelOnOff(ByVal iSwitch As Integer, ByVal bOn As Boolean) As Boolean
        If Not Attached() Then Return False
        If iSwitch = 0 Then
            m_dicSwitch.Clear()
            m_bSwitchDefault = bOn
        Else
            m_dicSwitch(iSwitch) = bOn
        End If
        Return True
    End Function

    ''' <summary>Whether switch iSwitch is on: the state of the relays, for looking at the board.</summary>
    Public ReadOnly Property Switch(ByVal iSwitch As Integer) As Boolean
        Get
            If m_dicSwitch.ContainsKey(iSwitch) Then Return m_dicSwitch(iSwitch)
            Return m_bSwitchDefault
        End Get
    End Property

    Public Function SetChannelVoltage(ByVal eChannel As _DAC_SET_CH, ByVal fVoltage As Single) As Boolean
        If Not Attached() Then Return False
        m_dicVoltage(eChannel) = fVoltage
        Return True
    End Function

    Public Function GetChannelVoltage(ByVal eChannel As _DAC_SET_CH, ByRef fVoltage As Single) As Boolean
        If Not Attached() Then Return False
        fVoltage = Voltage(eChannel)
        Return True
    End Function

    Private Function Voltage(ByVal iChannel As Integer) As Single
        If m_dicVoltage.ContainsKey(iChannel) Then Return m_dicVoltage(iChannel)
        Return 0
    End Function

    Public Function GetChannelMonitorValue(ByVal eChannel As _ADC_GET_CH, ByRef fValue As Single) As Boolean
        If Not Attached() Then Return False
        If eChannel >= _ADC_GET_CH.I_TIA1 AndAlso eChannel <= _ADC_GET_CH.I_TIA4 Then
            ' TIA supply current through 50 Ohm, in 0.1 mA, flowing only while its power switch is on.
            Dim iTIA As Integer = eChannel - _ADC_GET_CH.I_TIA1
            fValue = If(m_bTIAPower(iTIA), Voltage(I_TIA_VCC_FIRST_CH + iTIA) * 10 / 0.05F, 0)
            Return True
        End If
        If eChannel >= _ADC_GET_CH.LD_PD1 AndAlso eChannel <= _ADC_GET_CH.LD_PD8 Then
            ' Photodiode current through PDLoad, in pA.
            fValue = Voltage(_DAC_SET_CH.VPD_XIA + eChannel - _ADC_GET_CH.LD_PD1) * 1.0E+12F / PDLoad
            Return True
        End If
        If Not s_dicMonitor.ContainsKey(eChannel) Then Return False
        fValue = Voltage(s_dicMonitor(eChannel).Key) * s_dicMonitor(eChannel).Value
        Return True
    End Function

    Public Function SetTIApowerOnOffNew(ByVal eTIA As _VOL_TIA, ByVal bOn As Boolean) As Boolean
        If Not Attached() OrElse eTIA < _VOL_TIA.VCC_XI OrElse eTIA > _VOL_TIA.VCC_YQ Then Return False
        m_bTIAPower(eTIA) = bOn
        Return True
    End Function

    ''' <summary>The board's own PD current range switching; the stand-in has one fixed range.</summary>
    Public Function PDcurrentLevelAutoSetEnable(ByVal bEnable As Boolean) As Boolean
        Return Attached()
    End Function

End Class
