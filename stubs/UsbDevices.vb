' Part of the stand-ins (stubs/): reads usb-devices.txt, which the build copies beside the program.
' Each line is one attached USB device, as Name|DeviceID; editing the file attaches or removes one.
Friend Module UsbDevices

    Friend Function FN_lstAttached() As List(Of String())
        Dim sPath As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(UsbDevices).Assembly.Location), "usb-devices.txt")
        Dim lstDevices As New List(Of String())
        If Not IO.File.Exists(sPath) Then Return lstDevices
        For Each sLine As String In IO.File.ReadAllLines(sPath)
            Dim sParts() As String = sLine.Split("|"c)
            If sParts.Length = 2 Then lstDevices.Add(New String() {sParts(0).Trim, sParts(1).Trim})
        Next
        Return lstDevices
    End Function

End Module
