' Saves the text typed into RichTextBox1 under one of nine keys (F11, F12, SA, SB, SD, SF, SG, SH,
' SS), each tied to a fixed index of the shared strLine array, and then rewrites
' c:\KKCW\KKDATA.txt from that array. Every handler runs the same sequence: put its key in
' TextBox3, ask for confirmation if TextBox2 holds a different key, ask again if the text is
' empty, flatten line breaks and widen spaces, pass the text to ISZenkaku, narrow a few
' characters, store the slot and write the whole file. strLine, LASTLINE and the two key boxes are
' state shared with the rest of Form2, so each save writes out whatever slots 1 to LASTLINE hold
' in memory at that moment. A successful save clears the editor and both key boxes.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves under key F11 into strLine(56). TextBox2 is compared with the key this button writes,
    ''' and the empty-text check, normalization and file write follow.
    ''' </summary>
    Private Sub Button101_Click(sender As System.Object, e As System.EventArgs) Handles Button101.Click
        ' The key goes into TextBox3 before any check, because the comparison below reads it from
        ' there and the success message shows it.
        TextBox3.Text = "F11"
        ' An empty TextBox2 means no key is on record, so the handler goes straight to the
        ' empty-text check without the different-key prompt.
        If TextBox2.Text = "" Then
            GoTo LINE18

        Else
            ' Example: TextBox2 holds SA while this button sets F11, so the two differ and the
            ' user must confirm writing into slot 56 instead.
            If TextBox3.Text <> TextBox2.Text Then
                Dim msgButton As Integer
                ' The dialog's default is the second button, No, so pressing Enter cancels instead
                ' of saving under the other key.
                msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                ' vbNo has the same value as DialogResult.No, so the Integer returned by
                ' MessageBox.Show can be compared with it directly.
                If msgButton = vbNo Then
                    GoTo LINE17

                Else
                    GoTo LINE18

                End If
LINE17:
                ' Cancelling clears only TextBox3. TextBox2 keeps its key, so a later save with
                ' the matching button passes without this prompt.
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub

            End If

        End If
LINE18:
        Dim msgButton2 As Integer

LINE20:
        ' CR and LF are removed before the test, so text made only of line breaks counts as empty.
        ' Spaces are not removed here, so a single space counts as content and skips the warning.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            ' Answering Yes stores an empty string in the slot and so replaces whatever it held.
            ' No is the default button.
            msgButton2 = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton2 = vbNo Then
                ' Declining leads to an exit that only refocuses the editor, so TextBox3 still
                ' shows F11 and the typed line breaks remain.
                GoTo LINE35
            Else
                GoTo LINE30
            End If
        Else
            GoTo LINE30

        End If

LINE30:
        ' Each slot becomes exactly one line of the file, so CR and LF are removed. For example,
        ' "AB" CRLF "CD" is stored as "ABCD". A line break left in the text would make WriteLine
        ' emit extra physical lines and move every later slot down in the file.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

LINE40:
        Dim result As Integer
        ' A Yes or No ends the handler without saving, and No also clears the typed text.
        ' Any other value goes on to save. Full-width parentheses are still present at this point,
        ' because they are converted only after the check.
        result = ISZenkaku(RichTextBox1.Text)
        ' On the Yes and No outcomes, neither strLine nor the file is changed, so the data last
        ' saved for F11 stays as it was.
        If result = DialogResult.Yes Then
            GoTo LINE31
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            GoTo LINE31
        Else
            GoTo LINE32
        End If


' LINE31 and LINE35 have the same body. The first follows an ISZenkaku refusal and the second
' follows a declined empty save. Both leave TextBox2 and TextBox3 unchanged.
LINE31:
        RichTextBox1.Focus()
        Exit Sub
LINE35:
        RichTextBox1.Focus()
        Exit Sub


LINE32:

