Imports System.Runtime.InteropServices

Public Module modKeyboardUtil

    ''' <summary>
    ''' MapVirtualKey is called below with map type 0, which turns a virtual-key code into the
    ''' hardware scan code that ToAscii also needs.
    ''' </summary>
    Declare Function MapVirtualKey Lib "user32" Alias "MapVirtualKeyA" (ByVal wCode As Integer, ByVal wMapType As Integer) As Integer
    Declare Function ToAscii Lib "user32" (ByVal uVirtKey As Integer, ByVal uScanCode As Integer, ByVal lpbKeyState() As Byte, ByVal lpwTransKey() As Integer, ByVal fuState As Integer) As Integer
    Declare Function ToUnicode Lib "user32" (ByVal wVirtKey As Integer, ByVal wScanCode As Integer, ByVal lpKeyState As Byte(), <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pwszBuff As String, ByVal cchBuff As Integer, ByVal wFlags As Integer) As Integer
    Declare Function GetKeyboardState Lib "user32.dll" (ByVal lpKeyState As Byte()) As Long

    Public Function ConvertVirtualKeyToCharacter(uKeyCode As UInteger) As Char
        Dim bResult As Boolean
        Dim lRet As Integer
        ' Holds one byte per virtual key, the 256-entry layout that GetKeyboardState fills.
        Dim abyKeyState(255) As Byte
        Dim alKeyTransBuffer(16) As Integer
        Dim uScanCode As UInteger = MapVirtualKey(uKeyCode, 0)

        ' Takes a snapshot of the thread's key states, so a held Shift or a toggled Caps Lock
        ' changes the character ToAscii produces.
        bResult = GetKeyboardState(abyKeyState)

        lRet = ToAscii(uKeyCode, uScanCode, abyKeyState, alKeyTransBuffer, 0)

        ' The buffer starts as zeros, so when ToAscii produces no character this returns ChrW(0).
        Return ChrW(alKeyTransBuffer(0) And &HFFFF)

    End Function

End Module
