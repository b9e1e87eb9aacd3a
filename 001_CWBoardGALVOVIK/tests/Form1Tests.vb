''' <summary>
''' Each test runs under OnUi in a fresh working folder, takes the shown default Form1 and checks
''' what loading, a key press or a click produced.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub StartLoadsDataLogMemoHelpAndDevice()
        OnUi(Sub()
                 Dim f = MainForm()
                 Assert.Equal("45", f.RichTextBox9.Text)
                 Assert.Equal(1, Machine_SEL)
                 Assert.Equal("ＣＱ　ＣＱ　ＣＱ　ＤＥ　", strLine(1))
                 Assert.Contains("CWBoardGALVOVIK", Forms.Form3.RichTextBox1.Text)
                 Assert.True(Forms.Form4.CheckBox1.Checked)
                 Assert.Equal(" TUSB-S01SWAZ", f.RichTextBox4.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub KeysTypedInTheInputBoxFillTheSendBuffer()
        OnUi(Sub()
                 Dim f = MainForm()
                 Press(f.RichTextBox1, Keys.C)
                 ' After C gives a full-width Ｃ, F1 appends strLine(1), the phrase the first test
                 ' checks.
                 Press(f.RichTextBox1, Keys.F1)
                 Assert.Equal("ＣＣＱ　ＣＱ　ＣＱ　ＤＥ　", f.RichTextBox3.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub VersionShowsItsDate()
        OnUi(Sub()
                 Dim f = MainForm()
                 f.Button29.PerformClick()
                 ' Waits up to 500 ms for the dialog closer to record the version message box.
                 Pump(500, Function() Shown.Count > 0)
                 Assert.Contains("2017.04.30", Shown(0))
             End Sub)
    End Sub

End Class