LINE41:
        ' These replacements run after the check, so their half-width output is never passed to
        ' ISZenkaku. Each one changes every match, and text without these characters is left as it
        ' is.
        'すべての"゛"を"ﾞ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")

        'すべての"゜"を"ﾟ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")

        'すべての"、"を"､"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

        '（　）の置き換え
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        ' The opening and closing parentheses are replaced separately, so "（A）" becomes "(A)", and
        ' an unmatched "（" is still narrowed on its own.
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

        ' Slot 56 receives the normalized text. It reaches the file only if 56 is within 1 to
        ' LASTLINE, which the loop below bounds.
        strLine(56) = RichTextBox1.Text


        'c:\KKCW\KKDATA.txtに(new streamwriterがcreate)
        Dim sw = New IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

        ' The writer was opened with append set to False, so the file is rebuilt from scratch.
        ' Line n holds strLine(n) for n from 1 to LASTLINE, index 0 is never written, and an empty
        ' slot produces an empty line.
        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        ' Close flushes the buffered lines to disk and releases the file. The file was already
        ' truncated when the writer opened it.
        sw.Close()
        ' The message is built from TextBox3, so it must run before the key boxes are cleared
        ' below. With F11 the message reads "F11" followed by the saved notice.
        MessageBox.Show(TextBox3.Text & "に保存しました")
        ' Clearing both key boxes means the next save starts with no key on record, so it skips
        ' the different-key prompt until TextBox2 is filled again.
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()

    End Sub


    ''' <summary>
    ''' Saves under key F12 into strLine(57), with the same sequence of prompts, normalization and
    ''' full-file write as the F11 handler.
    ''' </summary>
    Private Sub Button102_Click(sender As System.Object, e As System.EventArgs) Handles Button102.Click
        TextBox3.Text = "F12"
        If TextBox2.Text = "" Then
            GoTo LINE18

        Else
            ' Example: if TextBox2 holds F12, the keys match and no prompt appears. If it holds
            ' F11, the user is asked before slot 57 is used.
            If TextBox3.Text <> TextBox2.Text Then
                Dim msgButton As Integer
                msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If msgButton = vbNo Then
                    GoTo LINE17

                Else
                    GoTo LINE18

                End If
LINE17:
                ' Only the key box is reset. The typed text stays in RichTextBox1, so the user can
                ' press the intended key's button without retyping.
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub

            End If

        End If
LINE18:
        Dim msgButton2 As Integer

LINE20:
        ' A text box holding only CR LF reduces to "" here and triggers the empty-data warning,
        ' although the control is not visually blank.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            msgButton2 = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton2 = vbNo Then
                GoTo LINE35
            Else
                GoTo LINE30
            End If
        Else
            GoTo LINE30

        End If

LINE30:
        ' Line breaks are removed again because the test above worked on a copy and left
        ' RichTextBox1.Text unchanged.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

LINE40:
        Dim result As Integer
        ' Yes or No ends the handler without saving, and No also clears the text.
        result = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            GoTo LINE31
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            GoTo LINE31
        Else
            GoTo LINE32
        End If


LINE31:
        RichTextBox1.Focus()
        Exit Sub
LINE35:
        RichTextBox1.Focus()
        Exit Sub

LINE32:

LINE41:
        'すべての"゛"を"ﾞ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")

        'すべての"゜"を"ﾟ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")

        'すべての"、"を"､"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

        ' F12 uses slot 57, next to slot 56 used by F11. When both are within LASTLINE, they
        ' occupy adjacent lines of the file.
        strLine(57) = RichTextBox1.Text


        'c:\KKCW\KKDATA.txtに(new streamwriterがcreate)
        Dim sw = New IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

        ' Every slot from 1 to LASTLINE is written, not just 57, so this save also writes whatever
        ' the other strLine entries currently hold.
        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        sw.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Saves under key SA into strLine(11), following the same checks and write as the handlers
    ''' above.
    ''' </summary>
    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        TextBox3.Text = "SA"
        If TextBox2.Text = "" Then
            ' With no key on record, SA text is saved without asking whether the slot differs from
            ' the key the text came from.
            GoTo LINE18

        Else
            If TextBox3.Text <> TextBox2.Text Then
                Dim msgButton As Integer
                msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If msgButton = vbNo Then
                    GoTo LINE17

                Else
                    GoTo LINE18

                End If
LINE17:
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub

            End If

        End If
LINE18:
        Dim msgButton2 As Integer

LINE20:
        ' The warning is about overwriting: choosing Yes with empty text replaces slot 11 with an
        ' empty line in the file.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            msgButton2 = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton2 = vbNo Then
                GoTo LINE35
            Else
                GoTo LINE30
            End If
        Else
            GoTo LINE30

        End If

LINE30:
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

