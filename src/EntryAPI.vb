' Declares entry points of the native library HidFTDll.dll as Public module functions, so any code
' in the program can call them directly. The module keeps no state and sets no call order of its
' own.
Imports System.Runtime.InteropServices

Module EntryAPI
    Public Declare Function EMyDetectDevice Lib "HidFTDll.dll" _
    (ByVal myhwnd As IntPtr) As Int32
    ''' <summary>
    ''' Passing the string ByRef as an ANSI BSTR lets the native side return a replacement string,
    ''' which then arrives back in the caller's variable.
    ''' </summary>
    Public Declare Function EMyReadHid Lib "HidFTDll.dll" _
   (<MarshalAs(UnmanagedType.AnsiBStr)> ByRef pcBuffer As String, ByVal btUrlIndex As Byte, ByVal btUrlLen As Int32) As Boolean
    Public Declare Function EMyWriteHid Lib "HidFTDll.dll" _
  (ByRef pcBuffer() As Char, ByVal btUrlIndex As Byte, ByVal btUrlLen As Int32) As Boolean
    Public Declare Sub EMyCloseDevice Lib "HidFTDll.dll" ()
    Public Declare Sub EMySetCurrentDev Lib "HidFTDll.dll" _
(ByVal nCurDev As Int32)
    Public Declare Function EMyReadTemp Lib "HidFTDll.dll" _
   (ByVal flag As Boolean) As Double
   
    ''' <summary>
    ''' Each ByRef Byte is passed as a pointer, so the native function can write back into all six
    ''' caller variables.
    ''' </summary>
    Public Declare Function EMyReadEP Lib "HidFTDll.dll" _
    (ByRef up1 As Byte, ByRef up2 As Byte, ByRef up3 As Byte, ByRef up4 As Byte, _
    ByRef up5 As Byte, ByRef up6 As Byte) As Boolean

    Public Declare Function EMyWriteEP Lib "HidFTDll.dll" _
    (ByRef fd1 As Byte, ByRef fd2 As Byte, ByRef fd3 As Byte, ByRef fd4 As Byte, _
   ByRef fd5 As Byte) As Boolean
    Public Declare Function EMyInitConfig Lib "HidFTDll.dll" _
    (ByVal dOrc As Boolean) As Boolean

    Public Declare Function EMyWriteTempText Lib "HidFTDll.dll" _
    (ByVal flag As Boolean) As Boolean

    ''' <summary>
    ''' temp and hum are passed ByRef, so values come back through them as well as through the
    ''' Double return.
    ''' </summary>
    Public Declare Function EMyReadHUM Lib "HidFTDll.dll" _
    (ByRef temp As Double, ByRef hum As Double) As Double


End Module
