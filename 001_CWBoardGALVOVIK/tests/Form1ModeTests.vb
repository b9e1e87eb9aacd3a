''' <summary>
''' Drives the log, search, memo and TX modes of the default Form1 through its buttons. It checks
''' the four mode flags, which pane is visible, the read-only state, and what lands in LOGFILE.rtf,
''' MEMOFILE.rtf and KKDATA.txt under C:\KKCW. It also covers search stepping and counts, clear,
''' tune, the standard setting, presets saved through Form4, backups, help, and the End button with
''' its start-first rule. A test that presses a button which asks a question queues a DialogResult
''' in Answers first, then checks the message texts gathered in Shown. Saved files are compared as
''' plain text or byte for byte.
''' </summary>
Public Class Form1ModeTests

    Private Shared Function Flags() As String
        ' Digits in the order TxFlag, LogFlag, MemoFlag, SerchFlag, so "0100" is log mode alone
        ' and "0001" is search mode alone.
        Return $"{TxFlag}{LogFlag}{MemoFlag}{SerchFlag}"
    End Function

    ''' <summary>Text of a saved .rtf file as a RichTextBox reads it back.</summary>
    Private Shared Function Saved(ByVal file As String) As String
        Using r As New RichTextBox
            ' A RichTextBox reads the RTF so that only the text is checked, not the formatting;
            ' Trim drops surrounding line breaks.
            r.LoadFile(file, RichTextBoxStreamType.RichText)
            Return r.Text.Trim()
        End Using
    End Function

    ''' <summary>Types each character at the caret, as a key press does.</summary>
    Private Shared Sub Type(ByVal box As RichTextBox, ByVal s As String)
        For Each ch In s
            ' Each character is a separate edit followed by Pump, so handlers that react to every
            ' change see one character at a time, unlike text set in a single edit.
            box.SelectedText = ch.ToString()
            Pump(10)
        Next
    End Sub

    Private Shared Function Same(ByVal a As String, ByVal b As String) As Boolean
        ' Backups are checked as exact byte copies of their source files.
        Return File.ReadAllBytes(a).SequenceEqual(File.ReadAllBytes(b))
    End Function

    <Fact>
    Public Sub ModesSetTheirFlagAndPaneAndSaveTheLog()
        OnUi(Sub()
                 Dim f = MainForm()
                 f.Button9.PerformClick()
                 Assert.Equal("0100", Flags())
                 Assert.True(f.RichTextBoxEX4.Visible) : Assert.False(f.RichTextBox3.Visible)
                 Type(f.RichTextBoxEX5, "CQ DE JA1")
                 ' Leaving log mode for search saves the log to LOGFILE.rtf; search mode shows
                 ' RichTextBox3 and makes the log box read-only.
                 f.Button13.PerformClick()
                 Assert.Equal("0001", Flags())
                 Assert.True(f.RichTextBox3.Visible) : Assert.False(f.RichTextBoxEX4.Visible)
                 Assert.True(f.RichTextBoxEX5.ReadOnly)
                 Assert.Equal("CQ DE JA1", Saved("C:\KKCW\LOGFILE.rtf"))
                 f.Button16.PerformClick()
                 Assert.Equal("0010", Flags())
                 Assert.True(f.RichTextBoxEX4.Visible) : Assert.False(f.RichTextBox3.Visible)
                 Assert.False(f.RichTextBoxEX5.ReadOnly)
                 f.Button9.PerformClick()
                 Type(f.RichTextBoxEX5, "UR 599")
                 ' Entering TX mode saves the log again, and the file then holds both typed lines.
                 f.Button6.PerformClick()
                 Assert.Equal("1000", Flags())
                 Assert.True(f.RichTextBox3.Visible) : Assert.False(f.RichTextBoxEX4.Visible)
                 Assert.Matches("^CQ DE JA1\s+UR 599$", Saved("C:\KKCW\LOGFILE.rtf"))
             End Sub)
    End Sub

    <Fact>
    Public Sub StampGoesToTheLogInLogMode()
        OnUi(Sub()
                 Dim f = MainForm()
                 f.Button9.PerformClick()
                 ' In log mode Button15 appends a date, a time and " ST " to the log box only.
                 f.Button15.PerformClick()
                 Assert.Matches("\d{4}/\d\d/\d\d \d\d:\d\d ST $", f.RichTextBoxEX5.Text)
                 Assert.Equal("", f.RichTextBoxEX4.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub FindNextWholeWordThenPartialAsksWhenNoneLeft()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' In "CQ CQ CQX" the matches start at 0, 3 and 6, and SerchPlace reports them one
                 ' higher, as 1, 4 and 7; only the first two are whole words.
                 f.RichTextBoxEX5.Text = "CQ CQ CQX"
                 f.Button13.PerformClick()
                 f.RichTextBoxEX6.Text = "CQ"
                 Dim places As New List(Of Integer)
                 Answers.Enqueue(DialogResult.Yes)
                 ' Button17 steps through whole words (1, then 4); when none is left the Yes
                 ' answer sets SerchPlace to 0 and keeps the search word.
                 For n = 1 To 3 : f.Button17.PerformClick() : places.Add(SerchPlace) : Next
                 Assert.Equal({1, 4, 0}, places)
                 Assert.Equal("CQ", f.RichTextBoxEX6.Text)
                 places.Clear()
                 Answers.Enqueue(DialogResult.No)
                 ' Button19 steps through partial matches, so CQX at 7 counts too; the No answer
                 ' sets SerchPlace to 0 and clears the search box.
                 For n = 1 To 4 : f.Button19.PerformClick() : places.Add(SerchPlace) : Next
                 Assert.Equal({1, 4, 7, 0}, places)
                 Assert.Equal("", f.RichTextBoxEX6.Text)
                 Assert.Equal(2, Shown.Count)
                 Assert.All(Shown, Sub(s) Assert.StartsWith("検索対象の文字列はもうありません", s))
             End Sub)
    End Sub

    <Fact>
    Public Sub CountsShowInForm5OnlyInSearchMode()
        OnUi(Sub()
                 Dim f = MainForm()
                 f.RichTextBoxEX5.Text = "CQ CQ CQX"
                 f.RichTextBoxEX6.Text = "CQ"
                 ' Outside search mode both count buttons only show a message asking for search
                 ' mode, and Form5 stays hidden.
                 f.Button12.PerformClick()
                 f.Button20.PerformClick()
                 Assert.Equal({"Serch Modeにして下さい", "Serch Modeにして下さい"}, Shown)
                 Assert.False(Forms.Form5.Visible)
                 f.Button13.PerformClick()
                 f.RichTextBoxEX6.Text = "CQ"
                 ' In search mode Button12 counts whole-word matches (2 here) and Button20 counts
                 ' partial ones (3), writing into Form5's box.
                 f.Button12.PerformClick()
                 Assert.True(Forms.Form5.Visible)
                 Assert.StartsWith("完全一致項目の総回数 ＝2回", Forms.Form5.RichTextBox1.Text)
                 f.Button20.PerformClick()
                 Assert.StartsWith("部分一致項目の総回数 ＝3回", Forms.Form5.RichTextBox1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub LogAndMemoDropTheHotKeyLetters()
        OnUi(Sub()
                 Dim f = MainForm()
                 f.Button9.PerformClick()
                 ' In log mode the lowercase c, h, n, l, i, k and j are dropped as typed, leaving
                 ' RSTUV; EndsWith allows for text already in the log box.
                 Type(f.RichTextBoxEX5, "RcShTnUlVikj")
                 Assert.EndsWith("RSTUV", f.RichTextBoxEX5.Text)
                 ' Text pasted at the end with two of the letters that put the caret back.
                 f.RichTextBoxEX5.SelectionStart = f.RichTextBoxEX5.TextLength
                 f.RichTextBoxEX5.SelectedText = "WcXhY"
                 ' Both letters are removed from the one-edit text as well, so the log ends in
                 ' RSTUVWXY.
                 Assert.EndsWith("RSTUVWXY", f.RichTextBoxEX5.Text)
                 f.Button16.PerformClick()
                 ' The memo box drops the same letters, whether typed or set in one edit, and the
                 ' search box drops c and h too.
                 Type(f.RichTextBoxEX4, "RcShTnUjVikl")
                 Assert.Equal("RSTUV", f.RichTextBoxEX4.Text)
                 f.RichTextBoxEX4.SelectionStart = f.RichTextBoxEX4.TextLength
                 f.RichTextBoxEX4.SelectedText = "WcXhY"
                 Assert.Equal("RSTUVWXY", f.RichTextBoxEX4.Text)
                 f.Button13.PerformClick()
                 f.RichTextBoxEX6.SelectedText = "WcXhY"
                 Assert.Equal("WXY", f.RichTextBoxEX6.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub MemoClearSavesAnEmptyMemo()
        OnUi(Sub()
                 ' A minimal RTF file is written before the form is made, and the next check shows
                 ' the form loads it into the memo box.
                 File.WriteAllText("C:\KKCW\MEMOFILE.rtf", "{\rtf1 OLD MEMO}")
                 Dim f = MainForm()
                 Assert.Equal("OLD MEMO", f.RichTextBoxEX4.Text)
                 ' Button18 empties the memo box and saves the empty memo over the file.
                 f.Button18.PerformClick()
                 Assert.Equal("", f.RichTextBoxEX4.Text)
                 Assert.Equal("", Saved("C:\KKCW\MEMOFILE.rtf"))
             End Sub)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBufferAndSendingGoesOn()
        OnUi(Sub()
                 Dim f = MainForm()
                 Press(f.RichTextBox1, Keys.C)
                 ' Button28 empties the send buffer holding the keyed C.
                 f.Button28.PerformClick()
                 Assert.Equal("", f.RichTextBox3.Text)
                 Started(f)
                 ' Pumps until kn has passed the buffer length, by which time TUSBSSW.Record holds
                 ' output.
                 Pump(8000, Function() kn > f.RichTextBox3.TextLength)
                 Assert.NotEmpty(TUSBSSW.Record)
                 ' Clearing while sending empties the buffer again and leaves kn at 1.
                 f.Button28.PerformClick()
                 Pump(100)
                 Pump(300)
                 Assert.Equal("", f.RichTextBox3.Text)
                 Assert.Equal(1, kn)
             End Sub)
    End Sub

    <Fact>
    Public Sub TuneSwitchesTheKeyOnThenOff()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' Each press flips the button text and records a key state: 1 on TuneON, then 0
                 ' on TuneOFF.
                 f.Button14.PerformClick()
                 Assert.Equal("TuneOFF", f.Button14.Text)
                 f.Button14.PerformClick()
                 Assert.Equal("TuneON", f.Button14.Text)
                 Assert.Equal({1, 0}, TUSBSSW.Record.Select(Function(r) r.Key))
             End Sub)
    End Sub

    <Fact>
    Public Sub StandardSettingOnlyOnYes()
        OnUi(Sub()
                 Dim f = MainForm()
                 f.NumericUpDown1.Value = 60 : f.NumericUpDown4.Value = 150 : f.NumericUpDown5.Value = 120
                 Answers.Enqueue(DialogResult.No)
                 ' With No the three controls keep 60, 150 and 120.
                 f.Button7.PerformClick()
                 Assert.Equal({60D, 150D, 120D}, {f.NumericUpDown1.Value, f.NumericUpDown4.Value, f.NumericUpDown5.Value})
                 Answers.Enqueue(DialogResult.Yes)
                 ' With Yes they become 45, 135 and 100, while OFFoneHensu becomes 45, equal to
                 ' KeySpeed, not 100; each press shows one message.
                 f.Button7.PerformClick()
                 Assert.Equal({45D, 135D, 100D}, {f.NumericUpDown1.Value, f.NumericUpDown4.Value, f.NumericUpDown5.Value})
                 Assert.Equal({45, 135, 45}, {KeySpeed, DASHHensu, OFFoneHensu})
                 Assert.Equal(2, Shown.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub SavedPresetsComeBackWithSet()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' An empty strLine(62) makes SET_1 refuse with a message and leave the speed at
                 ' 45.
                 strLine(62) = ""
                 f.Button26.PerformClick()
                 Assert.StartsWith("適切なデータが無いので設定できません", Shown.Single())
                 Assert.Equal(45D, f.NumericUpDown1.Value)
                 f.NumericUpDown1.Value = 70 : f.NumericUpDown4.Value = 200 : f.NumericUpDown5.Value = 120
                 f.Button11.PerformClick()
                 Forms.Form4.Button2.PerformClick()
                 f.NumericUpDown1.Value = 30 : f.NumericUpDown4.Value = 150 : f.NumericUpDown5.Value = 80
                 Forms.Form4.Button3.PerformClick()
                 ' Save_1 put 70, 200 and 120 in strLine(62) to (64), and Save_2 put 30, 150 and
                 ' 80 in (65) to (67); Skip(61) reaches them because file line i sits at index i -
                 ' 1.
                 Assert.Equal({"70", "200", "120", "30", "150", "80"}, KKDATA().Skip(61).Take(6))
                 ' SET_1 (Button26) and SET_2 (Button27) put each stored triple back into the
                 ' three controls.
                 f.Button26.PerformClick()
                 Assert.Equal({70D, 200D, 120D}, {f.NumericUpDown1.Value, f.NumericUpDown4.Value, f.NumericUpDown5.Value})
                 f.Button27.PerformClick()
                 Assert.Equal({30D, 150D, 80D}, {f.NumericUpDown1.Value, f.NumericUpDown4.Value, f.NumericUpDown5.Value})
             End Sub)
    End Sub

    <Fact>
    Public Sub ManualBackupOnlyOnYes()
        OnUi(Sub()
                 Dim f = MainForm()
                 Answers.Enqueue(DialogResult.No)
                 ' No leaves the backup folder uncreated; Yes copies LOGFILE.rtf and KKDATA.txt
                 ' unchanged and names the folder in its message.
                 f.Button21.PerformClick()
                 Assert.False(Directory.Exists("C:\HAND_BACK_UP_CWDATA"))
                 Answers.Enqueue(DialogResult.Yes)
                 f.Button21.PerformClick()
                 Assert.True(Same("C:\KKCW\LOGFILE.rtf", "C:\HAND_BACK_UP_CWDATA\LOGFILE.rtf"))
                 Assert.True(Same("C:\KKCW\KKDATA.txt", "C:\HAND_BACK_UP_CWDATA\KKDATA.txt"))
                 Assert.Contains("HAND_BACK_UP_CWDATAに作りました", Shown.Last())
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsForm3WithTheHelpText()
        OnUi(Sub()
                 Dim f = MainForm()
                 f.Button10.PerformClick()
                 Assert.True(Forms.Form3.Visible)
                 Assert.Contains("CWBoardGALVOVIK", Forms.Form3.RichTextBox1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub LogAndSearchTurnCapsLockOnAndEndTurnsItOff()
        OnUi(Sub()
                 ' End is accepted only after start, so Started comes first; log and search modes
                 ' turn CapsLock on, and End turns it off as the form closes.
                 Dim f = Started(MainForm())
                 f.Button9.PerformClick()
                 Assert.True(CapsLock)
                 f.Button13.PerformClick()
                 Assert.True(CapsLock)
                 f.Button4.PerformClick()
                 Pump(300)
                 Assert.True(f.IsDisposed)
                 Assert.False(CapsLock)
             End Sub)
    End Sub

    <Fact>
    Public Sub EndBeforeStartIsRefused()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' Without start, End shows a message, keeps the form and makes no automatic
                 ' backup.
                 f.Button4.PerformClick()
                 Assert.StartsWith("スタートボタンを押してから終了して下さい", Shown.Single())
                 Assert.False(f.IsDisposed)
                 Assert.False(Directory.Exists("C:\AUTO_BACK_UP_CWDATA"))
             End Sub)
    End Sub

    <Fact>
    Public Sub EndSavesCountsAndBacksUp()
        OnUi(Sub()
                 Dim f = MainForm()
                 Started(f)
                 f.Button9.PerformClick()
                 f.Button15.PerformClick()
                 Type(f.RichTextBoxEX5, "STX 1ST ")
                 f.Button15.PerformClick()
                 f.Button16.PerformClick()
                 Type(f.RichTextBoxEX4, "QSL VIA BURO")
                 ' End saves the stamped log and the memo, writes KKDATA.txt, and on this first
                 ' run shows the first-run message once and copies the files to
                 ' AUTO_BACK_UP_CWDATA.
                 f.Button4.PerformClick()
                 Pump(300)
                 Assert.True(f.IsDisposed)
                 ' Index 18 is strLine(19), which holds "2" after this end.
                 Assert.Equal("2", KKDATA()(18))
                 Assert.Matches("^\S+ \S+ ST STX 1ST \S+ \S+ ST$", Saved("C:\KKCW\LOGFILE.rtf"))
                 Assert.Equal("QSL VIA BURO", Saved("C:\KKCW\MEMOFILE.rtf"))
                 Assert.StartsWith("起動が初回なので", Shown.Single())
                 Assert.True(Same("C:\KKCW\LOGFILE.rtf", "C:\AUTO_BACK_UP_CWDATA\LOGFILE.rtf"))
                 Assert.True(Same("C:\KKCW\KKDATA.txt", "C:\AUTO_BACK_UP_CWDATA\KKDATA.txt"))
                 Dim first = File.ReadAllBytes("C:\KKCW\LOGFILE.rtf")

                 ' The program is started again: module state as at start.
                 CloseFlag = 0 : StartBtn = 0 : kn = 1 : sendmozi = "" : Shown.Clear()
                 Dim g = MainForm()
                 Started(g)
                 g.Button9.PerformClick()
                 Type(g.RichTextBoxEX5, "CQ DE JA1ZZZ")
                 ' On a second run End shows no message, rewrites LOGFILE.rtf with the new log and
                 ' copies it to the backup folder again.
                 g.Button4.PerformClick()
                 Pump(300)
                 Assert.Empty(Shown)
                 Assert.NotEqual(first, File.ReadAllBytes("C:\KKCW\LOGFILE.rtf"))
                 Assert.True(Same("C:\KKCW\LOGFILE.rtf", "C:\AUTO_BACK_UP_CWDATA\LOGFILE.rtf"))
             End Sub)
    End Sub

End Class
