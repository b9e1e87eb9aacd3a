' Saves the text typed in RichTextBox1 as the entry for one keyboard key, with one Click handler
' per key that can hold an entry and one shared handler for keys that cannot. Each saving handler
' puts its key name in TextBox3, asks for confirmation when TextBox2 names a different key or when
' the text is empty, flattens the text to one line, passes it to ISZenkaku, and then converts a
' few characters to half-width. The result goes into a fixed index of the shared strLine array.
' strLine(1) through strLine(LASTLINE) are then rewritten to the data file, replacing its
' contents. On success all three text controls are cleared, so each save starts from an empty
' editor.
Partial Public Class Form2
    Inherits Form

    'S1
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        ' TextBox3 is set before any check, so the key test below and the final saved message both
        ' use this name; SV's entry lives at strLine(32).
        TextBox3.Text = "SV"

        ' When TextBox2 is empty, the GoTo jumps straight to the empty-text check, so a key with
        ' no entry loaded never triggers the different-key prompt.
        If TextBox2.Text = "" Then GoTo Skip　　'データ無い場合は、異なるキーの警告を上げない

        ' Example: TextBox2 holds SX and SV is pressed; SX differs from SV, so the warning appears
        ' before anything is changed.
        If TextBox3.Text <> TextBox2.Text Then
            Dim msgButton As Integer
            ' Button2 is the default button, so pressing Enter answers No and cancels; Yes falls
            ' through and saves under the new key.
            msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                ' On cancel only TextBox3 is cleared; the typed text and TextBox2 are kept for
                ' another try.
                TextBox3.Text = ""
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

Skip:
        ' Line breaks are stripped only for this test, so text made of nothing but CR and LF
        ' characters counts as empty.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            Dim msgButton As Integer
            ' Answering Yes goes on toward saving an empty string into the slot, which replaces
            ' whatever that slot held before.
            msgButton = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

        ' Each slot is written with WriteLine as one line of the file, so CR and LF are removed
        ' here; left in, they would add extra lines to the file. The result is assigned back to
        ' RichTextBox1, so the user sees the flattened text.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        'ここで、半角は弱いですが、許す、全角　の量、有効化
        Dim sOut As System.IO.StreamWriter
        Dim result As Integer 'エラーチェックの結果を入れる　戻り値
        ' Only Yes and No stop the save. Any other return value goes on to the conversions and
        ' the file write.
        result = Me.ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then 'エラー６なので停止してあげる
            ' On Yes the text is kept so it can be corrected in place.
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then 'エラー　クリーネでおｋ
            ' On No the typed text is thrown away and nothing is saved.
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If
        ' These substitutions run only after ISZenkaku has accepted the text, so the half-width
        ' marks, comma and parentheses they produce are never examined by it. Example: "（カ゛、）" is
        ' stored as "(カﾞ､)".
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")
        ' Only index 32 changes; every other element of strLine is written back below exactly as
        ' it stands in memory.
        strLine(32) = RichTextBox1.Text

        ' The False argument opens the file for overwrite, not append, so the whole file is
        ' rebuilt from strLine on every save, using Encoding.Default.
        sOut = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        ' The loop starts at 1, so strLine(0) is never written. Writing one line per index keeps
        ' line n of the file matched to strLine(n), as long as each element is a single line.
        For i = 1 To LASTLINE
            sOut.WriteLine(strLine(i))
        Next
        ' Close flushes the buffered text to disk, so the confirmation below appears only after
        ' the write has finished.
        sOut.Close()
        ' MessageBox.Show blocks until it is dismissed, so the clears below run only after the
        ' user closes it.
        MessageBox.Show(TextBox3.Text & "に保存しました")

        ' Because TextBox2 is cleared too, the next save of any key skips the different-key prompt
        ' until TextBox2 is filled again.
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Saves the editor text as the SX entry, following the same steps as the SV handler but
    ''' writing into strLine(34).
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        TextBox3.Text = "SX"

        If TextBox2.Text = "" Then GoTo Skip　　'データ無い場合は、異なるキーの警告を上げない

        If TextBox3.Text <> TextBox2.Text Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

Skip:
        ' If Yes is chosen here, the empty text goes on to ISZenkaku and, unless that stops it, is
        ' saved as a blank SX line.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

        ' Flattening happens only after both prompts, so cancelling at either one leaves the typed
        ' line breaks in place.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        'ここで、半角は弱いですが、許す、全角　の量、有効化
        Dim sOut As System.IO.StreamWriter
        Dim result As Integer 'エラーチェックの結果を入れる　戻り値
        ' Yes keeps the text for editing, and No clears it; either way nothing is written.
        result = Me.ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then 'エラー６なので停止してあげる
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then 'エラー　クリーネでおｋ
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")
        ' Index 34 is SX's fixed slot; index 33, between SV and SX, is not written by any handler
        ' in this class file.
        strLine(34) = RichTextBox1.Text

        sOut = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i = 1 To LASTLINE
            sOut.WriteLine(strLine(i))
        Next
        sOut.Close()
        ' TextBox3 still holds SX at this point, so the message names the key that was just saved.
        MessageBox.Show(TextBox3.Text & "に保存しました")

        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Saves the editor text as the SY entry into strLine(35), with the same prompts and
    ''' conversions as the other saving handlers.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        TextBox3.Text = "SY"

        If TextBox2.Text = "" Then GoTo Skip　　'データ無い場合は、異なるキーの警告を上げない

        ' When TextBox2 reads SY the strings match and no prompt is shown; any other non-empty
        ' value brings up the warning.
        If TextBox3.Text <> TextBox2.Text Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

