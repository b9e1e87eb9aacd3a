' Lets the user edit a table of short phrases, one per key, held in memory in strLine and kept in
' c:\KKCW\KKDATA.txt at one line per slot. Clicking a key in one button group shows its stored
' phrase, and Reedit copies that phrase and its key into the input side, where TextBox2 remembers
' which key it came from. Clicking a key in the other group saves RichTextBox1 to that key's slot.
' Each save confirms a key change or an empty entry, strips line breaks, widens spaces, requires
' full-width text through ISZenkaku, converts a few marks, and then rewrites the whole file from
' strLine. While Timer1 runs, each tick clips the cursor to the form, and RETURN stops the timer,
' releases the cursor and returns focus to Form1.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the key whose stored phrase Reedit copied into the input box. When it is empty the
    ''' entry counts as fresh, and the save handlers skip the different-key prompt.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the key a save handler is writing to. Each handler sets it first and names it in the
    ''' saved message, then clears it after saving or when the user declines the key change.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox

	''' <summary>
	''' Saves the input box to slot 2 under the key "F2". The steps run in a fixed order: key check,
	''' empty check, line-break and space cleanup, the full-width test, the mark conversions, then
	''' the in-memory update and the full file rewrite. Any No answer ends the handler before
	''' anything is written.
	''' </summary>
	Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
		' This is set before the comparison below, so the comparison uses the key being saved to
		' against the key of the loaded phrase.
		TextBox3.Text = "F2"
		If TextBox2.Text = "" Then
			' With no loaded key there is nothing to compare, so control jumps straight to the
			' empty-input check at label 1.
			GoTo 1
		End If
		' Example: a phrase reedited from "F5" and saved with this button gives "F2" <> "F5", so
		' the user must confirm the move. Only slot 2 is written, and the F5 entry keeps its old
		' text.
		If TextBox3.Text <> TextBox2.Text Then
            Dim d As Integer
            ' MessageBoxDefaultButton.Button2 preselects No, so pressing Enter cancels the save.
            d = MessageBox.Show( _
            	"データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
            	"異なるキーに登録しますか？ ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)

            '何が選択されたか調べる 
            If d = DialogResult.No Then
                ' Declining clears only the target key. The text and TextBox2 stay, so the user
                ' can choose another key.
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

1:
		' Answering Yes here saves an empty string into the slot, which blanks any entry it held.
		' A box empty but for line breaks reaches this prompt; one holding spaces is not empty here.
		If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then

			' This prompt is reached only when the input has nothing left once line breaks are
			' dropped, and No is again preselected.
			Dim d As Integer
            d = MessageBox.Show( _
            	"登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            	"データ未入力です! ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)

            '何が選択されたか調べる 
            If d = DialogResult.No Then
                ' Declining keeps whatever is in the box and writes nothing.
                RichTextBox1.Focus()
                Exit Sub
            End If

		End If

		' Each slot is written as one line of the file, so line breaks are removed here. A break
		' left in would split the entry and shift every later slot down a line.
		RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
		RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        ' ISZenkaku sees the text after line breaks are removed and spaces are widened, but before
        ' the mark, comma and bracket conversions below. Yes keeps the text in the box for
        ' editing and No clears it. In both cases nothing is saved, though the line-break and
        ' space changes already made to the box stay.
        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        ' ISZenkaku returns 0 on a pass, and 0 matches neither Yes nor No. Only passing text
        ' therefore falls through to the conversions and the save.
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            ' Discarding empties the input but leaves TextBox2 and TextBox3 as they were.
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

		' These replacements run after the full-width test. The half-width marks, comma and
		' brackets they produce therefore reach the file, even though the same characters typed
		' directly would have been refused.
		RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

        ' Example: "（ア）" is stored as "(ア)", where each bracket is now one byte in the written
        ' line.
        RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
		RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

		' The in-memory table is updated first and the file is then rebuilt from it. If opening or
		' writing the file throws, strLine already holds the new text while the file does not.
		strLine(2) = RichTextBox1.Text
		' False replaces the file instead of appending, and Encoding.Default writes with the
		' system ANSI code page. Each save therefore produces the whole table again, not a log of
		' changes.
		Dim sw As New System.IO.StreamWriter( _
		"c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
		Dim i As Integer
		' Writing from index 1 keeps file line i equal to slot i, so F2's text is always the
		' second line and F11 (slot 56) the 56th. Index 0 is never written.
		For i = 1 To LASTLINE
		  sw.WriteLine(strLine(i))
		Next

		' Close flushes the buffered lines to the file.
		sw.Close()

        ' The message names the target key, which is why TextBox3 is cleared only after it is
        ' shown.
        MessageBox.Show(TextBox3.Text + "に保存しました")
		RichTextBox1.Text = ""
		' Clearing TextBox2 makes the next save a fresh entry, so it will not be compared with
		' this key.
		TextBox2.Text = ""
		TextBox3.Text = ""
		RichTextBox1.Focus()
	End Sub

	''' <summary>
	''' Saves to slot 3 under "F3". Apart from that key and index, each step is the same as in
	''' Button3_Click.
	''' </summary>
	Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
		TextBox3.Text = "F3"
		If TextBox2.Text = "" Then
			GoTo 1
		End If
		If TextBox3.Text <> TextBox2.Text Then
            Dim d As Integer
            d = MessageBox.Show( _
            	"データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
            	"異なるキーに登録しますか？ ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

1:		If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
			Dim d As Integer
            d = MessageBox.Show( _
            	"登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            	"データ未入力です! ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
		RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

		RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
		RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

		' Index 3 must agree with the "F3" entry of KeySlots, because the display handler reads
		' this phrase back through that table.
		strLine(3) = RichTextBox1.Text
		Dim sw As New System.IO.StreamWriter( _
		"c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
		Dim i As Integer
		For i = 1 To LASTLINE
		  sw.WriteLine(strLine(i))
		Next

		sw.Close()

        MessageBox.Show(TextBox3.Text + "に保存しました")
		RichTextBox1.Text = ""
		TextBox2.Text = ""
		TextBox3.Text = ""
		RichTextBox1.Focus()
	End Sub

	''' <summary>
	''' Saves to slot 4 under "F4", following Button3_Click step for step.
	''' </summary>
	Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
		TextBox3.Text = "F4"
		If TextBox2.Text = "" Then
			GoTo 1
		End If
		If TextBox3.Text <> TextBox2.Text Then
            Dim d As Integer
            d = MessageBox.Show( _
            	"データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
            	"異なるキーに登録しますか？ ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

1:		If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
			Dim d As Integer
            d = MessageBox.Show( _
            	"登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            	"データ未入力です! ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
		RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

		RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
		RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

		' Index 4 matches "F4" in KeySlots, so the display side finds the text saved here.
		strLine(4) = RichTextBox1.Text
		Dim sw As New System.IO.StreamWriter( _
		"c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
		Dim i As Integer
		For i = 1 To LASTLINE
		  sw.WriteLine(strLine(i))
		Next

		sw.Close()

        MessageBox.Show(TextBox3.Text + "に保存しました")
		RichTextBox1.Text = ""
		TextBox2.Text = ""
		TextBox3.Text = ""
		RichTextBox1.Focus()
	End Sub

	''' <summary>
	''' Saves to slot 5 under "F5". Only the key and the index differ from Button3_Click.
	''' </summary>
	Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
		TextBox3.Text = "F5"
		If TextBox2.Text = "" Then
			GoTo 1
		End If
		If TextBox3.Text <> TextBox2.Text Then
            Dim d As Integer
            d = MessageBox.Show( _
            	"データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
            	"異なるキーに登録しますか？ ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

1:		If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
			Dim d As Integer
            d = MessageBox.Show( _
            	"登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            	"データ未入力です! ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
		RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

		RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
		RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

		' Slot 5 corresponds to the fifth line of the rewritten file.
		strLine(5) = RichTextBox1.Text
		Dim sw As New System.IO.StreamWriter( _
		"c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
		Dim i As Integer
		For i = 1 To LASTLINE
		  sw.WriteLine(strLine(i))
		Next

		sw.Close()

        MessageBox.Show(TextBox3.Text + "に保存しました")
		RichTextBox1.Text = ""
		TextBox2.Text = ""
		TextBox3.Text = ""
		RichTextBox1.Focus()
	End Sub

	''' <summary>
	''' Saves to slot 6 under "F6", with the same checks and conversions as Button3_Click.
	''' </summary>
	Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
		TextBox3.Text = "F6"
		If TextBox2.Text = "" Then
			GoTo 1
		End If
		If TextBox3.Text <> TextBox2.Text Then
            Dim d As Integer
            d = MessageBox.Show( _
            	"データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
            	"異なるキーに登録しますか？ ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

1:		If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
			Dim d As Integer
            d = MessageBox.Show( _
            	"登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            	"データ未入力です! ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
		RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

		RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
		RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

		' Index 6 agrees with "F6" in KeySlots.
		strLine(6) = RichTextBox1.Text
		Dim sw As New System.IO.StreamWriter( _
		"c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
		Dim i As Integer
		For i = 1 To LASTLINE
		  sw.WriteLine(strLine(i))
		Next

		sw.Close()

        MessageBox.Show(TextBox3.Text + "に保存しました")
		RichTextBox1.Text = ""
		TextBox2.Text = ""
		TextBox3.Text = ""
		RichTextBox1.Focus()
	End Sub

	''' <summary>
	''' Saves to slot 7 under "F7", with the same checks and conversions as Button3_Click.
	''' </summary>
	Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
		TextBox3.Text = "F7"
		If TextBox2.Text = "" Then
			GoTo 1
		End If
		If TextBox3.Text <> TextBox2.Text Then
            Dim d As Integer
            d = MessageBox.Show( _
            	"データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
            	"異なるキーに登録しますか？ ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

1:		If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
			Dim d As Integer
            d = MessageBox.Show( _
            	"登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            	"データ未入力です! ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
		RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

		RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
		RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

		' Index 7 agrees with "F7" in KeySlots.
		strLine(7) = RichTextBox1.Text
		Dim sw As New System.IO.StreamWriter( _
		"c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
		Dim i As Integer
		For i = 1 To LASTLINE
		  sw.WriteLine(strLine(i))
		Next

		sw.Close()

        MessageBox.Show(TextBox3.Text + "に保存しました")
		RichTextBox1.Text = ""
		TextBox2.Text = ""
		TextBox3.Text = ""
		RichTextBox1.Focus()
	End Sub

	''' <summary>
	''' Saves to slot 8 under "F8", with the same checks and conversions as Button3_Click.
	''' </summary>
	Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
		TextBox3.Text = "F8"
		If TextBox2.Text = "" Then
			GoTo 1
		End If
		If TextBox3.Text <> TextBox2.Text Then
            Dim d As Integer
            d = MessageBox.Show( _
            	"データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
            	"異なるキーに登録しますか？ ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

1:		If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
			Dim d As Integer
            d = MessageBox.Show( _
            	"登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            	"データ未入力です! ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
		RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

		RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
		RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

		' Index 8 agrees with "F8" in KeySlots.
		strLine(8) = RichTextBox1.Text
		Dim sw As New System.IO.StreamWriter( _
		"c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
		Dim i As Integer
		For i = 1 To LASTLINE
		  sw.WriteLine(strLine(i))
		Next

		sw.Close()

        MessageBox.Show(TextBox3.Text + "に保存しました")
		RichTextBox1.Text = ""
		TextBox2.Text = ""
		TextBox3.Text = ""
		RichTextBox1.Focus()
	End Sub

	''' <summary>
	''' Saves to slot 9 under "F9", with the same checks and conversions as Button3_Click.
	''' </summary>
	Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
		TextBox3.Text = "F9"
		If TextBox2.Text = "" Then
			GoTo 1
		End If
		If TextBox3.Text <> TextBox2.Text Then
            Dim d As Integer
            d = MessageBox.Show( _
            	"データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
            	"異なるキーに登録しますか？ ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

1:		If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
			Dim d As Integer
            d = MessageBox.Show( _
            	"登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            	"データ未入力です! ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
		RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

		RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
		RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

		' Index 9 agrees with "F9" in KeySlots.
		strLine(9) = RichTextBox1.Text
		Dim sw As New System.IO.StreamWriter( _
		"c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
		Dim i As Integer
		For i = 1 To LASTLINE
		  sw.WriteLine(strLine(i))
		Next

		sw.Close()

        MessageBox.Show(TextBox3.Text + "に保存しました")
		RichTextBox1.Text = ""
		TextBox2.Text = ""
		TextBox3.Text = ""
		RichTextBox1.Focus()
	End Sub

	''' <summary>
	''' Button92 saves under "F10" in slot 10. Otherwise it is the same as Button3_Click.
	''' </summary>
	Private Sub Button92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button92.Click
		TextBox3.Text = "F10"
		If TextBox2.Text = "" Then
			GoTo 1
		End If
		If TextBox3.Text <> TextBox2.Text Then
            Dim d As Integer
            d = MessageBox.Show( _
            	"データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
            	"異なるキーに登録しますか？ ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

1:		If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" Then
			Dim d As Integer
            d = MessageBox.Show( _
            	"登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            	"データ未入力です! ", _
            	MessageBoxButtons.YesNo, _
            	MessageBoxIcon.Exclamation, _
            	MessageBoxDefaultButton.Button2)
            '何が選択されたか調べる 
            If d = DialogResult.No Then
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "")
		RichTextBox1.Text = RichTextBox1.Text.Replace(" ", "　")

        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

		RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("゜", "ﾟ")
		RichTextBox1.Text = RichTextBox1.Text.Replace("、", "､")

		RichTextBox1.Text = RichTextBox1.Text.Replace("（", "(")
		RichTextBox1.Text = RichTextBox1.Text.Replace("）", ")")

		' Index 10 agrees with "F10" in KeySlots. F11 and F12 map to slots 56 and 57 there
		' instead, so their slots do not follow on from 10.
		strLine(10) = RichTextBox1.Text
		Dim sw As New System.IO.StreamWriter( _
		"c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
		Dim i As Integer
		For i = 1 To LASTLINE
		  sw.WriteLine(strLine(i))
		Next

		sw.Close()

        MessageBox.Show(TextBox3.Text + "に保存しました")
		RichTextBox1.Text = ""
		TextBox2.Text = ""
		TextBox3.Text = ""
		RichTextBox1.Focus()
	End Sub

    ''' <summary>
    ''' The strLine slot of every key that takes a phrase, by the key's name on its buttons.
    ''' </summary>
    Private Shared ReadOnly KeySlots As New Dictionary(Of String, Integer) From {
        {"F1", 1}, {"F2", 2}, {"F3", 3}, {"F4", 4}, {"F5", 5}, {"F6", 6}, {"F7", 7}, {"F8", 8}, {"F9", 9},
        {"F10", 10}, {"F11", 56}, {"F12", 57}, {"SA", 11}, {"SB", 12}, {"SD", 14}, {"SF", 16}, {"SG", 17},
        {"SH", 18}, {"SS", 29}, {"SV", 32}, {"SX", 34}, {"SY", 35}, {"SZ", 36}, {"CTRL", 39}, {"変換", 42},
        {"BACKSP", 44}, {"漢字", 45}, {"カタカナ", 46}, {"WINDOW", 48}, {"Applica", 49}}

    ''' <summary>
    ''' Same steps as Button3_Click, for F1 (slot 1), WINDOW (48) and Applica (49).
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button96.Click, Button98.Click
        ' The key comes from the clicked button's own caption, so each of the three buttons saves
        ' to the slot its text maps to in KeySlots. Because sender is typed as Object, this member
        ' access is resolved at run time.
        TextBox3.Text = sender.Text
        ' AndAlso folds the single-key handlers' jump into one test: the different-key prompt
        ' appears only when a key was loaded and it differs from this one.
        If TextBox2.Text <> "" AndAlso TextBox3.Text <> TextBox2.Text Then
            If MessageBox.Show("データが存在していたキーと異なるキーに保存しようとしています。それで良い場合はYESを、中止する場合はNOをクリックして下さい ", _
                "異なるキーに登録しますか？ ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                TextBox3.Text = ""
                RichTextBox1.Focus()
                Exit Sub
            End If
        End If

        ' AndAlso short-circuits, so the empty-input prompt is shown only for input that is empty
        ' once line breaks are dropped, and a No answer ends the save.
        If RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "") = "" AndAlso MessageBox.Show("登録するデータがまだ入力されてません。このまま登録すると、以前の登録データある場合、それは上書きされ、白紙消去となります。よろしいですか？ どれかボタンをクリックください ", _
            "データ未入力です! ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            RichTextBox1.Focus()
            Exit Sub
        End If

        ' One chained call does the line-break removal and space widening that the single-key
        ' handlers do in two assignments. The order is the same, so ISZenkaku sees the same text.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "").Replace(vbLf, "").Replace(" ", "　")
        Dim result As Integer = ISZenkaku(RichTextBox1.Text)
        If result = DialogResult.Yes Then
            RichTextBox1.Focus()
            Exit Sub
        ElseIf result = DialogResult.No Then
            RichTextBox1.Text = ""
            RichTextBox1.Focus()
            Exit Sub
        End If

        ' The marks, comma and brackets are converted only after the test passes, as in
        ' Button3_Click.
        RichTextBox1.Text = RichTextBox1.Text.Replace("゛", "ﾞ").Replace("゜", "ﾟ").Replace("、", "､").Replace("（", "(").Replace("）", ")")
        strLine(KeySlots(TextBox3.Text)) = RichTextBox1.Text
        ' This uses the same file, overwrite mode and encoding as the single-key handlers, so
        ' every save handler rewrites one shared file.
        Dim sw As New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i As Integer = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next
        sw.Close()

        MessageBox.Show(TextBox3.Text + "に保存しました")
        RichTextBox1.Text = ""
        ' Resetting both key boxes returns the form to the fresh-entry state.
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Returns 0 when every character of the text is full-width (two bytes in code page 932;
    ''' empty text passes). Otherwise it asks whether to correct the text (Yes, the text is kept)
    ''' or to discard it (No, the caller clears it) and returns that answer.
    ''' </summary>
    Public Function ISZenkaku(ByVal text As String) As Integer
        ' Example: "ＡＢ" is 2 characters and 4 bytes, so the function returns 0. "ＡB" is 2
        ' characters and 3 bytes, and since 3 <> 4 the prompt appears.
        If System.Text.Encoding.GetEncoding(932).GetByteCount(text) = text.Length * 2 Then Return 0
        ' No default button is given, so the first button, Yes, is preselected, and the callers
        ' act on the DialogResult value returned here.
        Return MessageBox.Show("半角文字が含まれていますので登録できません。修正する場合はYESを、破棄する場合はNOをクリックして下さい ", _
            "半角文字があります! ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
    End Function

    ''' <summary>
    ''' Right side: shows the phrase stored under the key in RichTextBox2 and the key in TextBox1.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click, Button12.Click, Button13.Click, _
        Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click, Button19.Click, Button93.Click, Button103.Click, Button104.Click, _
        Button51.Click, Button52.Click, Button54.Click, Button56.Click, Button57.Click, Button58.Click, Button69.Click, Button72.Click, Button74.Click, _
        Button75.Click, Button76.Click, Button78.Click, Button84.Click, Button86.Click, Button89.Click, Button91.Click, Button97.Click, Button99.Click
        ' The caption fills the key box and also indexes KeySlots below, so a button whose text is
        ' not in the table throws on the lookup.
        TextBox1.Text = sender.Text
        ' This only displays the stored text, and strLine and the file are left unchanged.
        RichTextBox2.Text = strLine(KeySlots(sender.Text))
        RichTextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Reedit: the shown phrase goes to the input box and its key to TextBox2 (on EDIT), the key
    ''' the save handlers compare with.
    ''' </summary>
    Private Sub Button100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button100.Click
        ' If nothing has been shown yet, both boxes are empty, and the next save then behaves as a
        ' fresh entry.
        RichTextBox1.Text = RichTextBox2.Text
        TextBox2.Text = TextBox1.Text
        RichTextBox1.Focus()
    End Sub

    '入力取り消し
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        ' Clearing TextBox2 as well makes the next save a fresh entry that skips the different-key
        ' prompt. TextBox3 is left alone, but every save handler sets it before use.
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        RichTextBox1.Focus()
    End Sub

    'RETURN
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The timer is stopped before the clip is released. Otherwise its next tick would clip the
        ' cursor to the hidden form again.
        Timer1.Stop()
        ' An empty rectangle removes the cursor restriction.
        Cursor.Clip = Rectangle.Empty
        ' Hide, not Close, keeps this instance and its controls, so showing it again reuses the
        ' same form.
        Hide()
        ' Form1 here is the default instance, and focus goes to its input box.
        Form1.RichTextBox1.Focus()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The clip is reapplied on every tick, so a clip released elsewhere while the timer runs
        ' is restored at the next tick. Example: a form at (100, 50) sized 400 by 300 gives (100,
        ' 58, 400, 300), which reaches 8 pixels below the form's bottom edge.
        Cursor.Clip = New Rectangle(Location.X, Location.Y + 8, Size.Width, Size.Height)
    End Sub

    Private Sub RichTextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox2.GotFocus
        ' Focus is sent straight back to the input box, so the display box never keeps focus and
        ' keystrokes stay in RichTextBox1.
        RichTextBox1.Focus()
    End Sub
End Class
