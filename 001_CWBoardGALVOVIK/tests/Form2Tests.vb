''' <summary>Form2, phrase registration, opened from Form1's Button5 as the program opens it.</summary>
Public Class Form2Tests

    ' Every key that takes a phrase: save button, show button, key name, strLine slot (PROJECT-NOTES).
    Private Shared ReadOnly SaveKeys As String() = ("2 11 F1 1|3 12 F2 2|4 13 F3 3|5 14 F4 4|6 15 F5 5|7 16 F6 6|" &
        "8 17 F7 7|9 18 F8 8|10 19 F9 9|92 93 F10 10|101 103 F11 56|102 104 F12 57|21 51 SA 11|22 52 SB 12|" &
        "24 54 SD 14|26 56 SF 16|27 57 SG 17|28 58 SH 18|39 69 SS 29|42 72 SV 32|44 74 SX 34|45 75 SY 35|" &
        "46 76 SZ 36|48 78 BACKSP 44|80 84 CTRL 39|82 86 変換 42|88 89 漢字 45|90 91 カタカナ 46|96 97 WINDOW 48|" &
        "98 99 Applica 49").Split("|"c)
    ''' <summary>
    ''' These are the first sentences of the message boxes, as Saw compares them: saving into
    ''' another key's slot, saving empty input, and input holding half-width characters.
    ''' </summary>
    Private Const DIFF = "データが存在していたキーと異なるキーに保存しようとしています"
    Private Const EMPTY = "登録するデータがまだ入力されてません"
    Private Const HALF = "半角文字が含まれていますので登録できません"

    ''' <summary>
    ''' Opens Form2 from the main form's Button5 and returns the same default instance the program
    ''' uses.
    ''' </summary>
    Private Shared Function Open() As Form2
        MainForm().Button5.PerformClick()
        Pump(100)
        Return Forms.Form2
    End Function

    ''' <summary>Clicks Form2's ButtonN, the answers queued for its message boxes.</summary>
    Private Shared Sub Hit(ByVal n As String, ParamArray answers As DialogResult())
        ' Cleared first so Saw sees only the message boxes this click raised.
        Shown.Clear()
        For Each a In answers
            Harness.Answers.Enqueue(a)
        Next
        CType(Forms.Form2.Controls("Button" & n), Button).PerformClick()
        ' Each queued answer is consumed by one message box, so an empty queue shows the click
        ' raised at least as many boxes as answers given.
        Assert.Empty(Harness.Answers)
    End Sub

    ''' <summary>The message boxes the last click showed, each by its first sentence.</summary>
    Private Shared Sub Saw(ParamArray texts As String())
        ' Each recorded text is cut at the first 。, so only its opening sentence is compared, in
        ' the order shown.
        Assert.Equal(texts, Shown.Select(Function(s) s.Split("。"c)(0)).ToArray())
    End Sub

    <Fact>
    Public Sub EachKeySavesTheConvertedPhraseInItsLineOfKKDATAAndStrLine()
        OnUi(Sub()
                 Dim f2 = Open()
                 Dim want = KKDATA()
                 For i = 0 To SaveKeys.Length - 1
                     Dim k = SaveKeys(i).Split(" "c)
                     ' A different character per key, starting at U+30A2 for i = 0, makes every
                     ' saved phrase distinct so a write into the wrong slot is caught.
                     Dim mark = ChrW(&H30A2 + i)
                     f2.RichTextBox1.Text = mark & "ＣＱ" & vbCrLf & "ＤＥ ゛゜、（ＪＡ）、"
                     Hit(k(0))
                     Saw(k(2) & "に保存しました")
                     want(CInt(k(3)) - 1) = mark & "ＣＱＤＥ　ﾞﾟ､(ＪＡ)､"
                     Assert.Equal(want(CInt(k(3)) - 1), strLine(CInt(k(3))))
                     Assert.Equal(want, KKDATA())
                     ' A successful save clears the input box.
                     Assert.Equal("", f2.RichTextBox1.Text)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub APhraseSavedUnderF1IsWhatF1InsertsInForm1()
        OnUi(Sub()
                 Dim f = MainForm()
                 f.Button5.PerformClick()
                 Forms.Form2.RichTextBox1.Text = "ＱＲＶ （ＪＡ１）"
                 Hit("2")
                 ' Button1 returns, hiding Form2, before F1 is pressed in Form1.
                 Hit("1")
                 Press(f.RichTextBox1, Keys.F1)
                 Assert.Equal("ＱＲＶ　(ＪＡ１)", f.RichTextBox3.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub HalfWidthTextIsRefused_YesKeepsItForEditing_NoClearsIt()
        OnUi(Sub()
                 Dim f2 = Open()
                 Dim before = KKDATA()
                 For Each key In SaveKeys
                     Dim k = key.Split(" "c)
                     f2.RichTextBox1.Text = "ＣＱ de"
                     Hit(k(0), DialogResult.Yes)
                     Saw(HALF)
                     ' The refused text comes back with its space already made full-width.
                     Assert.Equal("ＣＱ　de", f2.RichTextBox1.Text)
                     Hit(k(0), DialogResult.No)
                     Saw(HALF)
                     Assert.Equal("", f2.RichTextBox1.Text)
                     ' Neither answer writes the slot.
                     Assert.Equal(before(CInt(k(3)) - 1), strLine(CInt(k(3))))
                 Next
                 Assert.Equal(before, KKDATA())
             End Sub)
    End Sub

    <Fact>
    Public Sub SystemKeysOnBothSidesSaveNothingAndShowTheNotice()
        OnUi(Sub()
                 Dim f2 = Open()
                 Dim before = KKDATA()
                 ' A copy, so the later comparison is against the state before the clicks.
                 Dim lines = CType(strLine.Clone(), String())
                 For Each n In ("20 23 25 29 30 31 32 33 34 35 36 37 38 40 41 43 47 49 81 83 94 " &
                                "50 53 55 59 60 61 62 63 64 65 66 67 68 70 71 73 77 79 85 87 95").Split(" "c)
                     f2.RichTextBox1.Text = "ＣＱ"
                     Hit(n)
                     Saw("このキーはシステムが使用していますので、登録は出来ません")
                 Next
                 Assert.Equal(lines, strLine)
                 Assert.Equal(before, KKDATA())
             End Sub)
    End Sub

    <Fact>
    Public Sub ShowingAKeyPutsItsPhraseInRichTextBox2AndItsNameInTextBox1()
        OnUi(Sub()
                 Dim f2 = Open()
                 Dim data = KKDATA()
                 For Each key In SaveKeys
                     Dim k = key.Split(" "c)
                     ' A show button raises no message box and fills the display boxes from the
                     ' slot as stored in KKDATA.
                     Hit(k(1))
                     Saw()
                     Assert.Equal(data(CInt(k(3)) - 1), f2.RichTextBox2.Text)
                     Assert.Equal(k(2), f2.TextBox1.Text)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub ReeditSavedUnderAnotherKeyAsksFirst_NoSavesNothing_YesSaves_SameKeyDoesNotAsk()
        OnUi(Sub()
                 Dim f2 = Open()
                 Dim want = KKDATA()
                 For i = 0 To SaveKeys.Length - 1
                     Dim k = SaveKeys(i).Split(" "c)
                     ' The source is the next key in the table, wrapping from the last entry back
                     ' to the first.
                     Dim src = SaveKeys((i + 1) Mod SaveKeys.Length).Split(" "c)
                     Dim phrase = want(CInt(src(3)) - 1)
                     Hit(src(1))
                     ' Button100 copies the shown phrase into the input box and the source key's
                     ' name into TextBox2, which later saves compare against.
                     Hit("100")
                     Assert.Equal(phrase, f2.RichTextBox1.Text)
                     Assert.Equal(src(2), f2.TextBox2.Text)
                     ' Saving into a key other than the one in TextBox2 asks first; No keeps the
                     ' input and the slot unchanged.
                     Hit(k(0), DialogResult.No)
                     Saw(DIFF)
                     Assert.Equal(phrase, f2.RichTextBox1.Text)
                     Assert.Equal(want(CInt(k(3)) - 1), strLine(CInt(k(3))))
                     Hit(k(0), DialogResult.Yes)
                     Saw(DIFF, k(2) & "に保存しました")
                     want(CInt(k(3)) - 1) = phrase
                     Assert.Equal(want, KKDATA())
                     Assert.Equal("", f2.TextBox2.Text)
                     ' Re-editing key k itself and saving back to k asks nothing.
                     Hit(k(1))
                     Hit("100")
                     Hit(k(0))
                     Saw(k(2) & "に保存しました")
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub EmptyInputAsksFirst_NoKeepsThePhrase_YesBlanksIt()
        OnUi(Sub()
                 Dim f2 = Open()
                 Dim want = KKDATA()
                 For Each key In SaveKeys
                     Dim k = key.Split(" "c)
                     Dim slot = CInt(k(3))
                     f2.RichTextBox1.Text = ""
                     ' Empty input asks first; No leaves the slot, Yes saves it as an empty line.
                     Hit(k(0), DialogResult.No)
                     Saw(EMPTY)
                     Assert.Equal(want(slot - 1), strLine(slot))
                     Hit(k(0), DialogResult.Yes)
                     Saw(EMPTY, k(2) & "に保存しました")
                     want(slot - 1) = ""
                     Assert.Equal("", strLine(slot))
                     Assert.Equal(want, KKDATA())
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub CancelInputClearsTheTextAndTheKeyOnEdit()
        OnUi(Sub()
                 Dim f2 = Open()
                 Hit("51")
                 Hit("100")
                 ' Button105 clears both the input box and the edited key's name, after which a
                 ' fresh phrase saves under SB (Button22) with only the saved notice.
                 Hit("105")
                 Assert.Equal("", f2.RichTextBox1.Text)
                 Assert.Equal("", f2.TextBox2.Text)
                 f2.RichTextBox1.Text = "ＱＳＹ"
                 Hit("22")
                 Saw("SBに保存しました")
             End Sub)
    End Sub

    <Fact>
    Public Sub ReturnHidesForm2()
        OnUi(Sub()
                 Dim f2 = Open()
                 Assert.True(f2.Visible)
                 ' Button1 hides Form2 and stops its Timer1.
                 Hit("1")
                 Assert.False(f2.Visible)
                 Assert.False(f2.Timer1.Enabled)
             End Sub)
    End Sub

End Class