Skip:
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        'ここで、半角は弱いですが、許す、全角　の量、有効化
        Dim sOut As System.IO.StreamWriter
        Dim result As Integer 'エラーチェックの結果を入れる　戻り値
        result = Me.ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then 'エラー６なので停止してあげる
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then 'エラー　クリーネでおｋ
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If
        ' Only these five characters are converted: the full-width voiced and semi-voiced marks,
        ' the ideographic comma and the full-width parentheses. Every other character passes
        ' through unchanged.
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")
        strLine(35) = RichTextBox1.Text

        ' If the file cannot be opened, the constructor throws and the code below is skipped, so
        ' the editor and both key boxes keep their contents.
        sOut = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i = 1 To LASTLINE
            sOut.WriteLine(strLine(i))
        Next
        sOut.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")

        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Saves the editor text as the SZ entry into strLine(36).
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        TextBox3.Text = "SZ"

        ' GoTo Skip lands on the label just before the empty-text test. Each handler can reuse the
        ' label name Skip because a VB label is local to its procedure.
        If TextBox2.Text = "" Then GoTo Skip　　'データ無い場合は、異なるキーの警告を上げない

        If TextBox3.Text <> TextBox2.Text Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

Skip:
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

        ' The flattened text is assigned back to RichTextBox1, so this is what the user sees if
        ' ISZenkaku then stops the save with Yes.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        'ここで、半角は弱いですが、許す、全角　の量、有効化
        Dim sOut As System.IO.StreamWriter
        Dim result As Integer 'エラーチェックの結果を入れる　戻り値
        result = Me.ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then 'エラー６なので停止してあげる
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then 'エラー　クリーネでおｋ
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")
        ' strLine is updated before the file is opened, so the in-memory array already holds the
        ' new SZ entry even if the file write then fails.
        strLine(36) = RichTextBox1.Text

        sOut = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i = 1 To LASTLINE
            sOut.WriteLine(strLine(i))
        Next
        sOut.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")

        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub
    'Ctrl
    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        TextBox3.Text = "CTRL"

        If TextBox2.Text = "" Then GoTo Skip　　'データ無い場合は、異なるキーの警告を上げない

        If TextBox3.Text <> TextBox2.Text Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

Skip:
        ' Same empty test as in the other handlers: text made only of CR and LF characters is
        ' treated as no input.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        'ここで、半角は弱いですが、許す、全角　の量、有効化
        Dim sOut As System.IO.StreamWriter
        Dim result As Integer 'エラーチェックの結果を入れる　戻り値
        result = Me.ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then 'エラー６なので停止してあげる
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then 'エラー　クリーネでおｋ
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")
        ' Index 39 is CTRL's slot; indices 37 and 38 are not written by any handler in this class
        ' file.
        strLine(39) = RichTextBox1.Text

        sOut = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i = 1 To LASTLINE
            sOut.WriteLine(strLine(i))
        Next
        sOut.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")

        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub
    '変換
    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click
        TextBox3.Text = "変換"

        If TextBox2.Text = "" Then GoTo Skip　　'データ無い場合は、異なるキーの警告を上げない

        ' The key name here is Japanese text, so TextBox2 must hold exactly the string 変換 for the
        ' prompt to be skipped.
        If TextBox3.Text <> TextBox2.Text Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

