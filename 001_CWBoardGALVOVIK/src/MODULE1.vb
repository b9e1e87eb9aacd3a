' Shared state used by the form: the text being sent and its index kn, the settings lines in
' strLine, timing values, mode flags for the active pane, and the selected output device, plus a
' declaration for synthesizing key strokes.
Imports System.Runtime.InteropServices

Module MODULE1

    Public sendmozi As String  '送信する文字列　Tx、Ｔｉｍｅｒで使用

    Public Ltr As Integer = 0
    Public inf, mozilen As Integer      'Ｔx用

    Public kn As Integer = 1

    ''' <summary>
    ''' Indexes 0 to 300. The settings file uses 1 to LASTLINE, so LASTLINE must not exceed 300.
    ''' </summary>
    Public strLine(300) As String

    Public OK As Integer = 0

    Public KeySpeed As Integer
    Public DASHHensu As Integer
    Public DOTHensu As Integer
    Public OFFtryHensu As Integer

    Public extendDASH As Integer = 0

    Public extendOFF As Integer
    Public OFFoneHensu As Integer
    Public OFFQuadHensu As Integer


    Public TxFlag As Integer = 0
    Public TxColorFlag As Integer
    Public OhMoziFlag As Integer

    Public CloseFlag As Integer = 0

    Public LogFlag As Integer = 0
    Public MemoFlag As Integer = 0

    Public TuneFlag As Integer = 0
    Public StartBtn As Integer = 0
    Public SerchFlag As Integer = 0
    Public SerchStr As String
    Public SerchPlace As Integer = 0

    Public FindNum As Integer
    Public SelectSPACE As Integer = 0
    Public strjotai As Integer = 0   ' IME状態  1=ON 0=OFF

    Public expressmozi As String  '表示直前に一文字入った文字列　１文字入力過ぎるのを防ぐ為

    Public MemoPasteStr As String
    Public MEMOMSGBOX As Integer
    Public WritePlace As String
    Public clearFlag As Integer

    Public Machine_TUSB As Integer = 1
    Public Machine_ARDUINO As Integer = 0
    Public Machine_RS232C As Integer = 0
    ''' <summary>
    ''' Stays 0 until a device button succeeds, then holds 1 to 4.
    ''' </summary>
    Public Machine_SEL As Integer = 0
    Public LASTLINE As Integer = 300

    Public ERRFLAG As Integer = 0   ' 0　は正常終了　１は装置が繋がっていない

    Public stFLG As Integer = 0  ' TUSBからSUBルーチンに行く時は１

    Public SelectENTER As Integer = 0

    Public TUSBFLAG1 As Integer = 0
    Public TUSBFLAG2 As Integer = 0
    Public TUSBOK As Integer = 0
    Public JapanDevideFlag As Integer = 0

    Public ALLdataNum As Integer = 67

    ''' <summary>
    ''' Win32 call that synthesizes a key press or release for the given virtual-key code.
    ''' </summary>
    Public Declare Sub keybd_event Lib "user32" ( _
      ByVal bVk As Byte, _
      ByVal bScan As Byte, _
      ByVal dwFlags As Int32, _
      ByVal dwEXtraInfo As Int32)

    ' bVk = 英字コード
    ' bScan = 0固定
    ' dwFrags = 0:キープレス
    ' dwEXtraInfo = 0固定

End Module
