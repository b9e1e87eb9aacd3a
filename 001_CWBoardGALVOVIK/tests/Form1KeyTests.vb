Imports System.Reflection

''' <summary>
''' Form1's key table (RichTextBox1_KeyDown, Form1_KeyDown), the Space and Enter modes chosen in
''' Form4, the kana/Latin and Hiragana buttons and the IME state label.
''' </summary>
Public Class Form1KeyTests

    ''' <summary>What the keys, pressed in the input box, append to the send buffer.</summary>
    Private Shared Function Keyed(ByVal f As Form1, ByVal ParamArray keys() As Keys) As String
        ' Only the text after this length is returned, so a test can call Keyed several times on
        ' one buffer and check each batch of keys alone; keys go to RichTextBox1 while the result
        ' is read from RichTextBox3.
        Dim before = f.RichTextBox3.TextLength
        For Each k In keys
            Press(f.RichTextBox1, k)
        Next
        Return f.RichTextBox3.Text.Substring(before)
    End Function

    ''' <summary>Opens Form4 with Form1's settings button, picks the modes and presses RETURN.</summary>
    Private Shared Sub Settings(ByVal f As Form1, ByVal space As Integer, ByVal enter As Integer, ByVal divide As Boolean)
        f.Button11.PerformClick()
        Pump(50)
        Dim s = Forms.Form4
        Assert.True(s.Visible)
        ' Modes 1 to 4 index these arrays from 0 in the order Button1_Click tests them, so mode 4
        ' is RadioButton8 for Space and RadioButton7 for Enter; Button1_Click takes the first
        ' checked button of each group.
        Dim sp = {s.RadioButton1, s.RadioButton2, s.RadioButton3, s.RadioButton8}
        Dim en = {s.RadioButton4, s.RadioButton5, s.RadioButton6, s.RadioButton7}
        sp(space - 1).Checked = True
        en(enter - 1).Checked = True
        ' CheckBox2 becomes JapanDevideFlag; CheckBox1, which sets TxColorFlag, is left as it is.
        s.CheckBox2.Checked = divide
        s.Button1.PerformClick()
        Pump(50)
        Assert.False(s.Visible)
        ' KKDATAWRITE writes strLine(1) as the first line, so strLine(41), (43) and (61) come back
        ' at indices 40, 42 and 60; for example, space 2 checks RadioButton2, SelectSPACE becomes
        ' 2, and d(40) is "2".
        Dim d = KKDATA()
        Assert.Equal({CStr(space), CStr(enter), If(divide, "1", "0")}, {d(40), d(42), d(60)})
    End Sub

    ''' <summary>
    ''' A fresh form starts on the Latin table (Ltr 0), where letters and digits come out full-width
    ''' and Shift changes the symbol a digit or OemMinus key gives.
    ''' </summary>
    <Fact>
    Public Sub LatinTableGivesFullWidthLettersDigitsAndShiftedSymbols()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' Shift+2 is Chr(33128): U+201D under code page 932.
                 Assert.Equal("Ａ１！" & ChrW(&H201D) & "－＝", Keyed(f, Keys.A, Keys.D1, Keys.D1 Or Keys.Shift,
                                                  Keys.D2 Or Keys.Shift, Keys.OemMinus, Keys.OemMinus Or Keys.Shift))
                 Assert.Equal(0, Ltr)
             End Sub)
    End Sub

    <Fact>
    Public Sub KanaTableGivesKanaForTheSameKeys()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' Button1 switches to the kana table, which sets Ltr to 1.
                 f.Button1.PerformClick()
                 ' Shift+digit gives the digit; OemQuotes ignores Shift; Shift+OemSemicolon has no Ltr test;
                 ' Shift+D5 is taken by the kana branch before the Ltr-free ％ branch.
                 Assert.Equal("ちぬ１へへＶＡ５", Keyed(f, Keys.A, Keys.D1, Keys.D1 Or Keys.Shift, Keys.OemQuotes,
                                                    Keys.OemQuotes Or Keys.Shift, Keys.OemSemicolon Or Keys.Shift, Keys.D5 Or Keys.Shift))
                 Assert.Equal(1, Ltr)
             End Sub)
    End Sub

    <Fact>
    Public Sub FunctionKeysAndShiftLettersSendStoredPhrasesInEitherAlphabet()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' F1 and F8 send strLine(1) and strLine(8), Shift+A sends strLine(11) and Shift+S
                 ' sends strLine(29); the whole-buffer check that follows shows the buffer was
                 ' empty before.
                 Assert.Equal(strLine(1) & strLine(8) & strLine(11) & strLine(29), Keyed(f, Keys.F1, Keys.F8, Keys.A Or Keys.Shift, Keys.S Or Keys.Shift))
                 Assert.Equal("ＣＱ　ＣＱ　ＣＱ　ＤＥ　ＧＡ　ＡＧＮ　ＳＫ　", f.RichTextBox3.Text)
                 ' After Button1 the phrase key still sends the same Latin text, so phrases do not
                 ' follow the kana table.
                 f.Button1.PerformClick()
                 Assert.Equal("ＡＧＮ　", Keyed(f, Keys.A Or Keys.Shift))
                 ' Fixed texts on Shift+letters.
                 Assert.Equal(" PSE K８", Keyed(f, Keys.P Or Keys.Shift, Keys.E Or Keys.Shift))
             End Sub)
    End Sub

    <Fact>
    Public Sub TabTogglesTheAlphabetAndMarksTheChange()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' Each Tab flips Ltr and first appends a mark, ")" on the way to kana and "(" on
                 ' the way back, so Tab then A gives ")ち" and the next pair gives "(Ａ".
                 Assert.Equal(")ち", Keyed(f, Keys.Tab, Keys.A))
                 Assert.Equal(1, Ltr)
                 Assert.Equal("(Ａ", Keyed(f, Keys.Tab, Keys.A))
                 Assert.Equal(0, Ltr)
             End Sub)
    End Sub

    <Fact>
    Public Sub KanaAndLatinButtonsSwitchTheTableAndTheirColours()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' Button1 and Button2 choose the table directly, painting the chosen button
                 ' GreenYellow and the other LightGray.
                 f.Button1.PerformClick()
                 Assert.Equal("ち", Keyed(f, Keys.A))
                 Assert.Equal({Color.GreenYellow, Color.LightGray}, {f.Button1.BackColor, f.Button2.BackColor})
                 f.Button2.PerformClick()
                 Assert.Equal("Ａ", Keyed(f, Keys.A))
                 Assert.Equal({Color.LightGray, Color.GreenYellow}, {f.Button1.BackColor, f.Button2.BackColor})
             End Sub)
    End Sub

    <Fact>
    Public Sub ShiftIEntersTxModeThenTypesHashAndKana()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' Outside TX mode the form takes Shift+I for the TX button and the box never sees it.
                 Assert.Equal("", Keyed(f, Keys.I Or Keys.Shift))
                 Assert.Equal(1, TxFlag)
                 Assert.Equal(Color.Cyan, f.Button6.BackColor)
                 Assert.Equal("＃ち～Ａ", Keyed(f, Keys.I Or Keys.Shift, Keys.A, Keys.M Or Keys.Shift, Keys.A))
             End Sub)
    End Sub

    <Fact>
    Public Sub SpaceAndEnterMode1AppendAFullWidthSpace()
        OnUi(Sub()
                 Dim f = MainForm()
                 Settings(f, 1, 1, False)
                 ' In mode 1 Space and Enter each append a full-width space and leave the table
                 ' unchanged.
                 Assert.Equal("　　", Keyed(f, Keys.Space, Keys.Enter))
                 Assert.Equal(0, Ltr)
             End Sub)
    End Sub

    <Fact>
    Public Sub Mode2SeparatorsFollowTheAlphabetAndTheDivideFlagForSpaceOnly()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' In mode 2 both keys give ＝ on the Latin table and ､ on kana; JapanDevideFlag
                 ' changes only Space on kana, to 」, and changes nothing on Latin.
                 Settings(f, 2, 2, False)
                 Assert.Equal("＝＝", Keyed(f, Keys.Space, Keys.Enter))
                 f.Button1.PerformClick()
                 Assert.Equal("､､", Keyed(f, Keys.Space, Keys.Enter))
                 ' Settings runs again while kana is active, and the kana output that follows
                 ' shows RETURN kept the table.
                 Settings(f, 2, 2, True)
                 Assert.Equal(1, JapanDevideFlag)
                 Assert.Equal("」､", Keyed(f, Keys.Space, Keys.Enter))
                 f.Button2.PerformClick()
                 Assert.Equal("＝＝", Keyed(f, Keys.Space, Keys.Enter))
             End Sub)
    End Sub

    <Fact>
    Public Sub Mode3SwitchesTheAlphabetWithoutText()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' In mode 3 each Space or Enter flips the table and appends nothing: Latin to
                 ' kana, kana to Latin, and so on, with the button colours following.
                 Settings(f, 3, 3, False)
                 Assert.Equal("", Keyed(f, Keys.Space))
                 Assert.Equal(1, Ltr)
                 Assert.Equal({Color.GreenYellow, Color.LightGray}, {f.Button1.BackColor, f.Button2.BackColor})
                 Assert.Equal("Ａ", Keyed(f, Keys.Enter, Keys.A))
                 Assert.Equal({Color.LightGray, Color.GreenYellow}, {f.Button1.BackColor, f.Button2.BackColor})
                 Assert.Equal("ち", Keyed(f, Keys.Enter, Keys.A))
                 Assert.Equal("Ａ", Keyed(f, Keys.Space, Keys.A))
             End Sub)
    End Sub

    <Fact>
    Public Sub Mode4SwitchesTheAlphabetWithABracket()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' In mode 4 Space and Enter act like Tab, marking each flip with ")" or "(".
                 Settings(f, 4, 4, False)
                 Assert.Equal(")ち(Ａ", Keyed(f, Keys.Space, Keys.A, Keys.Space, Keys.A))
                 Assert.Equal(")ち(Ａ", Keyed(f, Keys.Enter, Keys.A, Keys.Enter, Keys.A))
             End Sub)
    End Sub

    <Fact>
    Public Sub F9ToF12SendTheirPhrasesOnlyInTxMode()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' Outside TX mode F9, F11 and F12 append nothing; once Button6 sets TxFlag, F9 to
                 ' F12 send their phrases in order.
                 Assert.Equal("", Keyed(f, Keys.F9, Keys.F11, Keys.F12))
                 f.Button6.PerformClick()
                 Assert.Equal(1, TxFlag)
                 Assert.Equal("ＧＥ　ＧＮ　ほれ　らた　", Keyed(f, Keys.F9, Keys.F10, Keys.F11, Keys.F12))
             End Sub)
    End Sub

    <Fact>
    Public Sub HiraganaTurnsOnTheImeOfTheActiveBoxOnly()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' Button8 sets Hiragana on the box of the current mode: the log box EX5 after
                 ' Button9, the memo box EX4 after Button16, and the search box EX6 after
                 ' Button13, which starts with its IME off.
                 f.Button9.PerformClick()
                 f.Button8.PerformClick()
                 Assert.Equal(ImeMode.Hiragana, f.RichTextBoxEX5.ImeMode)
                 f.Button16.PerformClick()
                 f.Button8.PerformClick()
                 Assert.Equal(ImeMode.Hiragana, f.RichTextBoxEX4.ImeMode)
                 f.Button13.PerformClick()
                 Assert.Equal(ImeMode.Off, f.RichTextBoxEX6.ImeMode)
                 f.Button8.PerformClick()
                 Assert.Equal(ImeMode.Hiragana, f.RichTextBoxEX6.ImeMode)
                 ' In TX mode there is no box to switch.
                 f.Button6.PerformClick()
                 ' RichTextBox1 and RichTextBox3 keep their IME modes when Button8 is pressed in
                 ' TX mode.
                 Dim before = {f.RichTextBox1.ImeMode, f.RichTextBox3.ImeMode}
                 f.Button8.PerformClick()
                 Assert.Equal(before, {f.RichTextBox1.ImeMode, f.RichTextBox3.ImeMode})
             End Sub)
    End Sub

    <Fact>
    Public Sub ImeCompositionMessagesSetTheLabelAndState()
        OnUi(Sub()
                 Dim f = MainForm()
                 ' WndProc is protected, so it is fetched by reflection and invoked with built
                 ' messages, with no real IME involved.
                 Dim wndProc = GetType(RichTextBoxEX).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
                 Dim send = Sub(msg As Integer)
                                wndProc.Invoke(f.RichTextBoxEX5, {Message.Create(f.RichTextBoxEX5.Handle, msg, IntPtr.Zero, IntPtr.Zero)})
                            End Sub
                 ' strjotai is reset first so that the 1 which follows can come only from the
                 ' start-composition message.
                 strjotai = 0
                 send(&H10D)
                 Assert.Equal("IME ON", f.Label22.Text)
                 Assert.Equal(1, strjotai)
                 send(&H10E)
                 Assert.Equal("IME OFF", f.Label22.Text)
                 Assert.Equal(0, strjotai)
             End Sub)
    End Sub

End Class
