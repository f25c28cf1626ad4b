Imports System.Runtime.InteropServices
Imports system.windows.forms

Public Module modWinUtil

    ''' <summary>
    ''' These values go to MessageBeep to pick the system sound; -1 asks for the simple beep.
    ''' </summary>
    Public Enum MessageBeepType As Integer
        MB_DEFAULT = (-1)
        MB_OK = (0)
        MB_ERROR = (16)
        MB_QUESTION = (32)
        MB_WARNING = (48)
        MB_INFO = (64)
    End Enum 'MessageBeepType


    ''' <summary>
    ''' Offsets for GetWindowLong and SetWindowLong. The negative values address window data and the
    ''' DWL_ values address dialog data. The shown code reads GWL_STYLE only.
    ''' </summary>
    Private Enum WindowLongs
        GWL_EXSTYLE = (-20)
        GWL_STYLE = (-16)
        GWL_WNDPROC = (-4)
        GWL_HINSTANCE = (-6)
        GWL_HWNDPARENT = (-8)
        GWL_ID = (-12)
        GWL_USERDATA = (-21)
        DWL_DLGPROC = 4
        DWL_MSGRESULT = 0
        DWL_USER = 8
    End Enum

    Private Enum WindowMessage
        WM_SETREDRAW = ((&HB))
    End Enum


    ''' <summary>
    ''' Holds both kinds of value: the two HWND_ z-order positions, passed as hWndInsertAfter, and
    ''' SWP_ bit flags, combined with Or.
    ''' </summary>
    Public Enum SetWindowPosFlags As Integer
        HWND_TOPMOST = -1
        HWND_NOTOPMOST = -2

        SWP_NOMOVE = &H2
        SWP_NOSIZE = &H1
        SWP_NOACTIVATE = &H10

        SWP_SHOWWINDOW = &H40
    End Enum 'SetWindowPosFlags


    Private Declare Function GetForegroundWindow Lib "user32" () As Integer
    Private Structure RECT
        Dim Left As Integer
        Dim Top As Integer
        Dim Right As Integer
        Dim Bottom As Integer
    End Structure 'RECT


    ''' <summary>
    ''' structure used by GetLastInputInfo Win API
    ''' </summary>
    Public Structure LASTINPUTINFO
        ''' <summary>
        ''' Size of the structure, in bytes. This member must be set to cbSize 
        ''' </summary>
        <MarshalAs(UnmanagedType.U4)>
        Public cbSize As Int32

        ''' <summary>
        ''' Tick count of when the last input event was received.
        ''' </summary>
        <MarshalAs(UnmanagedType.U4)>
        Public dwTime As Int32
    End Structure

    Public Declare Function SetWindowTheme Lib "uxtheme.dll" (ByVal hWnd As IntPtr, Optional ByRef pszSubAppName As String = "", Optional ByRef pszSubIdList As String = "") As Integer
    Private Declare Function GetLastInputInfo Lib "user32.dll" (ByRef plii As LASTINPUTINFO) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Private Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Private Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Private Declare Function AdjustWindowRect Lib "user32" (ByRef lpRect As RECT, ByVal dwStyle As Integer, ByVal bMenu As Integer) As Integer
    Public Declare Function MessageBeep Lib "user32" (ByVal nType As MessageBeepType) As Boolean

    Private iwWatcher As InputWatcher = Nothing

    Private Class InputWatcher
        Implements IMessageFilter
        Public dwLastInput As Integer = Environment.TickCount

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            ' WM_KEYFIRST..WM_KEYLAST and WM_MOUSEFIRST..WM_MOUSELAST
            If (m.Msg >= &H100 AndAlso m.Msg <= &H109) OrElse (m.Msg >= &H200 AndAlso m.Msg <= &H20E) Then dwLastInput = Environment.TickCount
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Get's the idle time for the system
    ''' </summary>
    Public Function GetSystemIdleTime() As Long
        ' The result stays 0 when GetLastInputInfo fails.
        GetSystemIdleTime = 0
        Dim lastInputInfo As New LASTINPUTINFO
        ' GetLastInputInfo needs cbSize to hold the structure's byte size, which is 8 for two
        ' 4-byte fields.
        lastInputInfo.cbSize = Len(lastInputInfo)
        Dim bHaveInput As Boolean
        Try
            bHaveInput = GetLastInputInfo(lastInputInfo)
        Catch ex As TypeLoadException
            ' user32 is missing or lacks this call under Mono: the tick count of the last key or mouse message
            ' this application received stands in for the system's last input.
            If iwWatcher Is Nothing Then iwWatcher = New InputWatcher : Application.AddMessageFilter(iwWatcher)
            lastInputInfo.dwTime = iwWatcher.dwLastInput : bHaveInput = True
        End Try
        If bHaveInput Then
            Dim tempVar As Long = Environment.TickCount
            Dim temp As Long = lastInputInfo.dwTime
            ' Both values are 32-bit tick counts in milliseconds since startup, so the difference
            ' is the idle time in milliseconds.
            Dim idleDuration As Long = tempVar - temp
            ' We don't really want to check valid idle since the system is the one
            ' constantly getting input. :)
            If idleDuration < 0 Then
                ' TickCount wraps to a negative value about every 24.9 days, and masking keeps the
                ' difference modulo 2^32. Example: TickCount -2147483000 minus dwTime 2147483000
                ' gives -4294966000, and the mask turns that into 1296.
                idleDuration = idleDuration And &HFFFFFFFFL ' count must be positive
            End If
            GetSystemIdleTime = idleDuration
        End If
    End Function

    ''' <summary>
    ''' returns true if the form identified by 'frm' is the main window that 
    ''' is active, and has the windows in foreground
    ''' <para>this is a stop-gap solution
    ''' to the problem of the the form being actually being the foreground
    ''' window, but the active form is a popup window present on it</para>
    ''' </summary>
    ''' <param name="frm"></param>
    Public Function IsForegroundWindow(ByVal frm As System.Windows.Forms.Form) As Boolean
        ' A missing or disposed form is never reported as foreground.
        IsForegroundWindow = False
        If ((frm Is Nothing = False) AndAlso (frm.IsDisposed = False)) Then
            Dim foregroundWindowHandle As Integer
            Try
                foregroundWindowHandle = GetForegroundWindow()
            Catch ex As TypeLoadException
                ' user32 is missing or lacks this call under Mono: the active form of this application is taken
                ' as the foreground window.
                If Form.ActiveForm Is Nothing Then Return False
                foregroundWindowHandle = Form.ActiveForm.Handle
            End Try
            IsForegroundWindow = (frm.Handle = foregroundWindowHandle)
            ' Falls back to the application's active form, so another form of this application in
            ' the foreground, such as a popup, also counts.
            If ((IsForegroundWindow = False) AndAlso (Form.ActiveForm Is Nothing = False)) Then
                IsForegroundWindow = (Form.ActiveForm.Handle = foregroundWindowHandle)
            End If
        End If
    End Function

    'this function is to return the size of windows client area 
    'so that it's possible to resize the window to a given size 


    Public Function CalculateFormSize(ByVal frmTarget As Form, ByVal sizeClient As Size) As Size
        Dim vRECT As RECT
        Dim Style As Integer
        ' Top is never set and keeps the structure's default of zero, so the rectangle starts at
        ' the origin.
        vRECT.Left = 0 : vRECT.Right = 0
        vRECT.Right = sizeClient.Width : vRECT.Bottom = sizeClient.Height
        Dim ctlCurrent As Control = frmTarget
        ' Climbs to the outermost parent, because the borders and caption are decided by that
        ' window's style.
        While ctlCurrent.Parent Is Nothing = False
            ctlCurrent = ctlCurrent.Parent
        End While

        'Get current style for specified window 
        Style = GetWindowLong(ctlCurrent.Handle, WindowLongs.GWL_STYLE)
        'Ajust the given rectangle 
        'to take into account the window’s 
        'styles and menu 
        AdjustWindowRect(vRECT, Style, False)
        ' AdjustWindowRect has grown the rectangle outward by the borders and caption; with bMenu
        ' False, no menu bar is counted. Example: a 400x300 client with 8-pixel borders and a
        ' 31-pixel caption becomes (-8,-31)-(408,308), so the size is 416x339.
        CalculateFormSize = New Size(vRECT.Right - vRECT.Left, vRECT.Bottom - vRECT.Top)
    End Function


    Public Sub MakeWindowNormal(ByVal Handle As Long)
        Dim flags As Integer

        ' SWP_NOMOVE and SWP_NOSIZE make SetWindowPos ignore the zero position and size, so only
        ' the z-order changes.
        flags = SetWindowPosFlags.SWP_NOMOVE Or SetWindowPosFlags.SWP_NOSIZE
        SetWindowPos(New IntPtr(Handle), New IntPtr(SetWindowPosFlags.HWND_NOTOPMOST), 0, 0, 0, 0, flags)
    End Sub

    Public Sub MakeWindowTopMost(ByVal Handle As Long)
        Dim flags As Integer

        flags = SetWindowPosFlags.SWP_NOMOVE Or SetWindowPosFlags.SWP_NOSIZE
        ' HWND_TOPMOST keeps the window above all non-topmost windows until MakeWindowNormal moves
        ' it back.
        SetWindowPos(New IntPtr(Handle), New IntPtr(SetWindowPosFlags.HWND_TOPMOST), 0, 0, 0, 0, flags)
    End Sub

    Public Sub SetWindowRedraw(ByVal handle As Long, ByVal bRedraw As Boolean)
        ' A wParam of 1 allows drawing and 0 stops it; drawing stays off until a matching call
        ' passes True.
        SendMessage(New IntPtr(handle), WindowMessage.WM_SETREDRAW, New IntPtr(If(bRedraw, 1, 0)), IntPtr.Zero)
    End Sub


End Module
