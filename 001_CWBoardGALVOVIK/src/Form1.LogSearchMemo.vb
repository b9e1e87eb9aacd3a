' Runs the log, memo and search panes of the main form, plus a tuning toggle and a button that
' restores default keying values. Four integer flags hold the current mode: LogFlag, MemoFlag,
' SerchFlag and TxFlag. Button9, Button16 and Button13 each set one of the first three and clear
' the rest. Search handlers take a term from a selection or from the search box and call
' RichTextBox.Find on the log pane. They either step through hits using the shared SerchPlace
' position or count every hit and report the count in Form5. In log mode, text selected in the
' memo pane is kept in MemoPasteStr and inserted into the log on a right-click, and several
' handlers send synthetic key presses through keybd_event.
Imports System.IO.Ports
Imports System.Runtime.InteropServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Finds one whole-word match per click. Each Find starts at SerchPlace, which is then left one
    ''' past the hit, so repeated clicks walk forward through the log. For example, with log text
    ''' "CQ DE AB" and term "DE", the first click from 0 finds index 3 and sets SerchPlace to 4. The
    ''' next click finds nothing and asks whether to restart.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim sstr As String = ""

        If SerchFlag = 0 Then
            MsgBox("Serch Modeにして下さい")
            GoTo Gout
        End If


        ' The term comes from the first non-empty source in this order: the selection in the log
        ' pane, the selection in RichTextBox3, then the search box RichTextBoxEX6.
        If RichTextBoxEX5.SelectedText <> "" Then
            sstr = RichTextBoxEX5.SelectedText     'リッチテキストボックスの選択された文字列を検索語とする
        ElseIf RichTextBox3.SelectedText <> "" Then
            sstr = RichTextBox3.SelectedText
        ElseIf RichTextBoxEX6.Text <> "" Then
            sstr = RichTextBoxEX6.Text
        End If

        If sstr = "" Then
            MsgBox("Serch Dataを入力して下さい")
            GoTo Gout
        End If

        sstr = sstr.Trim

        ' Find ignores case here because MatchCase is not set. It selects the hit in the log pane
        ' and returns its start index, or -1 when nothing remains between SerchPlace and the end.
        FindNum = RichTextBoxEX5.Find(sstr, SerchPlace, RichTextBoxFinds.WholeWord)
        ' Shows the term, the start position used and the result, for example "DE  0  3".
        RichTextBox19.Text = sstr + "  " & SerchPlace & "  " & FindNum
        RichTextBoxEX5.Focus()


        If FindNum = -1 Then
            Dim ret As Integer = MessageBox.Show("検索対象の文字列はもうありません。再度、同じ検索をしますか", "検索", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Yes rewinds to index 0 and keeps the term, so the next click repeats the same search
            ' from the top.
            If (ret = DialogResult.Yes) Then
                SerchPlace = 0
                RichTextBox19.Text = ""
                FindNum = 0
                RichTextBox3.SelectionLength = 0               'ドラッグ選択した時のテキスト選択色が解ける
                RichTextBoxEX5.SelectionLength = 0
                RichTextBoxEX5.SelectionStart = 0
                GoTo Gout

            ElseIf (ret = DialogResult.No) Then
                ' No also rewinds SerchPlace but ends the search: the caret goes to the end of the
                ' log and the search box is cleared for a new term.
                SerchPlace = 0
                RichTextBoxEX5.SelectionStart = RichTextBoxEX5.Text.Length
                RichTextBox19.Text = ""
                RichTextBox3.SelectionLength = 0               'ドラッグ選択した時のテキスト選択色が解ける
                RichTextBoxEX5.SelectionLength = 0
                FindNum = 0
                sstr = ""
                RichTextBoxEX6.Text = ""
                RichTextBoxEX6.Focus()
                GoTo Gout

            End If
        End If

        SerchPlace = FindNum + 1 'カーソル位置から検索開始
Gout:
    End Sub

    ''' <summary>
    ''' Counts every whole-word, case-insensitive hit in the log. It writes the total and the full
    ''' lines of the first and last hits to Form5.RichTextBox1, then shows Form5 and starts its
    ''' Timer1.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        If SerchFlag = 0 Then
            MsgBox("Serch Modeにして下さい")
            Exit Sub
        End If

        Dim startAt As Integer = 0
        ' hitLine holds the line number of each hit and hitAt its character index; only entries 1
        ' to hitCount are read afterwards.
        Dim hitLine(20000) As Integer
        Dim hitCount As Integer = 0
        Dim hitAt(15000) As Integer

        ' Same source order as Button17_Click, but the term goes into the shared field SerchStr.
        ' Because SerchStr is not reset first, the previous term is reused when no source has
        ' text.
        If RichTextBoxEX5.SelectedText <> "" Then
            SerchStr = RichTextBoxEX5.SelectedText     'リッチテキストボックスの選択された文字列を検索語とする
        ElseIf RichTextBox3.SelectedText <> "" Then
            SerchStr = RichTextBox3.SelectedText
        ElseIf RichTextBoxEX6.Text <> "" Then
            SerchStr = RichTextBoxEX6.Text
        End If

        If SerchStr = "" Then
            MsgBox("Serch Dataを入力して下さい")
            Exit Sub
        End If

        SerchStr = SerchStr.Trim

        If FindLtr(SerchStr, startAt) = -1 Then
            Form5.RichTextBox1.Text = "該当する項目はありません"
        Else
            ' DualFont lets the results box use separate fonts for Latin and Asian text, since the
            ' copied lines may contain both.
            Form5.RichTextBox1.LanguageOption = RichTextBoxLanguageOptions.DualFont
            ' Each pass calls FindLtr twice with the same start, once for the test and once to
            ' store the index, and the next start is one past the hit. With hits at 3 and 20, the
            ' starts go 0, 4, 21, and the third probe returns -1, leaving hitCount at 2.
            Do While FindLtr(SerchStr, startAt) >= 0
                ' Counting starts at index 1, so element 0 stays unused and hitAt, with upper
                ' bound 15000, holds at most 15000 hits.
                hitCount = hitCount + 1
                hitAt(hitCount) = FindLtr(SerchStr, startAt)
                ' The line number from GetLineFromCharIndex indexes the Lines array when the
                ' results are written.
                hitLine(hitCount) = RichTextBoxEX5.GetLineFromCharIndex(hitAt(hitCount))
                startAt = hitAt(hitCount) + 1
            Loop
            Form5.RichTextBox1.Text = "完全一致項目の総回数 ＝" & hitCount & "回 " & vbCrLf
            ' hitLine(1) is the line of the first hit and hitLine(hitCount) the line of the last;
            ' with a single hit both lines are the same.
            Form5.RichTextBox1.AppendText("初回 " & RichTextBoxEX5.Lines(hitLine(1)) & vbCr)
            Form5.RichTextBox1.AppendText("前回 " & RichTextBoxEX5.Lines(hitLine(hitCount)) & vbCr)
        End If
        RichTextBox3.SelectionLength = 0               'ドラッグ選択した時のテキスト選択色が解ける
        RichTextBoxEX5.SelectionLength = 0
        RichTextBoxEX6.Focus()

        ' Form5 is used through its default instance, so each click reuses the same window and
        ' replaces its text.
        Form5.Show()
        Form5.Timer1.Start()

    End Sub
    ''' <summary>
    ''' Whole-word, case-insensitive search of the log pane starting at KNum. It returns the start
    ''' of the match or -1, and as Find does, it leaves the match selected.
    ''' </summary>
    Public Function FindLtr(ByVal RecStr As String, ByVal KNum As Integer) As Integer

        Return RichTextBoxEX5.Find(RecStr, KNum, RichTextBoxFinds.WholeWord)

    End Function

    ''' <summary>
    ''' Switches to log mode. The log pane becomes editable, LogFlag becomes the only mode flag set,
    ''' and the memo pane RichTextBoxEX4 takes the place of RichTextBox3. Both panes turn pale
    ''' turquoise and Button9 is highlighted.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        RichTextBoxEX5.ReadOnly = False
        RichTextBoxEX5.Focus()
        RichTextBoxEX5.ImeMode = Windows.Forms.ImeMode.Off

        LogFlag = 1
        MemoFlag = 0
        SerchFlag = 0
        TxFlag = 0


        ' The caret moves to the end and a line break is added, so the next entry starts on its
        ' own line after the existing log.
        RichTextBoxEX5.SelectionStart = RichTextBoxEX5.TextLength
        RichTextBoxEX5.AppendText(vbCrLf)
        RichTextBoxEX5.Focus()
        RichTextBox3.Hide()
        RichTextBoxEX4.Show()
        RichTextBoxEX4.BackColor = Color.PaleTurquoise
        RichTextBoxEX5.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.Cyan
        Button6.BackColor = Color.LightGray
        Button16.BackColor = Color.LightGray
        Button13.BackColor = Color.LightGray
        RichTextBoxEX6.Text = ""

        If My.Computer.Keyboard.CapsLock = False Then
            ' Flag 2 marks a key release; this runs only while Caps Lock is off, so log entries
            ' are typed in capitals.
            keybd_event(Keys.CapsLock, 0, 0, 0)
            keybd_event(Keys.CapsLock, 0, 2, 0)
        End If


    End Sub

    ''' <summary>
    ''' TuneFlag counts clicks, and its parity is the state: odd means tuning on, even means off.
    ''' From 0, the first click makes it 1 and turns tuning on, and the second makes it 2 and turns
    ''' it off. For a Machine_SEL value outside 1 to 4, the counter still advances but nothing is
    ''' output and the button keeps its text.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        TuneFlag = TuneFlag + 1

        If TuneFlag Mod 2 = 1 Then

            Select Case Machine_SEL

                ' Machine_SEL picks the output. 1 uses Tusbs01sw_Out with 1 or 0. 2 writes the
                ' character "1" or "0" to SerialPort1. 3 and 4 raise or drop DTR on SerialPort2 or
                ' SerialPort3.
                Case 1
                    TUSBSSW.Tusbs01sw_Out(0, 1)
                    Button14.Text = "TuneOFF"
                    Button14.BackColor = Color.Crimson

                Case 2
                    SerialPort1.Write("1")
                    Button14.Text = "TuneOFF"
                    Button14.BackColor = Color.Crimson

                Case 3
                    SerialPort2.DtrEnable = True
                    Button14.Text = "TuneOFF"
                    Button14.BackColor = Color.Crimson

                Case 4
                    SerialPort3.DtrEnable = True
                    Button14.Text = "TuneOFF"
                    Button14.BackColor = Color.Crimson

            End Select

        ElseIf TuneFlag Mod 2 = 0 Then

            Select Case Machine_SEL

                Case 1
                    TUSBSSW.Tusbs01sw_Out(0, 0)
                    Button14.Text = "TuneON"
                    Button14.BackColor = Color.LightGray

                Case 2
                    SerialPort1.Write("0")
                    Button14.Text = "TuneON"
                    Button14.BackColor = Color.LightGray

                Case 3
                    SerialPort2.DtrEnable = False
                    Button14.Text = "TuneON"
                    Button14.BackColor = Color.LightGray

                Case 4
                    SerialPort3.DtrEnable = False
                    Button14.Text = "TuneON"
                    Button14.BackColor = Color.LightGray

            End Select

        End If

        RichTextBox1.Focus()

    End Sub

    ''' <summary>
    ''' One focus guard shared by the listed buttons: until StartBtn is nonzero, focus is moved to
    ''' RichTextBox1 and a start prompt is shown.
    ''' </summary>
    Private Sub Button15_GotFocus(sender As Object, e As EventArgs) Handles Button1.GotFocus, Button18.GotFocus, Button15.GotFocus, Button17.GotFocus, _
        Button16.GotFocus, Button14.GotFocus, Button13.GotFocus, Button10.GotFocus, Button9.GotFocus, Button8.GotFocus, _
        Button7.GotFocus, Button6.GotFocus, Button5.GotFocus, Button29.GotFocus, Button28.GotFocus, Button27.GotFocus, _
        Button26.GotFocus, Button20.GotFocus, Button2.GotFocus, Button19.GotFocus, Button12.GotFocus
        If StartBtn = 0 Then
            RichTextBox1.Focus()
            MsgBox("プログラムがスタートしていません。" & vbCrLf & "スタートボタンを押してください")
        End If
    End Sub


    ''' <summary>
    ''' Appends a timestamp to the minute, followed by " ST ", to the end of the pane for the
    ''' current mode; memo mode is checked before log mode. A press and release of Keys.XButton1 is
    ''' then sent through keybd_event.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click

        If MemoFlag = 1 Then
            RichTextBoxEX4.Focus()
            RichTextBoxEX4.ImeMode = Windows.Forms.ImeMode.Off
            ' The "/" in this custom format is replaced by the current culture's date separator.
            RichTextBoxEX4.AppendText(Now.ToString("yyyy/MM/dd HH:mm").Trim & " ST ")
            keybd_event(Keys.XButton1, 0, 0, 0)
            keybd_event(Keys.XButton1, 0, 2, 0)

        ElseIf LogFlag = 1 Then
            RichTextBoxEX5.Focus()
            RichTextBoxEX5.ImeMode = Windows.Forms.ImeMode.Off
            RichTextBoxEX5.AppendText(Now.ToString("yyyy/MM/dd HH:mm").Trim & " ST ")
            keybd_event(Keys.XButton1, 0, 0, 0)
            keybd_event(Keys.XButton1, 0, 2, 0)

        ElseIf TxFlag = 1 Then        'スタートマクロを入れている時、スタートマクロを入れてからの第二回再生時にフォーカスを外している
            RichTextBox1.Focus()      'ので送信中でも使えるモードではフォーカスを戻しておく

        ElseIf SerchFlag = 1 Then
            '　送信画面で動作確認する時、チェックが外れないようにするためのもの
        End If

    End Sub

    Private Sub RichTextBoxEX6_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBoxEX6.KeyDown

        ' Whenever Alt or the left Windows key goes down, a press and then a release of
        ' Keys.XButton1 is sent as well.
        If e.KeyCode = Keys.Menu Then
            keybd_event(Keys.XButton1, 0, 0, 0)
            keybd_event(Keys.XButton1, 0, 2, 0)
        ElseIf e.KeyCode = Keys.LWin Then
            keybd_event(Keys.XButton1, 0, 0, 0)
            keybd_event(Keys.XButton1, 0, 2, 0)
        End If

    End Sub


    ''' <summary>
    ''' Switches to search mode. Trailing whitespace is cut from the log, the log becomes read-only,
    ''' and RichTextBox3 replaces the memo pane, with both panes in beige. The log is saved as RTF
    ''' before SerchFlag becomes the only mode flag set.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        RichTextBoxEX5.Text = RichTextBoxEX5.Text.TrimEnd()
        RichTextBoxEX5.ReadOnly = True
        RichTextBoxEX4.Hide()
        RichTextBox3.Show()
        RichTextBox3.BackColor = Color.Beige
        RichTextBoxEX5.BackColor = Color.Beige
        ' Static creates the font once for this method and reuses it on later clicks.
        Static boldFont As New Font("ＭＳ 明朝", 12, FontStyle.Bold)      '検索結果出力時のフォント設定
        RichTextBoxEX5.Font = boldFont
        ' Saving after the font change means the file holds the log in the bold 12-point face.
        ' SaveFile throws if the folder in the fixed path does not exist.
        RichTextBoxEX5.SaveFile("c:\KKCW\LOGFILE.rtf", RichTextBoxStreamType.RichText)
        SerchFlag = 1
        LogFlag = 0
        TxFlag = 0
        MemoFlag = 0
        RichTextBoxEX6.Focus()
        Button13.BackColor = Color.Cyan
        Button6.BackColor = Color.LightGray
        Button9.BackColor = Color.LightGray
        Button16.BackColor = Color.LightGray

        If My.Computer.Keyboard.CapsLock = False Then
            keybd_event(Keys.CapsLock, 0, 0, 0)
            keybd_event(Keys.CapsLock, 0, 2, 0)
        End If

        ' The caret goes to the end of the search box, so typing extends any term already there.
        RichTextBoxEX6.SelectionStart = RichTextBoxEX6.TextLength
        RichTextBoxEX6.Focus()
        RichTextBoxEX6.Focus()
        RichTextBoxEX6.ImeMode = Windows.Forms.ImeMode.Off

    End Sub

    ''' <summary>
    ''' Releasing the mouse after dragging in RichTextBox3 copies the trimmed selection into the
    ''' search box, but only in search mode. Outside search mode the selection is dropped after a
    ''' message.
    ''' </summary>
    Private Sub RichTextBox3_MouseUp(sender As Object, e As MouseEventArgs) Handles RichTextBox3.MouseUp

        If StartBtn = 0 Then
            RichTextBox1.Focus()
            MsgBox("プログラムがスタートしていません。" & vbCrLf & "スタートボタンを押してください")
            Exit Sub
        End If

        If SerchFlag = 0 Then
            MsgBox("Serch Modeの時、有効な操作です")
            RichTextBox3.SelectionLength = 0
            Exit Sub
        End If

        RichTextBoxEX6.Text = RichTextBox3.SelectedText.Trim
        RichTextBoxEX6.Focus()

    End Sub

    ''' <summary>
    ''' Same Alt and left Windows handling as RichTextBoxEX6_KeyDown, for the log pane.
    ''' </summary>
    Private Sub RichTextBoxEX5_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBoxEX5.KeyDown

        If e.KeyCode = Keys.Menu Then
            keybd_event(Keys.XButton1, 0, 0, 0)
            keybd_event(Keys.XButton1, 0, 2, 0)
        ElseIf e.KeyCode = Keys.LWin Then
            keybd_event(Keys.XButton1, 0, 0, 0)
            keybd_event(Keys.XButton1, 0, 2, 0)
        End If

    End Sub

    ''' <summary>
    ''' The mode checks below are separate Ifs. Transmit mode clears the selection, log mode pastes
    ''' memo text on a right-click, memo mode sends focus back to the memo pane, and search mode
    ''' copies the trimmed selection into the search box.
    ''' </summary>
    Private Sub RichTextBoxEX5_MouseUp(sender As Object, e As MouseEventArgs) Handles RichTextBoxEX5.MouseUp

        If TxFlag = 1 Then
            MsgBox("現在、送信モードなので有効な操作ではありません")
            RichTextBoxEX5.SelectionLength = 0
            RichTextBox1.Focus()
        End If

        If LogFlag = 1 Then
            If e.Button = Windows.Forms.MouseButtons.Right Then   '右クリックでテキストを出力に貼り付ける
                RichTextBoxEX4.SelectionLength = 0
                RichTextBoxEX5.Focus()
                ' MemoPasteStr is filled by RichTextBoxEX4_MouseUp in log mode; when it is empty,
                ' nothing is inserted.
                If MemoPasteStr = "" Then
                    GoTo SkipInsert
                End If
                ' Replacing Text resets the caret, so its position is saved first and restored
                ' after the inserted text. For example, a caret at 10 with a 5-character memo ends
                ' at 15.
                Dim caret As Integer = RichTextBoxEX5.SelectionStart
                RichTextBoxEX5.Text = RichTextBoxEX5.Text.Insert(caret, MemoPasteStr)
                RichTextBoxEX5.ImeMode = Windows.Forms.ImeMode.Off
                RichTextBoxEX5.SelectionStart = caret + MemoPasteStr.Length
                RichTextBoxEX5.Focus()

SkipInsert:
            End If
        End If

        If MemoFlag = 1 Then
            RichTextBoxEX5.SelectionLength = 0
            RichTextBoxEX4.Focus()
        End If

        If SerchFlag = 1 Then
            RichTextBoxEX6.Text = RichTextBoxEX5.SelectedText.Trim
            RichTextBoxEX6.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Partial-match counterpart of Button17_Click. It steps through hits and shows the restart
    ''' prompt the same way, but RichTextBoxFinds.None also matches inside longer words and still
    ''' ignores case. It shares SerchPlace with Button17_Click, so alternating the two buttons
    ''' continues from the same position.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Dim sstr As String = ""

        If SerchFlag = 0 Then
            MsgBox("Serch Modeにして下さい")
            GoTo Gout19
        End If


        If RichTextBoxEX5.SelectedText <> "" Then
            sstr = RichTextBoxEX5.SelectedText
        ElseIf RichTextBox3.SelectedText <> "" Then
            sstr = RichTextBox3.SelectedText
        ElseIf RichTextBoxEX6.Text <> "" Then
            sstr = RichTextBoxEX6.Text
        End If

        If sstr = "" Then
            MsgBox("Serch Dataを入力して下さい")
            GoTo Gout19
        End If

        sstr = sstr.Trim

        ' For example, "DE" in "CQ DEAR" is found at 3 here, while the whole-word search in
        ' Button17_Click returns -1.
        FindNum = RichTextBoxEX5.Find(sstr, SerchPlace, RichTextBoxFinds.None)
        RichTextBox19.Text = sstr + "  " & SerchPlace & "  " & FindNum
        RichTextBoxEX5.Focus()


        If FindNum = -1 Then
            Dim ret As Integer = MessageBox.Show("検索対象の文字列はもうありません。再度、同じ検索をしますか", "検索", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (ret = DialogResult.Yes) Then
                SerchPlace = 0
                RichTextBox19.Text = ""
                FindNum = 0
                RichTextBox3.SelectionLength = 0               'ドラッグ選択した時のテキスト選択色が解ける
                RichTextBoxEX5.SelectionLength = 0
                RichTextBoxEX5.SelectionStart = 0
                GoTo Gout19

            ElseIf (ret = DialogResult.No) Then
                SerchPlace = 0
                RichTextBoxEX5.SelectionStart = RichTextBoxEX5.Text.Length
                RichTextBox19.Text = ""
                RichTextBox3.SelectionLength = 0               'ドラッグ選択した時のテキスト選択色が解ける
                RichTextBoxEX5.SelectionLength = 0
                FindNum = 0
                sstr = ""
                RichTextBoxEX6.Text = ""
                RichTextBoxEX6.Focus()
                GoTo Gout19

            End If
        End If

        SerchPlace = FindNum + 1 'カーソル位置から検索開始


Gout19:

    End Sub

    ''' <summary>
    ''' Partial-match counterpart of Button12_Click: it counts occurrences inside longer words too
    ''' and reports the same three lines in Form5.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        If SerchFlag = 0 Then
            MsgBox("Serch Modeにして下さい")
            Exit Sub
        End If

        Dim startAt As Integer = 0
        Dim hitLine(20000) As Integer
        Dim hitCount As Integer = 0
        ' Both arrays here have an upper bound of 20000, and slot 0 is left unused.
        Dim hitAt(20000) As Integer

        If RichTextBoxEX5.SelectedText <> "" Then
            SerchStr = RichTextBoxEX5.SelectedText
        ElseIf RichTextBox3.SelectedText <> "" Then
            SerchStr = RichTextBox3.SelectedText
        ElseIf RichTextBoxEX6.Text <> "" Then
            SerchStr = RichTextBoxEX6.Text
        End If

        If SerchStr = "" Then
            MsgBox("Serch Dataを入力して下さい")
            Exit Sub
        End If

        SerchStr = SerchStr.Trim

        If NFindLtr(SerchStr, startAt) = -1 Then
            Form5.RichTextBox1.Text = "該当する項目はありません"
        Else
            Form5.RichTextBox1.LanguageOption = RichTextBoxLanguageOptions.DualFont
            ' Starting each probe one past the previous hit makes overlapping hits count
            ' separately. Searching "AAA" for "AA" hits at 0 and 1, giving a total of 2.
            Do While NFindLtr(SerchStr, startAt) >= 0
                hitCount = hitCount + 1
                hitAt(hitCount) = NFindLtr(SerchStr, startAt)
                hitLine(hitCount) = RichTextBoxEX5.GetLineFromCharIndex(hitAt(hitCount))
                startAt = hitAt(hitCount) + 1
            Loop
            Form5.RichTextBox1.Text = "部分一致項目の総回数 ＝" & hitCount & "回 " & vbCrLf
            Form5.RichTextBox1.AppendText("初回 " & RichTextBoxEX5.Lines(hitLine(1)) & vbCr)
            Form5.RichTextBox1.AppendText("前回 " & RichTextBoxEX5.Lines(hitLine(hitCount)) & vbCr)
        End If
        RichTextBox3.SelectionLength = 0               'ドラッグ選択した時のテキスト選択色が解ける
        RichTextBoxEX5.SelectionLength = 0
        RichTextBoxEX6.Focus()

        Form5.Show()
        Form5.Timer1.Start()

    End Sub
    ''' <summary>
    ''' Partial, case-insensitive search of the log pane starting at KNum. It returns the start
    ''' index or -1 and leaves the hit selected.
    ''' </summary>
    Public Function NFindLtr(ByVal RecStr As String, ByVal KNum As Integer) As Integer

        Return RichTextBoxEX5.Find(RecStr, KNum, RichTextBoxFinds.None)
    End Function

    ''' <summary>
    ''' Switches to memo mode. The log is trimmed and made editable, MemoFlag becomes the only mode
    ''' flag set, and the memo pane is shown in light sky blue with the bold font. The search box is
    ''' also cleared.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click

        RichTextBoxEX5.Text = RichTextBoxEX5.Text.TrimEnd()
        RichTextBoxEX5.ReadOnly = False
        MemoFlag = 1
        TxFlag = 0
        LogFlag = 0
        SerchFlag = 0
        RichTextBoxEX4.Focus()
        RichTextBoxEX4.SelectionStart = RichTextBoxEX4.TextLength

        RichTextBoxEX4.Focus()

        RichTextBox3.Hide()
        RichTextBoxEX4.Show()
        RichTextBoxEX4.Focus()
        RichTextBoxEX4.BackColor = Color.LightSkyBlue
        RichTextBoxEX5.BackColor = Color.LightSkyBlue
        Button16.BackColor = Color.Cyan
        Button6.BackColor = Color.LightGray
        Button9.BackColor = Color.LightGray
        Button13.BackColor = Color.LightGray
        RichTextBoxEX6.Text = ""

        If My.Computer.Keyboard.CapsLock = False Then
            keybd_event(Keys.CapsLock, 0, 0, 0)
            keybd_event(Keys.CapsLock, 0, 2, 0)
        End If

        RichTextBoxEX4.Focus()

        ' This Static font belongs to this method alone; Button13_Click keeps its own instance.
        Static boldFont As New Font("ＭＳ 明朝", 12, FontStyle.Bold)      '検索結果出力時のフォント設定
        RichTextBoxEX4.Font = boldFont
        RichTextBoxEX4.ImeMode = Windows.Forms.ImeMode.Off
        RichTextBoxEX4.Focus()
    End Sub

    ''' <summary>
    ''' A click on the log pane only warns: before start it sends focus to RichTextBox1, and in memo
    ''' mode it reports the click as invalid.
    ''' </summary>
    Private Sub RichTextBoxEX5_Click(sender As Object, e As EventArgs) Handles RichTextBoxEX5.Click

        If StartBtn = 0 Then
            RichTextBox1.Focus()
            MsgBox("プログラムがスタートしていません。" & vbCrLf & "スタートボタンを押してください")
            Exit Sub
        End If

        If (MemoFlag = 1) Then
            MsgBox("メモモードなので、無効な操作です。")
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Same Alt and left Windows handling as the other two panes, for the memo pane.
    ''' </summary>
    Private Sub RichTextBoxEX4_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBoxEX4.KeyDown
        If e.KeyCode = Keys.Menu Then
            keybd_event(Keys.XButton1, 0, 0, 0)
            keybd_event(Keys.XButton1, 0, 2, 0)
        ElseIf e.KeyCode = Keys.LWin Then
            keybd_event(Keys.XButton1, 0, 0, 0)
            keybd_event(Keys.XButton1, 0, 2, 0)
        End If

    End Sub

    ''' <summary>
    ''' In log mode, releasing the mouse here stores the trimmed selection for the log pane's
    ''' right-click paste. A release with nothing selected empties MemoPasteStr, so the next paste
    ''' does nothing.
    ''' </summary>
    Private Sub RichTextBoxEX4_MouseUp(sender As Object, e As MouseEventArgs) Handles RichTextBoxEX4.MouseUp
        If LogFlag = 1 Then
            MemoPasteStr = RichTextBoxEX4.SelectedText.Trim    'ログに登録するメモのテキスト切り取り
        End If


    End Sub

    ''' <summary>
    ''' Resets keying after a confirmation whose default button is No. The derived values are
    ''' DASHHensu = 45 × 135 / 45 = 135 and OFFoneHensu = 45 × 100 / 100 = 45, giving the 1:3
    ''' dot-to-dash ratio named in the prompt.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Dim ret As Integer = MessageBox.Show("標準の速度と１：３の比を設定しますか？　それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "標準の設定にしますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If (ret = DialogResult.No) Then
            Exit Sub
        End If

        NumericUpDown1.Value = 45
        KeySpeed = 45
        DOTHensu = KeySpeed
        NumericUpDown4.Value = 135
        extendDASH = NumericUpDown4.Value
        DASHHensu = KeySpeed * extendDASH / 45
        NumericUpDown5.Value = 100
        extendOFF = NumericUpDown5.Value
        OFFoneHensu = KeySpeed * extendOFF / 100

        ' Focus returns to the pane of the active mode, checked in the order log, transmit,
        ' search, memo; with no flag set nothing is refocused.
        If LogFlag = 1 Then
            RichTextBoxEX5.Focus()
            Exit Sub
        End If

        If TxFlag = 1 Then
            RichTextBox1.Focus()
            Exit Sub
        End If

        If SerchFlag = 1 Then
            RichTextBoxEX6.Focus()
            Exit Sub
        End If

        If MemoFlag = 1 Then
            RichTextBoxEX4.Focus()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Keeps the listed text boxes from holding focus. Before start, focus goes to RichTextBox1;
    ''' after that, it goes to the pane of the active mode in the order log, transmit, search, memo.
    ''' </summary>
    Private Sub TextBox1_GotFocus(sender As Object, e As EventArgs) Handles TextBox1.GotFocus, TextBox2.GotFocus, TextBox3.GotFocus, TextBox4.GotFocus, _
        TextBox6.GotFocus, TextBox7.GotFocus, TextBox9.GotFocus, TextBox10.GotFocus

        If (StartBtn = 0) Then
            RichTextBox1.Focus()
            Exit Sub
        End If

        If LogFlag = 1 Then
            RichTextBoxEX5.Focus()
            Exit Sub
        End If

        If TxFlag = 1 Then
            RichTextBox1.Focus()
            Exit Sub
        End If

        If SerchFlag = 1 Then
            RichTextBoxEX6.Focus()
            Exit Sub
        End If

        If MemoFlag = 1 Then
            RichTextBoxEX4.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Removes some lowercase letters from the memo pane as soon as they appear; Replace is
    ''' case-sensitive, so capitals stay. Each call removes only the first letter it finds, in the
    ''' order i, k, l, c, j, h, n. Assigning Text raises TextChanged again, so the next letter is
    ''' removed on that nested call until none are left.
    ''' </summary>
    Private Sub RichTextBoxEX4_TextChanged(sender As Object, e As EventArgs) Handles RichTextBoxEX4.TextChanged

        Dim caret As Integer

        If RichTextBoxEX4.Text.Contains("i") = True Then
            RichTextBoxEX4.Text = RichTextBoxEX4.Text.Replace("i", "")
        ElseIf RichTextBoxEX4.Text.Contains("k") = True Then
            RichTextBoxEX4.Text = RichTextBoxEX4.Text.Replace("k", "")
        ElseIf RichTextBoxEX4.Text.Contains("l") = True Then
            RichTextBoxEX4.Text = RichTextBoxEX4.Text.Replace("l", "")
        ElseIf RichTextBoxEX4.Text.Contains("c") = True Then
            ' For c, h and n the caret is set one before its old position, and Math.Max keeps it
            ' at 0 or above. Typing "c" after "AB" leaves the caret at 3; removing the letter
            ' gives "AB" with the caret at 2, where the letter stood.
            caret = RichTextBoxEX4.SelectionStart
            RichTextBoxEX4.Text = RichTextBoxEX4.Text.Replace("c", "")
            RichTextBoxEX4.SelectionStart = Math.Max(0, caret - 1)
            RichTextBoxEX4.Focus()
        ElseIf RichTextBoxEX4.Text.Contains("j") = True Then
            RichTextBoxEX4.Text = RichTextBoxEX4.Text.Replace("j", "")
            ' For j the caret goes to the end of the text instead.
            RichTextBoxEX4.SelectionStart = RichTextBoxEX4.TextLength
            RichTextBoxEX4.Focus()
        ElseIf RichTextBoxEX4.Text.Contains("h") = True Then
            caret = RichTextBoxEX4.SelectionStart
            RichTextBoxEX4.Text = RichTextBoxEX4.Text.Replace("h", "")
            RichTextBoxEX4.SelectionStart = Math.Max(0, caret - 1)
            RichTextBoxEX4.Focus()
        ElseIf RichTextBoxEX4.Text.Contains("n") = True Then
            caret = RichTextBoxEX4.SelectionStart
            RichTextBoxEX4.Text = RichTextBoxEX4.Text.Replace("n", "")
            RichTextBoxEX4.SelectionStart = Math.Max(0, caret - 1)
        End If
    End Sub

End Class
