' Handlers for the main form that strip certain typed letters from the log and search boxes, put
' focus back on whichever pane the module flags mark as active, turn the NumericUpDown settings
' into keying timings, and choose the output device. Each device button opens its serial port or
' USB device, records the choice in Machine_SEL and strLine(58), then rewrites the whole settings
' file from strLine, so strLine must already hold every line up to LASTLINE. When stFLG is 1 it
' suppresses the confirmation box, and each device handler resets it to 0 whether or not the
' device opened.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the lowercase letters i, k, j, c, h, n and l in that order and removes every
    ''' occurrence of the first one found, so each event handles one letter. Each Text assignment
    ''' raises TextChanged again, and the handler repeats until none remain. For example, "hci"
    ''' loses i, then c, then h on three passes. Contains is case-sensitive, so uppercase letters
    ''' stay.
    ''' </summary>
    Private Sub RichTextBoxEX5_TextChanged(sender As Object, e As EventArgs) Handles RichTextBoxEX5.TextChanged

        If RichTextBoxEX5.Text.Contains("i") Then

            RichTextBoxEX5.Text = RichTextBoxEX5.Text.Replace("i", "")

        ElseIf RichTextBoxEX5.Text.Contains("k") Then

            RichTextBoxEX5.Text = RichTextBoxEX5.Text.Replace("k", "")

        ElseIf RichTextBoxEX5.Text.Contains("j") Then

            RichTextBoxEX5.Text = RichTextBoxEX5.Text.Replace("j", "")
        ElseIf RichTextBoxEX5.Text.Contains("c") Then                   '全角を記号に交換してもどすロジック

            ' For these letters the caret is saved and then put back one place to the left, to
            ' account for the single character just typed. For example, a caret at 5 after typing
            ' "c" becomes 4, and a caret at 0 (the handler re-entered by the Text assignment below,
            ' when pasted text holds two of these letters) stays 0. The "i", "k" and "j" branches
            ' above leave the caret as it is.
            Dim caret As Integer = RichTextBoxEX5.SelectionStart

            RichTextBoxEX5.Text = RichTextBoxEX5.Text.Replace("c", "")

            ' Math.Max keeps SelectionStart from going negative, which the control would reject
            ' with an exception.
            RichTextBoxEX5.SelectionStart = Math.Max(0, caret - 1)

            RichTextBoxEX5.Focus()

        ElseIf RichTextBoxEX5.Text.Contains("h") Then

            ' Same caret handling as the c branch.
            Dim caret As Integer = RichTextBoxEX5.SelectionStart

            RichTextBoxEX5.Text = RichTextBoxEX5.Text.Replace("h", "")

            RichTextBoxEX5.SelectionStart = Math.Max(0, caret - 1)

            RichTextBoxEX5.Focus()

        ElseIf RichTextBoxEX5.Text.Contains("n") Then

            Dim caret As Integer = RichTextBoxEX5.SelectionStart

            RichTextBoxEX5.Text = RichTextBoxEX5.Text.Replace("n", "")

            RichTextBoxEX5.SelectionStart = Math.Max(0, caret - 1)

            RichTextBoxEX5.Focus()

        ElseIf RichTextBoxEX5.Text.Contains("l") Then

            Dim caret As Integer = RichTextBoxEX5.SelectionStart

            RichTextBoxEX5.Text = RichTextBoxEX5.Text.Replace("l", "")

            RichTextBoxEX5.SelectionStart = Math.Max(0, caret - 1)

            RichTextBoxEX5.Focus()

        End If

    End Sub


    ''' <summary>
    ''' Same scheme as RichTextBoxEX5, but the order here is i, k, j, l, c, h, n. Here l is among
    ''' the letters removed without restoring the caret.
    ''' </summary>
    Private Sub RichTextBoxEX6_TextChanged(sender As Object, e As EventArgs) Handles RichTextBoxEX6.TextChanged

        If RichTextBoxEX6.Text.Contains("i") Then

            RichTextBoxEX6.Text = RichTextBoxEX6.Text.Replace("i", "")

        ElseIf RichTextBoxEX6.Text.Contains("k") Then

            RichTextBoxEX6.Text = RichTextBoxEX6.Text.Replace("k", "")

        ElseIf RichTextBoxEX6.Text.Contains("j") Then

            RichTextBoxEX6.Text = RichTextBoxEX6.Text.Replace("j", "")

        ElseIf RichTextBoxEX6.Text.Contains("l") Then

            RichTextBoxEX6.Text = RichTextBoxEX6.Text.Replace("l", "")

        ElseIf RichTextBoxEX6.Text.Contains("c") Then

            ' Restores the caret one place left of where it was, as in RichTextBoxEX5; for
            ' example, 3 becomes 2.
            Dim caret As Integer = RichTextBoxEX6.SelectionStart

            RichTextBoxEX6.Text = RichTextBoxEX6.Text.Replace("c", "")

            RichTextBoxEX6.SelectionStart = Math.Max(0, caret - 1)

            RichTextBoxEX6.Focus()

        ElseIf RichTextBoxEX6.Text.Contains("h") Then

            Dim caret As Integer = RichTextBoxEX6.SelectionStart

            RichTextBoxEX6.Text = RichTextBoxEX6.Text.Replace("h", "")

            RichTextBoxEX6.SelectionStart = Math.Max(0, caret - 1)

            RichTextBoxEX6.Focus()

        ElseIf RichTextBoxEX6.Text.Contains("n") Then

            Dim caret As Integer = RichTextBoxEX6.SelectionStart

            RichTextBoxEX6.Text = RichTextBoxEX6.Text.Replace("n", "")

            RichTextBoxEX6.SelectionStart = Math.Max(0, caret - 1)

            RichTextBoxEX6.Focus()

        End If


    End Sub


    ''' <summary>
    ''' Only the first set flag in the order Memo, Log, Search gets focus and Hiragana input. With
    ''' only TxFlag set, nothing happens.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        If MemoFlag = 1 Then

            RichTextBoxEX4.Focus()
            RichTextBoxEX4.ImeMode = Windows.Forms.ImeMode.Hiragana

        ElseIf LogFlag = 1 Then

            RichTextBoxEX5.Focus()
            RichTextBoxEX5.ImeMode = Windows.Forms.ImeMode.Hiragana

        ElseIf SerchFlag = 1 Then

            RichTextBoxEX6.Focus()
            RichTextBoxEX6.ImeMode = Windows.Forms.ImeMode.Hiragana

        End If

    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click


        ' Clearing comes before SaveFile, so the memo RTF file is overwritten with empty content.
        RichTextBoxEX4.Text = ""

        RichTextBoxEX4.SaveFile("c:\KKCW\MEMOFILE.rtf", RichTextBoxStreamType.RichText)

        ' Same focus order as Button8 with TxFlag added. The IME is turned off except on
        ' RichTextBox1, which only gets focus.
        If MemoFlag = 1 Then

            RichTextBoxEX4.Focus()
            RichTextBoxEX4.ImeMode = Windows.Forms.ImeMode.Off
        ElseIf LogFlag = 1 Then

            RichTextBoxEX5.Focus()
            RichTextBoxEX5.ImeMode = Windows.Forms.ImeMode.Off


        ElseIf TxFlag = 1 Then

            RichTextBox1.Focus()

        ElseIf SerchFlag = 1 Then

            RichTextBoxEX6.Focus()
            RichTextBoxEX6.ImeMode = Windows.Forms.ImeMode.Off

        End If

    End Sub

    Private Sub NumericUpDown4_ValueChanged_1(sender As Object, e As EventArgs) Handles NumericUpDown4.ValueChanged

        ' The Decimal value is narrowed to Integer. Integer / Integer gives a Double, which is
        ' rounded when stored in DASHHensu. For example, KeySpeed 60 and extend 10 give 600 / 45 =
        ' 13.33, stored as 13.
        extendDASH = NumericUpDown4.Value
        DASHHensu = KeySpeed * extendDASH / 45

        RichTextBox10.Text = DASHHensu.ToString

        ' Keeping the setting in strLine(51) means it is saved the next time the settings file is
        ' rewritten.
        strLine(51) = NumericUpDown4.Value.ToString

    End Sub

    Private Sub NumericUpDown5_ValueChanged_1(sender As Object, e As EventArgs) Handles NumericUpDown5.ValueChanged

        extendOFF = NumericUpDown5.Value
        ' For example, KeySpeed 60 and extendOFF 25 give 60 * 25 / 100 = 15.
        OFFoneHensu = KeySpeed * extendOFF / 100

        RichTextBox11.Text = OFFoneHensu.ToString
        strLine(53) = NumericUpDown5.Value.ToString

    End Sub

    ''' <summary>
    ''' Confines the mouse pointer to the form's screen rectangle, shifted 8 pixels down. Reapplying
    ''' it on each tick makes the clip follow the form when it is moved or resized.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' 領域を設定し Cursor.Clip に代入
        Cursor.Clip = New Rectangle(Location.X, Location.Y + 8,
                                                                  Size.Width, Size.Height)

    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click

        Dim msgRet As Integer

        ' Button2 (No) is the default, so pressing Enter cancels the backup.
        msgRet = _
                MessageBox.Show("手動バックアップを実行しますか ？", "手動バックアップ ", _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)

        If msgRet = DialogResult.No Then

            Exit Sub

        End If

        ' File.Copy does not create folders, so the backup folder must exist first. The True
        ' argument overwrites any earlier backup.
        If Not Directory.Exists("C:\HAND_BACK_UP_CWDATA") Then Directory.CreateDirectory("C:\HAND_BACK_UP_CWDATA")
        System.IO.File.Copy("C:\KKCW\LOGFILE.rtf", "C:\HAND_BACK_UP_CWDATA\LOGFILE.rtf", True)
        System.IO.File.Copy("C:\KKCW\KKDATA.txt", "C:\HAND_BACK_UP_CWDATA\KKDATA.txt", True)
        MsgBox("手動でKKDATAファイルとLOGFILEのバックアップファイルをC:\HAND_BACK_UP_CWDATAに作りました。")

        RichTextBox1.Focus()

    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click

        Dim openERRflag As Integer = 0

        Try

            SerialPort1.Close() ' close first
            ' PortName can only be changed while the port is closed, hence the Close just above.
            SerialPort1.PortName = "COM20"
            SerialPort1.Open()

        Catch ex As Exception

            ' On failure Machine_SEL, strLine and the settings file are left unchanged, so the
            ' previous device stays selected.
            openERRflag = 1

            MsgBox(ex.Message & "ARDUINOが繋がっていないのかも知れません。装置を繋げた後、装置選択ボタン、STARTボタンを押して下さい")

        End Try

        If openERRflag <> 1 Then

            RichTextBox4.Text = " ARDUINO UNO"

            ' Device codes used by these handlers: 1 is the USB device, 2 is COM20, 3 is COM30 and
            ' 4 is COM40. The same code is stored as text in strLine(58).
            Machine_SEL = 2

            If stFLG <> 1 Then
                MsgBox("ARDUINOで電信を送信します")
            End If

            strLine(58) = "2"
            strLine(59) = "0"
            strLine(60) = "0"

            Dim sw As New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
            For i = 1 To LASTLINE

                sw.WriteLine(strLine(i))

            Next i
            sw.Close()

        End If

        stFLG = 0
        openERRflag = 0
        RichTextBox1.Focus()

    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click


        ' TUSBOK of 0 means the USB device library is unavailable, and the device is not touched.
        If TUSBOK = 0 Then

            MsgBox("TUSBはこのパソコンにインストールされておりませんので、使用出来ません")

        Else

            ' Device 0 is closed before it is reopened. This code treats a nonzero return from
            ' Open as failure.
            TUSBSSW.Tusbs01sw_Device_Close(0)
            If (TUSBSSW.Tusbs01sw_Device_Open(0) <> 0) Then

                MsgBox("TUSBの装置が繋がっていないのかも知れません。装置を繋げた後、装置選択ボタン、STARTボタンを押して下さい")

            Else

                RichTextBox4.Text = " TUSB-S01SWAZ"
                Machine_SEL = 1

                If stFLG <> 1 Then
                    MsgBox("TUSBで電信を送信します。")
                End If

                strLine(58) = "1"
                strLine(59) = "0"
                strLine(60) = "0"

                Dim sw As New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
                For i = 1 To LASTLINE
                    sw.WriteLine(strLine(i))
                Next i
                sw.Close()

            End If
        End If


        stFLG = 0
        RichTextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Same flow as Button22, using SerialPort2 on COM30 and device code 3.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click

        Dim openERRflag As Integer = 0

        Try

            SerialPort2.Close() ' close first
            SerialPort2.PortName = "COM30"
            SerialPort2.Open()

        Catch ex As Exception

            openERRflag = 1

            MsgBox(ex.Message & "RS232CAの装置が繋がっていないのかも知れません。装置を繋げた後、装置選択ボタン、STARTボタンを押して下さい")

        End Try

        If openERRflag <> 1 Then


            RichTextBox4.Text = " RS232CA OUT"


            Machine_SEL = 3

            If stFLG <> 1 Then
                MsgBox("RS23CAで電信を送信します。")
            End If


            strLine(58) = "3"
            strLine(59) = "0"
            strLine(60) = "0"

            Dim sw As New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
            For i = 1 To LASTLINE

                sw.WriteLine(strLine(i))

            Next i
            sw.Close()

        End If
        stFLG = 0
        openERRflag = 0
        RichTextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Same flow as Button22, using SerialPort3 on COM40 and device code 4.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click

        Dim openERRflag As Integer = 0

        Try

            SerialPort3.Close() ' close first
            SerialPort3.PortName = "COM40"
            SerialPort3.Open()

        Catch ex As Exception

            openERRflag = 1

            MsgBox(ex.Message & "RS232CBの装置が繋がっていないのかも知れません。装置を繋げた後、装置選択ボタン、STARTボタンを押して下さい")

        End Try

        If openERRflag <> 1 Then

            RichTextBox4.Text = " RS232CB OUT"

            Machine_SEL = 4

            If stFLG <> 1 Then
                MsgBox("RS23CBで電信を送信します。")
            End If

            strLine(58) = "4"
            strLine(59) = "0"
            strLine(60) = "0"

            Dim sw As New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
            For i = 1 To LASTLINE

                sw.WriteLine(strLine(i))

            Next i
            sw.Close()

        End If
        stFLG = 0
        openERRflag = 0
        RichTextBox1.Focus()


    End Sub

    ''' <summary>
    ''' Loads preset 1 from strLine(62) to strLine(64). Setting each Value raises ValueChanged, so
    ''' the NumericUpDown4 and NumericUpDown5 handlers recompute the timings and copy the values
    ''' into strLine(51) and strLine(53).
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click

        Try

            NumericUpDown1.Value = CInt(strLine(62))       ' 左にセットした設定値を入力する

            NumericUpDown4.Value = CInt(strLine(63))

            NumericUpDown5.Value = CInt(strLine(64))

        Catch

            MsgBox("適切なデータが無いので設定できません。Save_１で符号データを保存してから、SET_1で設定します。")

        End Try


        ' Focus order here is Log, Tx, Search, Memo, which differs from Button8 and Button18.
        If LogFlag = 1 Then

            RichTextBoxEX5.Focus()

        ElseIf TxFlag = 1 Then

            RichTextBox1.Focus()

        ElseIf SerchFlag = 1 Then

            RichTextBoxEX6.Focus()

        ElseIf MemoFlag = 1 Then

            RichTextBoxEX4.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same as Button26, using the second preset at strLine(65) to strLine(67).
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click

        Try

            NumericUpDown1.Value = CInt(strLine(65))       ' 左にセットした設定値を入力する

            NumericUpDown4.Value = CInt(strLine(66))

            NumericUpDown5.Value = CInt(strLine(67))

        Catch

            MsgBox("適切なデータが無いので設定できません。Save_１で符号データを保存してから、SET_1で設定します。")

        End Try

        If LogFlag = 1 Then

            RichTextBoxEX5.Focus()

        ElseIf TxFlag = 1 Then

            RichTextBox1.Focus()

        ElseIf SerchFlag = 1 Then

            RichTextBoxEX6.Focus()

        ElseIf MemoFlag = 1 Then

            RichTextBoxEX4.Focus()
        End If

    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click

        ' kn becomes 0 while the worker is keying the character at kn (after START, kn within the
        ' text): the worker adds 1 once it is keyed. Otherwise (before START, or all sent) it is 1.
        If StartBtn = 1 And kn <= Len(RichTextBox3.Text) Then
            kn = 0
        Else
            kn = 1

        End If


        ' Clears both display boxes and the input box, then empties RichTextBox3, the text whose
        ' length kn is compared with above.
        RichTextBox6.Text = ""

        RichTextBox8.Text = ""

        RichTextBox1.Focus()

        RichTextBox1.Text = ""

        RichTextBox1.ImeMode = Windows.Forms.ImeMode.Disable

        RichTextBox3.Focus()
        RichTextBox3.Text = ""

        RichTextBox1.Focus()


    End Sub

    ''' <summary>
    ''' Shows a fixed information message, then returns focus in the same order as Button26.
    ''' </summary>
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click

        Dim Bsyou As String = "2017.04.30"

        MsgBox("バージョンアップ情報" & vbCrLf & vbCrLf & "修正年月日＝" & Bsyou)

        If LogFlag = 1 Then

            RichTextBoxEX5.Focus()

        ElseIf TxFlag = 1 Then

            RichTextBox1.Focus()

        ElseIf SerchFlag = 1 Then

            RichTextBoxEX6.Focus()


        ElseIf MemoFlag = 1 Then

            RichTextBoxEX4.Focus()

        End If


    End Sub

End Class