LINE40:
        Dim result As Integer
        ' Yes or No ends the handler without saving, and No also clears the text.
        result = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            GoTo LINE31
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            GoTo LINE31
        Else
            GoTo LINE32
        End If


LINE31:
        RichTextBox1.Focus()
        Exit Sub
LINE35:
        RichTextBox1.Focus()
        Exit Sub

LINE32:

LINE41:
        'すべての"゛"を"ﾞ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")

        'すべての"゜"を"ﾟ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")

        'すべての"、"を"､"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

        ' SA writes slot 11. Across this file the S keys use slots 11, 12, 14, 16, 17, 18 and 29,
        ' and the F keys use 56 and 57.
        strLine(11) = RichTextBox1.Text


        'c:\KKCW\KKDATA.txtに(new streamwriterがcreate)
        Dim sw = New IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

        ' The whole array is written on each save, so two quick saves to different keys each
        ' produce a complete file, and the later one includes the earlier change.
        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        sw.Close()
        ' TextBox3 still holds SA at this point, so the confirmation reads "SA" followed by the
        ' saved notice.
        MessageBox.Show(TextBox3.Text & "に保存しました")
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()

    End Sub


    ''' <summary>
    ''' Saves under key SB into strLine(12), with the same prompts and normalization as the other
    ''' handlers.
    ''' </summary>
    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        TextBox3.Text = "SB"
        If TextBox2.Text = "" Then
            GoTo LINE18

        Else
            ' Example: TextBox2 holds SA and this button sets SB. The strings differ, so the
            ' different-key prompt appears before slot 12 is overwritten.
            If TextBox3.Text <> TextBox2.Text Then
                Dim msgButton As Integer
                msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If msgButton = vbNo Then
                    GoTo LINE17

                Else
                    GoTo LINE18

                End If
LINE17:
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub

            End If

        End If
LINE18:
        Dim msgButton2 As Integer

LINE20:
        ' The empty test runs before any text in the box is changed, so declining leaves the
        ' original line breaks in RichTextBox1.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            msgButton2 = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton2 = vbNo Then
                GoTo LINE35
            Else
                GoTo LINE30
            End If
        Else
            GoTo LINE30

        End If

LINE30:
        ' Removing CR and LF joins the lines without inserting a separator, so "x" CRLF "y" is
        ' stored as "xy".
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

LINE40:
        Dim result As Integer
        ' Yes or No ends the handler without saving, and No also clears the text.
        result = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            GoTo LINE31
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            GoTo LINE31
        Else
            GoTo LINE32
        End If


LINE31:
        RichTextBox1.Focus()
        Exit Sub
LINE35:
        RichTextBox1.Focus()
        Exit Sub

LINE32:

LINE41:
        'すべての"゛"を"ﾞ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")

        'すべての"゜"を"ﾟ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")

        'すべての"、"を"､"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

        ' SB writes slot 12, directly after SA's slot 11.
        strLine(12) = RichTextBox1.Text


        'c:\KKCW\KKDATA.txtに(new streamwriterがcreate)
        Dim sw = New IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        sw.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")
        RichTextBox1.Text = ""
        ' TextBox2 is cleared even though this save may have used a different key than it held, so
        ' later saves do not compare against the old key.
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Saves under key SD into strLine(14). No handler in this file writes slot 13.
    ''' </summary>
    Private Sub Button24_Click(sender As System.Object, e As System.EventArgs) Handles Button24.Click
        TextBox3.Text = "SD"
        If TextBox2.Text = "" Then
            GoTo LINE18

        Else
            ' A differing key is allowed only after an explicit Yes. Any other answer follows the
            ' cancel branch that clears TextBox3.
            If TextBox3.Text <> TextBox2.Text Then
                Dim msgButton As Integer
                msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If msgButton = vbNo Then
                    GoTo LINE17

                Else
                    GoTo LINE18

                End If
LINE17:
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub

            End If

        End If
LINE18:
        Dim msgButton2 As Integer

LINE20:
        ' Trailing spaces count as content, so " " skips the warning and is later stored as a
        ' single full-width space.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            msgButton2 = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton2 = vbNo Then
                GoTo LINE35
            Else
                GoTo LINE30
            End If
        Else
            GoTo LINE30

        End If

LINE30:
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

LINE40:
        Dim result As Integer
        ' Yes or No ends the handler without saving, and No also clears the text.
        result = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            GoTo LINE31
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            GoTo LINE31
        Else
            GoTo LINE32
        End If


LINE31:
        RichTextBox1.Focus()
        Exit Sub
LINE35:
        RichTextBox1.Focus()
        Exit Sub

LINE32:

LINE41:
        'すべての"゛"を"ﾞ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")

        'すべての"゜"を"ﾟ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")

        'すべての"、"を"､"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

        ' SD writes slot 14, which sits between SB's slot 12 and SF's slot 16.
        strLine(14) = RichTextBox1.Text


        'c:\KKCW\KKDATA.txtに(new streamwriterがcreate)
        Dim sw = New IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

        ' The loop bound comes from the shared LASTLINE, so the number of lines written does not
        ' depend on which key is saved.
        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        sw.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Saves under key SF into strLine(16). No handler in this file writes slot 15.
    ''' </summary>
    Private Sub Button26_Click(sender As System.Object, e As System.EventArgs) Handles Button26.Click
        TextBox3.Text = "SF"
        If TextBox2.Text = "" Then
            GoTo LINE18

        Else
            ' The comparison is against TextBox3, which this handler has just set to SF, not
            ' against the button's caption.
            If TextBox3.Text <> TextBox2.Text Then
                Dim msgButton As Integer
                msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If msgButton = vbNo Then
                    GoTo LINE17

                Else
                    GoTo LINE18

                End If
