' Declares native window, hook, timer and message-loop functions, and holds the game state the
' forms share. WinProc1 and WinProc2 are CBT hook procedures: on an activation notice they move
' the window being activated, either to the screen origin or centred over the cribbage form, and
' then release the hook held in hHook. Wait and waituntilbtlastcardclick block the caller while
' still pumping messages, so the interface keeps painting and handling input. Wait ends when its
' timer callback sets mCancel, and the other ends when btnLastCard is hidden. writetolog and
' ChangeTextColour are small helpers built on cur_dir and a form's labels.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Module ModDec
    Delegate Function DelegateCallBack(ByVal hwnd As Long, ByVal lparam As Long) As Long
    ''' <summary>
    ''' Wait sets this to False before its loop and TimerProc sets it to True, and that loop exits
    ''' only once it becomes True.
    ''' </summary>
    Public mCancel As Boolean
    Public Delegate Sub MySubDelegate(ByVal hwnd As IntPtr, ByVal uMsg As Integer, ByVal idEvent As IntPtr, ByVal dwTime As Integer)
    Public Declare Function UnhookWindowsHookEx Lib "coredll.dll" _
    (ByVal hHook As IntPtr) As Integer
    ''' <summary>
    ''' Both hook procedures pass this handle to UnhookWindowsHookEx after their first activation
    ''' notice, so each hook repositions a single window.
    ''' </summary>
    Public hHook As Long
    Public Declare Function GetWindowLong Lib "coredll.dll" Alias "GetWindowLongA" _
    (ByVal hwnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Function GetCurrentThreadId Lib "coredll.dll" () As Integer
    Public Declare Function SetWindowsHookEx Lib "coredll.dll" _
        Alias "SetWindowsHookExA" _
    (ByVal idHook As Integer, _
     ByVal lpfn As DelegateCallBack, _
     ByVal hmod As IntPtr, ByVal _
     dwThreadId As Integer) As IntPtr
    Public Declare Function SetWindowPos Lib "coredll.dll" _
    (ByVal hwnd As IntPtr, _
    ByVal hWndInsertAfter As IntPtr, _
    ByVal x As Integer, _
    ByVal y As Integer, _
    ByVal cx As Integer, _
    ByVal cy As Integer, _
    ByVal wFlags As Integer) As Integer
    Public Declare Function GetWindowRect Lib "coredll.dll" _
    (ByVal hwnd As IntPtr, _
    ByRef lpRect As RECT) As Integer
    Public Declare Function SetTimer Lib "user32" _
    (ByVal hwnd As IntPtr, _
    ByVal nIDEvent As IntPtr, _
    ByVal uElapse As Integer, _
    ByVal lpTimerFunc As MySubDelegate) As IntPtr

    Public Declare Function GetMessage Lib "user32" Alias "GetMessageA" _
    (ByRef lpMsg As MSG, ByVal hwnd As IntPtr, ByVal wMsgFilterMin As Integer, ByVal wMsgFilterMax As Integer) As Integer

    Public Declare Function TranslateMessage Lib "user32" _
    (ByRef lpMsg As MSG) As Integer

    Public Declare Function DispatchMessage Lib "user32" Alias "DispatchMessageA" _
        (ByRef lpMsg As MSG) As IntPtr

    Public Declare Function KillTimer Lib "user32" _
    (ByVal hwnd As IntPtr, _
    ByVal nIDEvent As IntPtr) As Integer

    Public Structure RECT
        Dim Left As Integer
        Dim Top As Integer
        Dim Right As Integer
        Dim Bottom As Integer
    End Structure

    Public Structure MSG
        Dim hwnd As IntPtr
        Dim message As Integer
        Dim wParam As IntPtr
        Dim lParam As IntPtr
        Dim time As Integer
        Dim ptX As Integer
        Dim ptY As Integer
    End Structure
    Public Const GWL_HINSTANCE As Integer = (-6)
    Public Const SWP_NOSIZE As Integer = &H1
    Public Const SWP_NOZORDER As Integer = &H4
    Public Const SWP_NOACTIVATE As Integer = &H10
    Public Const HCBT_ACTIVATE As Integer = 5
    Public Const WH_CBT As Integer = 5

    ''' <summary>
    ''' For HCBT_ACTIVATE, wParam is the window being activated, and it is moved to 0,0. The SWP
    ''' flags keep its size, z-order and activation unchanged. Every code returns 0, which lets the
    ''' CBT action go ahead.
    ''' </summary>
    Public Function WinProc1(ByVal lMsg As Long, ByVal wParam As Long, ByVal lParam As Long) As Long
        If lMsg = HCBT_ACTIVATE Then
            SetWindowPos(wParam, 0, 0, 0, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE)
            UnhookWindowsHookEx(hHook)
        End If
        WinProc1 = 0
    End Function

    Public Function WinProc2(ByVal lMsg As Long, ByVal wParam As Long, ByVal lParam As Long) As Long
        Dim rectForm As RECT, rectMsg As RECT
        If lMsg = HCBT_ACTIVATE Then
            GetWindowRect(cribbage.Handle, rectForm)
            GetWindowRect(wParam, rectMsg)
            ' Suppose the form has Left 100 and Right 500 (width 400) and the message window is
            ' 200 wide: x = 100 + 200 - 100 = 200, so the two centres line up. The "/" gives a
            ' Double, which CLng rounds. y works the same way on the vertical axis.
            Dim x As Long = CLng(rectForm.Left + (rectForm.Right - rectForm.Left) / 2 - (rectMsg.Right - rectMsg.Left) / 2)
            Dim y As Long = CLng(rectForm.Top + (rectForm.Bottom - rectForm.Top) / 2 - (rectMsg.Bottom - rectMsg.Top) / 2)
            SetWindowPos(wParam, 0, x, y, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE)
            UnhookWindowsHookEx(hHook)
        End If
        WinProc2 = 0
    End Function

    '=== Declarations specific to the demo ===========

    Private Sub TimerProc()
        mCancel = True
    End Sub
    ''' <summary>
    ''' Starts a timer of mSecs milliseconds with TimerProc as its callback, then pumps this
    ''' thread's messages until that callback has run once. After the loop the timer is killed.
    ''' </summary>
    Public Sub Wait(ByVal mSecs As Long)
        Dim lTimerID As Long
        Dim mTimerProc As New MySubDelegate(AddressOf TimerProc)
        lTimerID = 1
        Dim timerMsg As New MSG
        'Set the timer
        lTimerID = SetTimer(0, 0, mSecs, mTimerProc)
        ' Resetting mCancel after SetTimer is fine, because TimerProc only runs inside
        ' DispatchMessage on this thread and so cannot fire between the two lines.
        mCancel = False

        'Loop until mCancel = True (set in the callback function)

        While mCancel = False
            ' GetMessage blocks until a message arrives, so the loop waits without spinning.
            GetMessage(timerMsg, 0, 0, 0)
            TranslateMessage(timerMsg)
            'The timer will cause messages to be sent 
            'to the callexternal procedure that executes 
            'the external TimerProc()
            DispatchMessage(timerMsg)
        End While

        'Stop and release the system resoure
        KillTimer(0, lTimerID)
        ' Keeps the callback delegate reachable until after KillTimer, so it is not collected
        ' while the timer can still call it.
        GC.KeepAlive(mTimerProc)
    End Sub

    ''' <summary>
    ''' Loops while btnLastCard is visible. When PeekMessage (flags 0, so nothing is removed)
    ''' reports a queued message, it is fetched and dispatched. The loop can end only when code run
    ''' during dispatch hides the button.
    ''' </summary>
    Public Sub waituntilbtlastcardclick()
        Dim message As New Message1
        While cribbage.btnLastCard.Visible = True
            If PeekMessage(message, IntPtr.Zero, 0, 0, 0) Then
                GetMessage(message, IntPtr.Zero, 0, 0)
                DispatchMessage(message)
            Else

            End If
        End While
    End Sub
    ''' <summary>
    ''' Mirrors MSG for the DllImport versions of PeekMessage, GetMessage and DispatchMessage below,
    ''' with unsigned fields and a Point for the cursor position.
    ''' </summary>
    Public Structure Message1
        Dim hWnd As IntPtr
        Dim msg As UInteger
        Dim wParam As IntPtr
        Dim lParam As IntPtr
        Dim time As UInteger
        Dim p As Point
    End Structure
    <DllImport("coredll.dll")> _
    Public Function PeekMessage(ByRef msg As Message1, ByVal hWnd As IntPtr, _
    ByVal messageFilterMin As UInteger, ByVal messageFilterMax As UInteger, _
    ByVal flags As UInteger) As Boolean
    End Function
    <DllImport("coredll.dll")> _
    Public Function GetMessage(ByRef msg As Message1, ByVal hWnd As IntPtr, _
    ByVal messageFilterMin As UInteger, ByVal messageFilterMax As UInteger) As Boolean
    End Function
    <DllImport("coredll.dll")> _
    Public Function DispatchMessage(ByRef msg As Message1) As IntPtr
    End Function

    '=== Game state shared by the forms ===========
    Public cardtxt(13) As String 'the deal: 1-6 player, 7-12 computer, 13 starter
    Public cCardtxt(5) As String 'computer's hand
    Public crib(4) As String
    Public ComputerDealer As Boolean
    Public ComputerPlaysFirst As Boolean
    Public cur_dir As String
    Public playerlblDealerTop As Integer
    Public playerpicCribTop As Integer
    Public computerlblDealerTop As Integer
    Public computerpicCribTop As Integer
    Public sr_dupl As System.IO.StreamReader
    Public MugginsCalled As Boolean
    Public globknob As String = ""
    Public Registered As Boolean
    Public BackgroundColour As Color
    Public TextColour As Color
    Public Const LogFile As String = "crblog.txt"

    ''' <summary>
    ''' Appends one line to the game's log file in cur_dir.
    ''' </summary>
    Public Sub writetolog(ByVal text As String)
        ' The True argument opens the file in append mode, creating it if absent, so each call
        ' adds one line. Opening and closing on every call leaves no writer open between entries.
        Dim sw As New System.IO.StreamWriter(cur_dir + "\" + LogFile, True)
        sw.WriteLine(text)
        sw.Close()
    End Sub

    Public Sub ChangeTextColour(ByVal frm As Form, ByVal colour As Color)
        ' Only direct children of frm are visited, so labels nested inside panels or group boxes
        ' keep their colour.
        For Each ctl As Control In frm.Controls
            If TypeOf ctl Is Label Then ctl.ForeColor = colour
        Next
    End Sub
End Module
