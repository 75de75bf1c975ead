' Declares the Win32 constants, user32 imports and marshalling layouts for registering a window
' for device-interface notifications and reading the broadcasts that WM_DEVICECHANGE delivers. The
' GUID fields are module-level state with no value assigned here.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports System
Imports System.Runtime.InteropServices.ComTypes

Module USBDevDBT
   '==Const For Window API==================================================
   Public Const WM_DEVICECHANGE As Integer = &H219

   ''' <summary>
   ''' WM_DEVICECHANGE wParam codes for a device arriving and for its removal completing.
   ''' </summary>
   Public Const DBT_DEVICEARRIVAL As Integer = &H8000I
   Public Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004I
   ''' <summary>
   ''' dbch_devicetype value marking a broadcast as carrying a device-interface layout.
   ''' </summary>
   Public Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5

   ''' <summary>
   ''' Flag telling RegisterDeviceNotification that hRecipient is a window handle.
   ''' </summary>
   Public Const DEVICE_NOTIFY_WINDOW_HANDLE As Integer = &H0

   'ICR's USBtestDevice Name
   Public Const BRAVORO_USB_DEVICE_NAME As String = "BravoRo USB Testing Device"

   ' Class GUID for HID class devices.
   Public hidGuid As Guid 'GUID_DEVINTERFACE_ICRCUS
   ' Class GUID for the ICRCUS USB driver
   Public usbXpressGuid As Guid 'BRAVORO_DEVINTERFACE_USB_ICRCUS
   Public cp210xGuid As Guid 'GUID_DEVINTERFACE_CP2108
   Public newCP210xGuid As Guid 'NEW_CP2108


   'Major Windows API==================================================================================
   Declare Auto Function RegisterDeviceNotification Lib "user32.dll" Alias "RegisterDeviceNotification" (ByVal hRecipient As IntPtr, ByVal NotificationFilter As IntPtr, ByVal Flags As UInt32) As IntPtr
   ''' <summary>
   ''' Takes the handle RegisterDeviceNotification returned; the result is a Win32 BOOL, nonzero on
   ''' success.
   ''' </summary>
   Declare Function UnregisterDeviceNotification Lib "user32.dll" (ByVal Handle As IntPtr) As UInt32


   ''' <summary>
   ''' dbcc_name is a single Int16, so this layout covers only the first character of the
   ''' variable-length name.
   ''' </summary>
   <StructLayout(LayoutKind.Sequential)>
   Public Class DEV_BROADCAST_DEVICEINTERFACE
      Public dbcc_size As Int32
      Public dbcc_devicetype As Int32
      Public dbcc_reserved As Int32
      Public dbcc_classguid As Guid
      Public dbcc_name As Int16
   End Class

   ''' <summary>
   ''' The Unicode charset marshals dbcc_name as 255 inline chars, so the device path can be read as
   ''' text.
   ''' </summary>
   <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
   Public Class DEV_BROADCAST_DEVICEINTERFACE_1
      Public dbcc_size As Int32
      Public dbcc_devicetype As Int32
      Public dbcc_reserved As Int32
      Public dbcc_classguid As Guid
      <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> Public dbcc_name As Char()
   End Class

   ''' <summary>
   ''' Reading dbch_devicetype first shows whether the broadcast may be read as a device-interface
   ''' layout.
   ''' </summary>
   <StructLayout(LayoutKind.Sequential)>
   Public Class DEV_BROADCAST_HDR
      Public dbch_size As Int32
      Public dbch_devicetype As Int32
      Public dbch_reserved As Int32
   End Class

End Module
