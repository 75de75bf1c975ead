' Stand-in for System.Management (WMI), which Mono does not implement. Only the WMI class
' Win32_USBHub is served: one instance for each device in usb-devices.txt, with Name and DeviceID.
Namespace System.Management

    Public Class ManagementClass
        Private ReadOnly m_sPath As String

        Public Sub New(ByVal path As String)
            m_sPath = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            If Not String.Equals(m_sPath, "Win32_USBHub", StringComparison.OrdinalIgnoreCase) Then
                ' Only Win32_USBHub is served here, and any other class throws
                ' NotSupportedException; the real ManagementClass queries whatever WMI class it is
                ' given.
                Throw New NotSupportedException("The WMI stand-in serves Win32_USBHub only, not " & m_sPath & ".")
            End If
            Dim lstObjects As New List(Of ManagementObject)
            For Each sDevice As String() In FN_lstAttached()
                lstObjects.Add(New ManagementObject(sDevice(0), sDevice(1)))
            Next
            Return New ManagementObjectCollection(lstObjects)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly m_lstObjects As List(Of ManagementObject)

        Friend Sub New(ByVal lstObjects As List(Of ManagementObject))
            m_lstObjects = lstObjects
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_lstObjects.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_lstObjects.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Private ReadOnly m_dicProperties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal sName As String, ByVal sDeviceID As String)
            m_dicProperties("Name") = sName
            m_dicProperties("DeviceID") = sDeviceID
        End Sub

        ' WMI property names match whatever their case.
        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                ' An unknown property name throws KeyNotFoundException here, where
                ' System.Management throws ManagementException.
                Return m_dicProperties(propertyName)
            End Get
        End Property
    End Class

End Namespace