Skip:
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        'ここで、半角は弱いですが、許す、全角　の量、有効化
        Dim sOut As System.IO.StreamWriter
        Dim result As Integer 'エラーチェックの結果を入れる　戻り値
        result = Me.ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then 'エラー６なので停止してあげる
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then 'エラー　クリーネでおｋ
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")
        ' Only index 42 changes, yet the loop below still writes every slot from 1 to LASTLINE.
        strLine(42) = RichTextBox1.Text

        sOut = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i = 1 To LASTLINE
            sOut.WriteLine(strLine(i))
        Next
        sOut.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")

        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub
    '無変換
    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click, Button23.Click, Button25.Click, Button29.Click, Button30.Click, Button31.Click, Button32.Click, Button33.Click, Button34.Click, Button35.Click, _
        Button36.Click, Button37.Click, Button38.Click, Button40.Click, Button41.Click, Button43.Click, Button47.Click, Button49.Click, Button81.Click, Button83.Click, _
        Button94.Click, Button50.Click, Button53.Click, Button55.Click, Button59.Click, Button60.Click, Button61.Click, Button62.Click, Button63.Click, Button64.Click, _
        Button65.Click, Button66.Click, Button67.Click, Button68.Click, Button70.Click, Button71.Click, Button73.Click, Button77.Click, Button79.Click, Button85.Click, _
        Button87.Click, Button95.Click
        ' The system keys (light blue on both sides) cannot hold an entry, so this handler only
        ' shows the notice and writes nothing.
        MsgBox("このキーはシステムが使用していますので、登録は出来ません")
        ' Focus goes back to the editor so typing can continue. The text in RichTextBox1, TextBox2
        ' and TextBox3 stays as it was, because this handler, shared by 42 buttons, never reads or
        ' writes them.
        RichTextBox1.Focus()
    End Sub
    'BS
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        ' The key name is BACKSP, so TextBox2 must also read BACKSP for this save to count as the
        ' same key.
        TextBox3.Text = "BACKSP"

        If TextBox2.Text = "" Then GoTo Skip　　'データ無い場合は、異なるキーの警告を上げない

        If TextBox3.Text <> TextBox2.Text Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

Skip:
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        'ここで、半角は弱いですが、許す、全角　の量、有効化
        Dim sOut As System.IO.StreamWriter
        Dim result As Integer 'エラーチェックの結果を入れる　戻り値
        result = Me.ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then 'エラー６なので停止してあげる
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then 'エラー　クリーネでおｋ
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")
        ' Index 44 belongs to BACKSP; index 43 is not written by any handler in this class file.
        strLine(44) = RichTextBox1.Text

        sOut = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i = 1 To LASTLINE
            sOut.WriteLine(strLine(i))
        Next
        sOut.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")

        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub
    '漢字
    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        TextBox3.Text = "漢字"

        If TextBox2.Text = "" Then GoTo Skip　　'データ無い場合は、異なるキーの警告を上げない

        If TextBox3.Text <> TextBox2.Text Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

Skip:
        ' This check comes after the key test, so a user who has just confirmed a different key
        ' can still be stopped here by the empty-text prompt.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        'ここで、半角は弱いですが、許す、全角　の量、有効化
        Dim sOut As System.IO.StreamWriter
        Dim result As Integer 'エラーチェックの結果を入れる　戻り値
        result = Me.ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then 'エラー６なので停止してあげる
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then 'エラー　クリーネでおｋ
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")
        strLine(45) = RichTextBox1.Text

        sOut = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i = 1 To LASTLINE
            sOut.WriteLine(strLine(i))
        Next
        sOut.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")

        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Same flow as the SV handler, for key カタカナ and slot 46.
    ''' </summary>
    Private Sub Button90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button90.Click
        TextBox3.Text = "カタカナ"

        If TextBox2.Text = "" Then GoTo Skip　　'データ無い場合は、異なるキーの警告を上げない

        If TextBox3.Text <> TextBox2.Text Then
            Dim msgButton As Integer
            msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

Skip:
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            Dim msgButton As Integer
            ' Here a No only returns focus and leaves TextBox3 as カタカナ, unlike a No at the
            ' different-key prompt, which clears it.
            msgButton = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton = DialogResult.No Then
                RichTextBox1.Focus()

                Exit Sub
            End If
        End If

        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        'ここで、半角は弱いですが、許す、全角　の量、有効化
        Dim sOut As System.IO.StreamWriter
        Dim result As Integer 'エラーチェックの結果を入れる　戻り値
        result = Me.ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then 'エラー６なので停止してあげる
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then 'エラー　クリーネでおｋ
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")
        ' カタカナ writes index 46, the highest index any handler in this class file writes.
        strLine(46) = RichTextBox1.Text

        sOut = New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i = 1 To LASTLINE
            sOut.WriteLine(strLine(i))
        Next
        sOut.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")

        ' The clears run after the modal message closes, so the confirmation naming カタカナ is shown
        ' while the saved text is still visible in the editor.
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub
End Class
