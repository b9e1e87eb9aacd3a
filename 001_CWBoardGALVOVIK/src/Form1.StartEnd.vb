' Handles the main window's startup, keyboard shortcuts and shutdown. Form1_Load reads the
' KKDATA.txt settings file line by line into strLine, then fills the speed controls, the Form4
' options and the machine choice from fixed line numbers, and loads the log, memo and help RTF
' files. Button3 starts work once, guarded by StartBtn: it enables the speed controls, confines
' the cursor to the form and starts BackgroundWorker1. FormClosing cancels closes made by the
' user, so Button4 ends the program: it closes the ports, writes strLine back, saves the RTF
' files, refreshes the backups and calls Application.Exit. Form1_KeyDown turns Shift combinations
' and F9–F12 into clicks on other buttons, chosen by MemoFlag, LogFlag, SerchFlag and TxFlag.
Imports System.Drawing.Imaging
Imports System.Windows.Forms.Cursor
Imports System.Windows.Forms.Control
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileSystem
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub RichTextBox1_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles RichTextBox1.PreviewKeyDown
        ' Marking Tab as an input key lets Tab reach RichTextBox1 instead of moving focus to the
        ' next control.
        If e.KeyCode = Keys.Tab Then
            e.IsInputKey = True
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Button1 and Button2 act as a pair: each sets Ltr to its own value and turns itself green
        ' and the other grey, so the colours show which value is current.
        Ltr = 1

        Button1.BackColor = Color.GreenYellow
        Button2.BackColor = Color.LightGray

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Ltr = 0

        Button2.BackColor = Color.GreenYellow
        Button1.BackColor = Color.LightGray

    End Sub


    Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Timer1 runs only while this window is active; Deactivate stops it again.
        Timer1.Start()
    End Sub


    Private Sub Form1_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate

        Timer1.Stop()
        ' Clip is Cursor.Clip, which Button3 sets to the form's bounds; clearing it here frees the
        ' mouse whenever another window takes focus.
        Clip = Rectangle.Empty
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Closes made by the user are cancelled. Application.Exit in Button4 raises this event
        ' with a different CloseReason, so it is not blocked.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True

        RichTextBox1.Focus()

    End Sub

    'ファンクションキーが押されると

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' And does not short-circuit here, but both sides are plain comparisons, so nothing is
        ' lost. Shift+J opens the memo when MemoFlag is 0 and clicks Button15 when it is 1.
        If e.KeyCode = Keys.J And e.Shift = True Then

            If MemoFlag = 0 Then
                Button16.PerformClick()
                e.Handled = True
            ElseIf MemoFlag = 1 Then
                Button15.PerformClick()
            End If

        ElseIf e.KeyCode = Keys.K And e.Shift = True Then
            ' When search mode is already on, the user gets a message and the caret moves to the
            ' end of the search box instead of the mode being entered a second time.
            If SerchFlag = 1 Then
                MsgBox("既にサーチモードになってます")
                RichTextBoxEX6.SelectionStart = RichTextBoxEX6.TextLength
                RichTextBoxEX6.Focus()

            Else

                Button13.PerformClick()

            End If

        ElseIf e.KeyCode = Keys.L And e.Shift = True Then
            If LogFlag = 0 Then

                Button9.PerformClick()
                e.Handled = True
            ElseIf LogFlag = 1 Then
                Button15.PerformClick()
            End If

        ElseIf e.KeyCode = Keys.I And e.Shift = True Then

            If TxFlag = 0 Then
                Button6.PerformClick()
                e.Handled = True
            End If

        ElseIf e.KeyCode = Keys.ControlKey Then
            ' A bare Ctrl press clicks Button8. Shift+H does the same and then returns focus to
            ' RichTextBox1.
            Button8.PerformClick()

        ElseIf e.KeyCode = Keys.H And e.Shift = True Then

            Button8.PerformClick()
            RichTextBox1.Focus()

        ElseIf e.KeyCode = Keys.N And e.Shift = True Then
            ' strjotai = 1 deliberately does nothing. Otherwise focus goes to the first open pane
            ' in this order: memo, log, search, send. The same routing is repeated for a bare
            ' Shift press below.
            If strjotai = 1 Then

            ElseIf strjotai = 0 Then
                'エディット中でないあるいはコントロール押されていないとき
                If MemoFlag = 1 Then
                    RichTextBoxEX4.Focus()
                    RichTextBoxEX4.ImeMode = Windows.Forms.ImeMode.Off


                ElseIf LogFlag = 1 Then
                    RichTextBoxEX5.Focus()
                    RichTextBoxEX5.ImeMode = Windows.Forms.ImeMode.Off


                ElseIf SerchFlag = 1 Then
                    RichTextBoxEX6.Focus()
                    RichTextBoxEX6.ImeMode = Windows.Forms.ImeMode.Off


                ElseIf TxFlag = 1 Then
                    RichTextBox1.Focus()

                End If

            End If


        ElseIf e.KeyCode = Keys.C And e.Shift = True Then
            Button14.PerformClick()
            RichTextBox1.Focus()


        ElseIf e.KeyCode = Keys.X And e.Shift = True Then


            Button28.PerformClick()
            RichTextBox1.Focus()


        ElseIf e.KeyCode = Keys.LWin And e.Shift = True Then
            Button3.PerformClick()

        ElseIf e.KeyCode = Keys.Enter And e.Shift = True Then
            Button4.PerformClick()

        ElseIf e.KeyCode = Keys.F9 Then


            ' F9, F11 and F12 click a search button in search mode. In send mode they instead
            ' append a stored line (strLine 9, 56 or 57) to RichTextBox3 and hand focus back to
            ' RichTextBox1.
            If SerchFlag = 1 Then
                Button12.PerformClick()
            ElseIf TxFlag = 1 Then
                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(9))
                RichTextBox1.Focus()
            End If


        ElseIf e.KeyValue = Keys.F10 Then

            If SerchFlag = 1 Then
                Button17.PerformClick()
                ' keybd_event with flag 0 and then &H2 (key up) sends a synthetic press and
                ' release of this key code.
                keybd_event(Keys.XButton1, 0, 0, 0)
                keybd_event(Keys.XButton1, 0, &H2, 0)
            ElseIf TxFlag = 1 Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(10))
                RichTextBox1.Focus()
                keybd_event(Keys.XButton1, 0, 0, 0)
                keybd_event(Keys.XButton1, 0, &H2, 0)
            Else

                ' When neither search nor send mode is on, F10 clicks Button15 and switches the
                ' IME off in the memo, log and search boxes.
                Button15.PerformClick()

                RichTextBoxEX4.ImeMode = Windows.Forms.ImeMode.Off
                RichTextBoxEX5.ImeMode = Windows.Forms.ImeMode.Off
                RichTextBoxEX6.ImeMode = Windows.Forms.ImeMode.Off

            End If


        ElseIf e.KeyCode = Keys.F11 Then
            If SerchFlag = 1 Then
                Button20.PerformClick()
            ElseIf TxFlag = 1 Then
                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(56))
                RichTextBox1.Focus()
            End If
        ElseIf e.KeyValue = Keys.F12 Then
            If SerchFlag = 1 Then
                Button19.PerformClick()
            ElseIf TxFlag = 1 Then
                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(57))
                RichTextBox1.Focus()
            End If

        ElseIf e.KeyCode = Keys.ShiftKey Then
            If strjotai = 1 Then

            ElseIf strjotai = 0 Then
                'エディット中でないあるいはコントロール押されていないとき
                If MemoFlag = 1 Then
                    RichTextBoxEX4.Focus()
                    RichTextBoxEX4.ImeMode = Windows.Forms.ImeMode.Off


                ElseIf LogFlag = 1 Then
                    RichTextBoxEX5.Focus()
                    RichTextBoxEX5.ImeMode = Windows.Forms.ImeMode.Off


                ElseIf SerchFlag = 1 Then
                    RichTextBoxEX6.Focus()
                    RichTextBoxEX6.ImeMode = Windows.Forms.ImeMode.Off


                ElseIf TxFlag = 1 Then
                    RichTextBox1.Focus()

                End If

            End If

        End If

    End Sub


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Switches off the WinForms cross-thread check for all controls, so touching a control
        ' from another thread no longer raises an exception.
        CheckForIllegalCrossThreadCalls = False

        Dim i As Integer

        Dim sr As System.IO.StreamReader = New System.IO.StreamReader("C:\KKCW\KKDATA.txt", System.Text.Encoding.Default)

        ' The settings file is positional: line i goes to strLine(i) for 1..LASTLINE. Button4
        ' writes the same lines back in the same order, so the line numbers used below must stay
        ' stable.
        For i = 1 To LASTLINE
            strLine(i) = sr.ReadLine()
        Next i

        sr.Close()

        NumericUpDown1.Enabled = False
        NumericUpDown4.Enabled = False
        NumericUpDown5.Enabled = False

        KeySpeed = CInt(strLine(50))
        DOTHensu = KeySpeed
        NumericUpDown1.Value = CInt(strLine(50))

        extendDASH = CInt(strLine(51))
        NumericUpDown4.Value = CInt(strLine(51))

        ' The dash and gap lengths are scaled from KeySpeed with floating-point division and then
        ' rounded by CInt. For example, KeySpeed 60 with extendDASH 150 gives 60*150/45 = 200, and
        ' extendOFF 80 gives 60*80/100 = 48. CInt rounds halves to even, so 4.5 becomes 4.
        DASHHensu = CInt(KeySpeed * extendDASH / 45)
        RichTextBox10.Text = DASHHensu.ToString

        extendOFF = CInt(strLine(53))
        NumericUpDown5.Value = CInt(strLine(53))

        OFFoneHensu = CInt(KeySpeed * extendOFF / 100)
        RichTextBox11.Text = OFFoneHensu.ToString


        RichTextBox3.BackColor = Color.White
        RichTextBoxEX5.BackColor = Color.Lavender

        TxColorFlag = CInt(strLine(52))
        ' Values other than 0 and 1 leave the Form4 checkbox untouched. The same holds for the
        ' radio selections below when the stored value is outside 1–4.
        If TxColorFlag = 1 Then
            Form4.CheckBox1.Checked = True
        ElseIf TxColorFlag = 0 Then
            Form4.CheckBox1.Checked = False
        End If

        JapanDevideFlag = CInt(strLine(61))
        If JapanDevideFlag = 1 Then
            Form4.CheckBox2.Checked = True
        ElseIf JapanDevideFlag = 0 Then
            Form4.CheckBox2.Checked = False
        End If

        SelectSPACE = CInt(strLine(41))
        If SelectSPACE = 1 Then

            Form4.RadioButton1.Checked = True
        ElseIf SelectSPACE = 2 Then
            Form4.RadioButton2.Checked = True
        ElseIf SelectSPACE = 3 Then
            Form4.RadioButton3.Checked = True
        ElseIf SelectSPACE = 4 Then
            Form4.RadioButton8.Checked = True
        End If


        SelectENTER = CInt(strLine(43))
        If SelectENTER = 1 Then
            Form4.RadioButton4.Checked = True
        ElseIf SelectENTER = 2 Then
            Form4.RadioButton5.Checked = True
        ElseIf SelectENTER = 3 Then
            Form4.RadioButton6.Checked = True
        ElseIf SelectENTER = 4 Then
            Form4.RadioButton7.Checked = True
        End If

        Button2.BackColor = Color.GreenYellow

        ' RightMargin is set 25 pixels narrower than the box so wrapped text stays inside the
        ' visible area. The caret is moved to the end so typing continues after the loaded text.
        RichTextBoxEX5.LoadFile("c:\KKCW\LOGFILE.rtf", RichTextBoxStreamType.RichText)
        RichTextBoxEX5.RightMargin = RichTextBoxEX5.Width - 25
        RichTextBoxEX5.SelectionStart = RichTextBoxEX5.TextLength
        RichTextBoxEX5.Focus()

        RichTextBoxEX4.LoadFile("c:\KKCW\MEMOFILE.rtf", RichTextBoxStreamType.RichText)
        RichTextBoxEX4.RightMargin = RichTextBoxEX4.Width - 25
        RichTextBoxEX4.SelectionStart = RichTextBoxEX4.TextLength
        RichTextBoxEX4.Focus()


        Form3.RichTextBox1.LoadFile("c:\KKCW\HOWTOUSEFILE.rtf", RichTextBoxStreamType.RichText)
        Form3.RichTextBox1.RightMargin = Form3.RichTextBox1.Width - 25

        ' For example, the value 42 becomes "00042" via D5, is padded to width 6 as " 00042", and
        ' gains the leading space, giving "  00042".
        RichTextBox2.Text = String.Format(" {0,6:D5}", CInt(strLine(19)))


        'TUSBSSW の機械があるかどうかの判定


        If My.Computer.FileSystem.DirectoryExists("C:\TUSBSSW") Then
            TUSBFLAG1 = 1
        Else
            TUSBFLAG1 = 0

        End If

        If My.Computer.FileSystem.DirectoryExists("C:\KKCW\TUSBSSW") Then
            TUSBFLAG2 = 1

        Else
            TUSBFLAG2 = 0
        End If

        ' TUSBOK is 1 when either folder exists. Button4 uses it to decide whether to call the
        ' Tusbs01sw device routines on exit.
        If TUSBFLAG1 = 1 Or TUSBFLAG2 = 1 Then
            TUSBOK = 1
        Else
            TUSBOK = 0
        End If


        Machine_SEL = CInt(strLine(58))
        ' Each known Machine_SEL value sets stFLG, shows a label and clicks the matching device
        ' button. Any other value selects no device.
        Select Case Machine_SEL
            Case 1
                stFLG = 1    'マシーン１起動とする
                RichTextBox4.Text = " TUSB-S01SWAZ"
                Button23.PerformClick()
            Case 2
                stFLG = 1    'マシーン2起動とする
                RichTextBox4.Text = " ARDUINO UNO"
                Button22.PerformClick()
            Case 3
                stFLG = 1
                RichTextBox4.Text = " RS232CA OUT"
                Button24.PerformClick()
            Case 4
                stFLG = 1
                RichTextBox4.Text = " RS232CB OUT"
                Button25.PerformClick()
        End Select


        RichTextBoxEX4.Hide()

        RichTextBox1.Focus()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Confines the mouse to the form's rectangle, moved down 8 pixels. Deactivate and Button4
        ' release it again.
        Clip = New Rectangle(Location.X, Location.Y + 8, Size.Width, Size.Height)

        ' StartBtn keeps the start sequence from running twice. Without it, a second
        ' RunWorkerAsync on a busy BackgroundWorker1 would throw.
        If StartBtn = 1 Then
            MsgBox("既にスタートボタンは押してあります")
        Else

            Button6.BackColor = Color.Cyan
            TxFlag = 1

            RichTextBoxEX4.Hide()
            RichTextBox3.Show()
            RichTextBox3.Focus()

            NumericUpDown1.Enabled = True
            NumericUpDown4.Enabled = True
            NumericUpDown5.Enabled = True

            RichTextBoxEX5.BackColor = Color.Lavender
            RichTextBox3.BackColor = Color.White

            RichTextBox1.Focus()
            RichTextBox1.Focus()


            RichTextBox1.Text = ""
            RichTextBox1.ImeMode = Windows.Forms.ImeMode.Disable


            ' The worker is started before StartBtn is set to 1. Button4 later asks it to stop
            ' with CancelAsync.
            BackgroundWorker1.RunWorkerAsync()

            RichTextBox3.LanguageOption = RichTextBoxLanguageOptions.DualFont
            RichTextBoxEX5.LanguageOption = RichTextBoxLanguageOptions.DualFont
            RichTextBoxEX4.LanguageOption = RichTextBoxLanguageOptions.DualFont

            Button3.ForeColor = Color.Black
            Button3.Text = "Working"
            Button3.BackColor = Color.DarkOrange
            StartBtn = 1


            RichTextBox3.Focus()
            RichTextBox3.AppendText("Hello Friends ＨＲ" & vbCrLf)
            RichTextBox1.Focus()


        End If

        RichTextBox1.Focus()

    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click


        ' Setting Text replaces the log's contents with plain text that has its trailing
        ' whitespace removed.
        RichTextBoxEX5.Text = RichTextBoxEX5.Text.TrimEnd

        Clip = Rectangle.Empty
        ' Exiting before Start is refused, and the serial ports stay open for the chosen device.
        If StartBtn = 0 Then
            MsgBox("スタートボタンを押してから終了して下さい。いきなり終了はできません。")

        Else
            CloseFlag = 1
            SerialPort1.Close()
            SerialPort2.Close()
            SerialPort3.Close()
            If TUSBOK = 1 Then
                Tusbs01sw_Out(0, 0)
                Tusbs01sw_Device_Close(0)
            End If

            Dim foundAt As Integer = 0
            Dim i As Integer = 0  '行数を調べたい文字列の初期位置を、0に(先頭の文字)
            Dim stCount As Integer = 0  '検出行数カウント用変数を0に設定

            Dim COUNTSTR As String = "ST" '調べたい文字列
            ' Counts occurrences of "ST" through FindLtr, starting each search one position after
            ' the previous hit, so overlapping matches count too. The loop stops when FindLtr
            ' returns a negative value. The count goes into strLine(19), which Load shows in
            ' RichTextBox2.
            While FindLtr(COUNTSTR, i) >= 0
                stCount = stCount + 1
                foundAt = FindLtr(COUNTSTR, i)
                i = foundAt + 1
            End While

            strLine(19) = stCount.ToString

            Dim j As Integer

            ' Entries past ALLdataNum are reset to "0" up to LASTLINE, the last line written.
            For j = ALLdataNum + 1 To LASTLINE

                strLine(j) = "0"

            Next j

            ' Overwrites the settings file with all LASTLINE entries, in the same order Load reads
            ' them.
            Dim SR As System.IO.StreamWriter = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

            For i = 1 To LASTLINE
                SR.WriteLine(strLine(i))
            Next i

            SR.Close()

            RichTextBox1.Text = ""
            RichTextBox1.Focus()


            RichTextBox1.Focus()
            RichTextBoxEX5.Font = New Font("ＭＳ 明朝", 12, FontStyle.Bold)
            RichTextBoxEX5.SaveFile("c:\KKCW\LOGFILE.rtf", RichTextBoxStreamType.RichText)

            'LOGFILE     のバックアップTXTファイルのある場所を指定

            If Not System.IO.Directory.Exists("C:\AUTO_BACK_UP_CWDATA") Then                          '指定したフォルダーが存在していないのなら
                System.IO.Directory.CreateDirectory("C:\AUTO_BACK_UP_CWDATA")          'フォルダーを作成
            End If


            Dim backupLogSize As Long
            Dim originalLogSize As Long

            Try  'バックアップLOGFILEのバイト数を調べる

                ' FileLen throws when no backup log exists yet. The Catch creates both backups and
                ' jumps past the size comparison.
                backupLogSize = FileLen("C:\AUTO_BACK_UP_CWDATA\LOGFILE.rtf")

            Catch ex As Exception

                '起動が初回なので、まだLOGFILEのバックアップファイルが作成されていません。２回目のUP_DATEからバックアップファイルにコピーされます。
                MsgBox("起動が初回なので、まだLOGFILEのバックアップファイルが作成されていません。２回目からバックアップファイルにコピーされます。")
                System.IO.File.Copy("C:\KKCW\LOGFILE.rtf", "C:\AUTO_BACK_UP_CWDATA\LOGFILE.rtf", True)     'LOGFILEとKKDATA.txtのバックアップファイルをつくる
                System.IO.File.Copy("C:\KKCW\KKDATA.txt", "C:\AUTO_BACK_UP_CWDATA\KKDATA.txt", True)

                GoTo BackupDone

            End Try


            'オリジナルLOGFILEのバイト数を調べる
            originalLogSize = FileLen("C:\KKCW\LOGFILE.rtf")
            'オリジナルLOGFILEがバックアップフォルダ内のLOGFILEより大きければ上書き
            If backupLogSize < originalLogSize Then
                System.IO.File.Copy("C:\KKCW\LOGFILE.rtf", "C:\AUTO_BACK_UP_CWDATA\LOGFILE.rtf", True)
            End If
            System.IO.File.Copy("C:\KKCW\KKDATA.txt", "C:\AUTO_BACK_UP_CWDATA\KKDATA.txt", True)         'KKDATA のバックアップファイルをつくる

BackupDone:

            '      最後CAPS　ＬＯＣＫがＯＮなら、それをＯＦＦにする

            If My.Computer.Keyboard.CapsLock = True Then                           'CAPSLOCKがONのとき
                ' Pressing and releasing Caps Lock toggles it, which turns it off because it was
                ' on.
                keybd_event(Keys.CapsLock, 0, &H0, 0)                              'CAPSLOCKをOFFにする
                keybd_event(Keys.CapsLock, 0, &H2, 0)

            End If

            RichTextBoxEX4.SaveFile("c:\KKCW\MEMOFILE.rtf", RichTextBoxStreamType.RichText)


            ' Cancellation is requested, but the exit does not wait for the worker.
            ' Application.Exit then closes the forms without being blocked by FormClosing.
            BackgroundWorker1.CancelAsync()
            Clip = Rectangle.Empty



            Application.Exit()

        End If

    End Sub




End Class