LINE17:
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub

            End If

        End If
LINE18:
        Dim msgButton2 As Integer

LINE20:
        ' This check sees the raw text. The space widening and character narrowing happen only
        ' after the user has confirmed or the text was found non-empty.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            msgButton2 = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton2 = vbNo Then
                GoTo LINE35
            Else
                GoTo LINE30
            End If
        Else
            GoTo LINE30

        End If

LINE30:
        ' The assignment replaces the control's whole text, so formatting held by the rich text
        ' box is not kept in the slot.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

LINE40:
        Dim result As Integer
        ' Yes or No ends the handler without saving, and No also clears the text.
        result = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            GoTo LINE31
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            GoTo LINE31
        Else
            GoTo LINE32
        End If


LINE31:
        RichTextBox1.Focus()
        Exit Sub
LINE35:
        RichTextBox1.Focus()
        Exit Sub


LINE32:

LINE41:
        'すべての"゛"を"ﾞ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")

        'すべての"゜"を"ﾟ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")

        'すべての"、"を"､"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

        ' SF writes slot 16. The value is plain text after all the replacements above.
        strLine(16) = RichTextBox1.Text


        'c:\KKCW\KKDATA.txtに(new streamwriterがcreate)
        Dim sw = New IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        ' Close must run before the message box, so the file is complete on disk by the time the
        ' user sees the success notice.
        sw.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()

    End Sub


    ''' <summary>
    ''' Saves under key SG into strLine(17), with the same prompts, normalization and full-file
    ''' write.
    ''' </summary>
    Private Sub Button27_Click(sender As System.Object, e As System.EventArgs) Handles Button27.Click
        TextBox3.Text = "SG"
        If TextBox2.Text = "" Then
            GoTo LINE18

        Else
            If TextBox3.Text <> TextBox2.Text Then
                Dim msgButton As Integer
                msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If msgButton = vbNo Then
                    GoTo LINE17

                Else
                    GoTo LINE18

                End If
LINE17:
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub

            End If

        End If
LINE18:
        Dim msgButton2 As Integer

LINE20:
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            ' Because Button2 is the default, pressing Enter on this warning keeps the previous
            ' slot 17 content instead of blanking it.
            msgButton2 = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton2 = vbNo Then
                GoTo LINE35
            Else
                GoTo LINE30
            End If
        Else
            GoTo LINE30

        End If

LINE30:

        ' Applying the same removal again is harmless: text that already has no CR or LF passes
        ' through unchanged.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

LINE40:
        Dim result As Integer
        ' Yes or No ends the handler without saving, and No also clears the text.
        result = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            GoTo LINE31
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            GoTo LINE31
        Else
            GoTo LINE32
        End If


LINE31:
        RichTextBox1.Focus()
        Exit Sub
LINE35:
        RichTextBox1.Focus()
        Exit Sub

LINE32:

