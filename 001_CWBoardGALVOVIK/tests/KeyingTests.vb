''' <summary>START and keying through the TUSB switch stand-in (Machine_SEL 1), and the device buttons.</summary>
Public Class KeyingTests

    ''' <summary>
    ''' The switch changes since index <paramref name="from"/> as Morse: a mark shorter than two
    ''' dots is ".", longer "-"; a gap of two dots or more ends a letter (" "), of five or more a word (" / ").
    ''' </summary>
    Private Shared Function Keyed(ByVal from As Integer, ByVal dot As Integer) As String
        Dim r = TUSBSSW.Record.Skip(from).ToList()
        Dim s = ""
        For i = 1 To r.Count - 1
            Dim ms = r(i).Value - r(i - 1).Value
            If r(i - 1).Key = 1 Then
                s &= If(ms < 2 * dot, ".", "-")
            ElseIf ms >= 5 * dot Then
                s &= " / "
            ElseIf ms >= 2 * dot Then
                s &= " "
            End If
        Next
        Return s
    End Function

    Private Shared Sub Send(ByVal f As Form1, ByVal text As String)
        f.RichTextBox3.AppendText(text)
        Pump(10000, Function() f.RichTextBox6.Text = String.Format(" {0, 5:D5}", f.RichTextBox3.Text.Length))
        Pump(200)
    End Sub

    <Fact>
    Public Sub StartKeysTheBufferThroughTheDevice()
        OnUi(Sub()
                 Dim f = Started(MainForm())
                 Assert.Equal("Working", f.Button3.Text)
                 Assert.Equal(".... .-.", Keyed(0, 45))
                 Dim from = TUSBSSW.Record.Count
                 Send(f, "ＳＯあ５")
                 Assert.Equal("... --- --.-- .....", Keyed(from, 45).Trim())
                 Assert.Equal(" &HFF15", f.RichTextBox8.Text)
                 ' The time of the last character, which may lie in the minute before this one.
                 Assert.Contains(f.RichTextBox5.Text.Trim(), {Now.AddMinutes(-1).ToString("HH:mm"), Now.ToString("HH:mm")})
                 from = TUSBSSW.Record.Count
                 Send(f, "＄：")
                 Assert.Equal("...-..- ---...", Keyed(from, 45).Trim())
             End Sub)
    End Sub

    <Fact>
    Public Sub ACancelStopsTheSendAfterTheCharacterBeingKeyed()
        OnUi(Sub()
                 Dim f = Started(MainForm())
                 f.RichTextBox3.AppendText("ＳＳＳＳＳＳＳＳＳＳ")
                 Pump(200)
                 f.BackgroundWorker1.CancelAsync()
                 ' The send of ten Ｓ takes about four seconds: it has stopped within one.
                 Pump(1000)
                 Dim keyed = TUSBSSW.Record.Count
                 Pump(1000)
                 Assert.Equal(keyed, TUSBSSW.Record.Count)
                 Assert.Equal(0, TUSBSSW.Record.Last().Key)
                 Assert.NotEqual(String.Format(" {0, 5:D5}", f.RichTextBox3.Text.Length), f.RichTextBox6.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub TimingsAreRatiosOfTheDotAndFollowTheSpinners()
        OnUi(Sub()
                 Dim f = Started(MainForm())
                 f.NumericUpDown4.Value = 180
                 Dim from = TUSBSSW.Record.Count
                 Send(f, "Ｔ　Ａ")
                 Dim r = TUSBSSW.Record.Skip(from).ToList()
                 Dim length = Function(i As Integer) r(i + 1).Value - r(i).Value
                 ' Ｔ's dash (4 dots at 180), the letter and word gap (with the worker's Invoke calls
                 ' between the characters), Ａ's dot, gap and dash.
                 Assert.InRange(length(0), 170, 200)
                 Assert.InRange(length(1), 7 * 45 - 10, 7 * 45 + 90)
                 Assert.InRange(length(2), 40, 60)
                 Assert.InRange(length(3), 40, 60)
                 Assert.InRange(length(4), 170, 200)
                 Assert.Equal("4.0", f.RichTextBox12.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub ACharacterOfNoBranchIsPassedOverAndCounted()
        OnUi(Sub()
                 Dim f = Started(MainForm())
                 Dim from = TUSBSSW.Record.Count
                 Send(f, "ｘＥ")
                 Assert.Equal(".", Keyed(from, 45).Trim())
                 Assert.Equal(String.Format(" {0, 5:D5}", f.RichTextBox3.Text.Length), f.RichTextBox6.Text)
             End Sub)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub SentCharactersAreColouredWhenChosenInSettings(ByVal colour As Boolean)
        OnUi(Sub()
                 Dim f = MainForm()
                 f.Button11.PerformClick()
                 Forms.Form4.CheckBox1.Checked = colour
                 Forms.Form4.Button1.PerformClick()
                 Assert.Equal(If(colour, "1", "0"), KKDATA()(51))
                 f.Button3.PerformClick()
                 Pump(5000, Function() f.RichTextBox6.Text = String.Format(" {0, 5:D5}", f.RichTextBox3.Text.Length))
                 f.RichTextBox3.Select(f.RichTextBox3.Text.IndexOf("Ｈ"), 1)
                 Assert.Equal(If(colour, Color.DeepSkyBlue, Color.Black).ToArgb(), f.RichTextBox3.SelectionColor.ToArgb())
             End Sub)
    End Sub

    <Fact>
    Public Sub TusbButtonSelectsTheSwitchOnlyWhenItsDriverIsInstalled()
        OnUi(Sub()
                 Dim lines = KKDATA()
                 lines(57) = "0"
                 File.WriteAllLines("C:\KKCW\KKDATA.txt", lines, Text.Encoding.GetEncoding(932))
                 Directory.Delete("C:\TUSBSSW")
                 Dim f = MainForm()
                 f.Button23.PerformClick()
                 Assert.Contains("インストールされておりません", Shown.Last())
                 Assert.Equal(0, Machine_SEL)

                 Directory.CreateDirectory("C:\TUSBSSW")
                 TUSBOK = 1
                 f.Button23.PerformClick()
                 Assert.Equal(1, Machine_SEL)
                 Assert.Equal("1", KKDATA()(57))
                 Assert.Equal(" TUSB-S01SWAZ", f.RichTextBox4.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub SerialDevicesThatAreNotConnectedAreRefusedAndTheProgramGoesOn()
        OnUi(Sub()
                 Dim f = MainForm()
                 f.Button22.PerformClick()
                 f.Button24.PerformClick()
                 f.Button25.PerformClick()
                 Assert.Equal(3, Shown.Count)
                 Assert.Contains("ARDUINOが繋がっていない", Shown(0))
                 Assert.Contains("RS232CAの装置が繋がっていない", Shown(1))
                 Assert.Contains("RS232CBの装置が繋がっていない", Shown(2))
                 ' Each begins with the C library's reason, which Mono reads only as plain ASCII (LC_MESSAGES=C).
                 Assert.All(Shown, Sub(m) Assert.StartsWith("No such file or directory", m))
                 Assert.Equal(1, Machine_SEL)
                 Assert.Equal("1", strLine(58))
                 Assert.Equal("1", KKDATA()(57))
                 Assert.Equal(" TUSB-S01SWAZ", f.RichTextBox4.Text)
             End Sub)
        ' The failed ports' streams are finalized; the process goes on.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

End Class