LINE41:
        'すべての"゛"を"ﾞ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")

        'すべての"゜"を"ﾟ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")

        'すべての"、"を"､"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")


        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

        ' SG writes slot 17, directly after SF's slot 16.
        strLine(17) = RichTextBox1.Text


        'c:\KKCW\KKDATA.txtに(new streamwriterがcreate)
        Dim sw = New IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        sw.Close()
        ' The notice appears only on this path. Every earlier exit returns before reaching it.
        MessageBox.Show(TextBox3.Text & "に保存しました")
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Saves under key SH into strLine(18), with the same sequence as the other handlers.
    ''' </summary>
    Private Sub Button28_Click(sender As System.Object, e As System.EventArgs) Handles Button28.Click
        TextBox3.Text = "SH"
        If TextBox2.Text = "" Then
            GoTo LINE18

        Else
            If TextBox3.Text <> TextBox2.Text Then
                Dim msgButton As Integer
                msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If msgButton = vbNo Then
                    ' Cancelling here skips both the empty-text check and ISZenkaku, so nothing
                    ' about the text itself is examined.
                    GoTo LINE17

                Else
                    GoTo LINE18

                End If
LINE17:
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub

            End If

        End If
LINE18:
        Dim msgButton2 As Integer

LINE20:
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            msgButton2 = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton2 = vbNo Then
                GoTo LINE35
            Else
                GoTo LINE30
            End If
        Else
            GoTo LINE30

        End If

LINE30:
        ' After this step the slot text has no line breaks, so WriteLine adds exactly one line for
        ' slot 18.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

LINE40:
        Dim result As Integer
        ' Yes or No ends the handler without saving, and No also clears the text.
        result = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            GoTo LINE31
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            GoTo LINE31
        Else
            GoTo LINE32
        End If


LINE31:
        RichTextBox1.Focus()
        Exit Sub
LINE35:
        RichTextBox1.Focus()
        Exit Sub

LINE32:

LINE41:
        'すべての"゛"を"ﾞ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")

        'すべての"゜"を"ﾟ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")

        'すべての"、"を"､"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

        ' SH writes slot 18, the last of the consecutive S slots from 16 to 18.
        strLine(18) = RichTextBox1.Text


        'c:\KKCW\KKDATA.txtに(new streamwriterがcreate)
        Dim sw = New IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        sw.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        ' Focus returns to the editor after every outcome of the handler, so the user can type the
        ' next entry at once.
        RichTextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Saves under key SS into strLine(29), which is separate from the other S slots in 11 to 18.
    ''' </summary>
    Private Sub Button39_Click(sender As System.Object, e As System.EventArgs) Handles Button39.Click
        TextBox3.Text = "SS"
        If TextBox2.Text = "" Then
            GoTo LINE18

        Else
            ' Example: TextBox2 holds SH and this button sets SS. They differ, so the user must
            ' confirm before slot 29 is used.
            If TextBox3.Text <> TextBox2.Text Then
                Dim msgButton As Integer
                msgButton = MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If msgButton = vbNo Then
                    GoTo LINE17

                Else
                    GoTo LINE18

                End If
LINE17:
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub

            End If

        End If
LINE18:
        Dim msgButton2 As Integer

LINE20:
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
            msgButton2 = MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msgButton2 = vbNo Then
                GoTo LINE35
            Else
                GoTo LINE30
            End If
        Else
            GoTo LINE30

        End If

LINE30:
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

LINE40:
        Dim result As Integer
        ' Yes or No ends the handler without saving, and No also clears the text.
        result = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            GoTo LINE31
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            GoTo LINE31
        Else
            GoTo LINE32
        End If


LINE31:
        RichTextBox1.Focus()
        Exit Sub
LINE35:
        RichTextBox1.Focus()
        Exit Sub

LINE32:

LINE41:
        'すべての"゛"を"ﾞ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")

        'すべての"゜"を"ﾟ"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")

        'すべての"、"を"､"に置き換える
        RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
        RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

        ' SS writes slot 29. The text reaches the file only when LASTLINE is at least 29.
        strLine(29) = RichTextBox1.Text


        'c:\KKCW\KKDATA.txtに(new streamwriterがcreate)
        Dim sw = New IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)

        ' The file is rewritten from the in-memory array, so any slot changed since the last load,
        ' including 29, is written in its current state.
        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        sw.Close()
        MessageBox.Show(TextBox3.Text & "に保存しました")
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub


End Class
