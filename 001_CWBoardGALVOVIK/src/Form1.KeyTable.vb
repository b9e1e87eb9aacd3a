Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Turns each key pressed in RichTextBox1 into text appended to RichTextBox3. Ltr chooses the
    ''' table: 0 gives full-width Latin and symbols, 1 gives kana. Unshifted F1 to F8 and most
    ''' shifted letters insert stored phrases from strLine, which needs an entry at every index used
    ''' here, up to 49.
    ''' </summary>
    Sub RichTextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown

        ' The rest of this block is one ElseIf chain tested top to bottom, and the first match
        ' wins. Where a key, Ltr and Shift combination appears twice, the earlier branch supplies
        ' the text. Keys.XButton1 skips the chain but still runs the focus block at the end.
        If e.KeyCode <> Keys.XButton1 Then

            ' KeyCode has the modifier bits masked off, so Shift+F1, Ctrl+F1 and Alt+F1 all take
            ' this branch and insert strLine(1). The same holds for F2 to F8. None of these eight
            ' branches tests Ltr, so the phrase is the same in both alphabets.
            If e.KeyCode = Keys.F1 Then

                ' Stored-phrase inserts focus RichTextBox3 before appending and return focus to
                ' RichTextBox1 afterwards, so typing continues in RichTextBox1.
                RichTextBox3.Focus()
                ' F1 to F8 map straight to strLine(1) to strLine(8).
                RichTextBox3.AppendText(strLine(1))
                ' AppendText always adds at the end of RichTextBox3, whatever its caret or
                ' selection, so focusing it first does not change where the phrase lands. The
                ' RichTextBox3.Focus() after the chain and the focus block at the end still run
                ' after this line.
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.F2 Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(2))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.F3 Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(3))
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.F4 Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(4))
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.F5 Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(5))
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.F6 Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(6))
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.F7 Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(7))
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.F8 Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(8))
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.A And Ltr = 0 And e.Shift = False Then
                ' Unshifted letters test Ltr, so with any Ltr other than 0 or 1 they append
                ' nothing.
                RichTextBox3.AppendText("Ａ")

            ElseIf e.KeyCode = Keys.A And Ltr = 1 And e.Shift = False Then
                ' The kana branches follow the JIS kana keyboard layout, where the A key carries ち
                ' and the B key carries こ. The punctuation keys further down map the same way, for
                ' example Oemplus to れ and Oemcomma to ね.
                RichTextBox3.AppendText("ち")

            ElseIf e.KeyCode = Keys.B And Ltr = 0 And e.Shift = False Then
                ' Plain letter and symbol branches like this one append without first focusing
                ' RichTextBox3. The text still goes to the end of the buffer.
                RichTextBox3.AppendText("Ｂ")

            ElseIf e.KeyCode = Keys.B And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("こ")

            ElseIf e.KeyCode = Keys.C And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｃ")

            ElseIf e.KeyCode = Keys.C And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("そ")

            ElseIf e.KeyCode = Keys.D And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｄ")

            ElseIf e.KeyCode = Keys.D And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("し")

            ElseIf e.KeyCode = Keys.E And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｅ")

            ElseIf e.KeyCode = Keys.E And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("い")

            ElseIf e.KeyCode = Keys.F And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｆ")

            ElseIf e.KeyCode = Keys.F And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("は")

            ElseIf e.KeyCode = Keys.G And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｇ")

            ElseIf e.KeyCode = Keys.G And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("き")

            ElseIf e.KeyCode = Keys.H And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｈ")

            ElseIf e.KeyCode = Keys.H And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("く")

            ElseIf e.KeyCode = Keys.I And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｉ")

            ElseIf e.KeyCode = Keys.I And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("に")

            ElseIf e.KeyCode = Keys.J And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｊ")

            ElseIf e.KeyCode = Keys.J And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ま")

            ElseIf e.KeyCode = Keys.K And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｋ")

            ElseIf e.KeyCode = Keys.K And Ltr = 1 And e.Shift = False Then
                ' Example: with Ltr 1 and no Shift, pressing T and then S appends か and then と.
                ' With Ltr 0 the same keys append Ｔ and then Ｓ.
                RichTextBox3.AppendText("の")

            ElseIf e.KeyCode = Keys.L And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｌ")

            ElseIf e.KeyCode = Keys.L And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("り")

            ElseIf e.KeyCode = Keys.M And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｍ")

            ElseIf e.KeyCode = Keys.M And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("も")

            ElseIf e.KeyCode = Keys.N And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｎ")

            ElseIf e.KeyCode = Keys.N And Ltr = 1 And e.Shift = False Then
                ' The next branch comes before the shifted-letter branches further down, so
                ' Shift+N splits by alphabet: ～ there for kana, and ％ further down for Latin.
                RichTextBox3.AppendText("み")

            ElseIf e.KeyCode = Keys.N And Ltr = 1 And e.Shift = True Then
                ' Shift+N in kana writes the same ～ as Shift+M but leaves Ltr at 1.
                RichTextBox3.Focus()
                RichTextBox3.AppendText("～")
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.O And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｏ")

            ElseIf e.KeyCode = Keys.O And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ら")

            ElseIf e.KeyCode = Keys.P And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｐ")

            ElseIf e.KeyCode = Keys.P And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("せ")

            ElseIf e.KeyCode = Keys.Q And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｑ")

            ElseIf e.KeyCode = Keys.Q And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("た")

            ElseIf e.KeyCode = Keys.R And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｒ")

            ElseIf e.KeyCode = Keys.R And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("す")

            ElseIf e.KeyCode = Keys.S And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｓ")

            ElseIf e.KeyCode = Keys.S And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("と")

            ElseIf e.KeyCode = Keys.T And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｔ")

            ElseIf e.KeyCode = Keys.T And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("か")

            ElseIf e.KeyCode = Keys.U And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｕ")

            ElseIf e.KeyCode = Keys.U And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("な")

            ElseIf e.KeyCode = Keys.V And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｖ")

            ElseIf e.KeyCode = Keys.V And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.V And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ひ")

            ElseIf e.KeyCode = Keys.V And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.W And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｗ")

            ElseIf e.KeyCode = Keys.W And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("て")

            ElseIf e.KeyCode = Keys.X And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｘ")

            ElseIf e.KeyCode = Keys.X And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("さ")

            ElseIf e.KeyCode = Keys.Y And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｙ")

            ElseIf e.KeyCode = Keys.Y And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ん")

            ElseIf e.KeyCode = Keys.Z And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("Ｚ")

            ElseIf e.KeyCode = Keys.Z And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("つ")

            ElseIf e.KeyCode = Keys.D3 And Ltr = 1 And e.Shift = False Then
                ' In kana the digit row gives a kana unshifted. With Shift, 1 to 5 give full-width
                ' digits instead and 0 gives を, so Shift+3 appends ３, not a kana.
                RichTextBox3.AppendText("あ")

            ElseIf e.KeyCode = Keys.D3 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("３")

            ElseIf e.KeyCode = Keys.D4 And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("う")

            ElseIf e.KeyCode = Keys.D4 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("４")

            ElseIf e.KeyCode = Keys.D5 And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("え")

            ElseIf e.KeyCode = Keys.D5 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("５")

            ElseIf e.KeyCode = Keys.D6 And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("お")

            ElseIf e.KeyCode = Keys.D6 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.D7 And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("や")

            ElseIf e.KeyCode = Keys.D7 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.OemSemicolon And Ltr = 1 And e.Shift = False Then
                ' OemSemicolon is the JIS key that carries け. Shifted in kana it has no branch of
                ' its own here and falls through to the ＶＡ branch further down, which has no Ltr
                ' test.
                RichTextBox3.AppendText("け")

            ElseIf e.KeyCode = Keys.D1 And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ぬ")

            ElseIf e.KeyCode = Keys.D1 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("１")

            ElseIf e.KeyCode = Keys.Oemcomma And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ね")

            ElseIf e.KeyCode = Keys.Oemcomma And Ltr = 1 And e.Shift = True Then
                ' Shift+comma in kana appends the half-width ideographic comma ､, not a full-width
                ' one.
                RichTextBox3.AppendText("､")

            ElseIf e.KeyCode = Keys.D2 And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ふ")

            ElseIf e.KeyCode = Keys.D2 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("２")

            ElseIf e.KeyCode = Keys.OemQuotes And Ltr = 1 Then
                ' No Shift test, so in kana this key gives へ with or without Shift; the same holds
                ' for OemMinus below.
                RichTextBox3.AppendText("へ")

            ElseIf e.KeyCode = Keys.OemMinus And Ltr = 1 Then
                ' In kana, OemMinus gives ほ whether or not Shift is held. The Latin ＝ for
                ' Shift+OemMinus further down is therefore only reached with Ltr 0.
                RichTextBox3.AppendText("ほ")

            ElseIf e.KeyCode = Keys.OemCloseBrackets And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("む")

            ElseIf e.KeyCode = Keys.OemCloseBrackets And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("」")

            ElseIf e.KeyCode = Keys.OemQuestion And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("め")

            ElseIf e.KeyCode = Keys.OemQuestion And Ltr = 1 And e.Shift = True Then
                ' Shift+OemQuestion gives the same full-width ？ in both alphabets: through this
                ' branch for kana and a later branch for Latin.
                RichTextBox3.AppendText("？")

            ElseIf e.KeyCode = Keys.D0 And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("わ")

            ElseIf e.KeyCode = Keys.D0 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("を")

            ElseIf e.KeyCode = Keys.D9 And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("よ")

            ElseIf e.KeyCode = Keys.D9 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.D8 And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ゆ")

            ElseIf e.KeyCode = Keys.D8 And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.OemPeriod And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("る")

            ElseIf e.KeyCode = Keys.Oemplus And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("れ")

            ElseIf e.KeyCode = Keys.OemBackslash And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ろ")

            ElseIf e.KeyCode = Keys.OemPipe And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.Oemtilde And Ltr = 1 And e.Shift = False Then
                ' ﾞ is the half-width voiced sound mark, and ﾟ from OemOpenBrackets is the
                ' half-width semi-voiced mark. Each is appended as a separate character after
                ' whatever is already in the buffer, and nothing here merges it into the kana
                ' before it. Example: は followed by this key leaves the two characters は and ﾞ,
                ' not ば.
                RichTextBox3.AppendText("ﾞ")

            ElseIf e.KeyCode = Keys.Oemtilde And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.Oemtilde And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("＠")

            ElseIf e.KeyCode = Keys.Oemtilde And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("‘")

            ElseIf e.KeyCode = Keys.OemOpenBrackets And Ltr = 1 And e.Shift = False Then
                RichTextBox3.AppendText("ﾟ")

            ElseIf e.KeyCode = Keys.OemPipe And Ltr = 1 And e.Shift = False Then
                ' The text is a space followed by the long vowel mark ー, so each press adds two
                ' characters to RichTextBox3.
                RichTextBox3.AppendText(" ー")

            ElseIf e.KeyCode = Keys.OemPipe And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.D1 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("１")

            ElseIf e.KeyCode = Keys.D1 And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("！")

            ElseIf e.KeyCode = Keys.D2 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("２")

            ElseIf e.KeyCode = Keys.D2 And Ltr = 0 And e.Shift = True Then
                ' Unlike the literals around it, this character comes from Chr. For codes above
                ' 255, Chr's result depends on the machine's ANSI code page.
                RichTextBox3.AppendText(Chr(33128))

            ElseIf e.KeyCode = Keys.D3 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("３")

            ElseIf e.KeyCode = Keys.D3 And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("＃")

            ElseIf e.KeyCode = Keys.D4 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("４")

            ElseIf e.KeyCode = Keys.D4 And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("＄")

            ElseIf e.KeyCode = Keys.D5 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("５")

            ElseIf e.KeyCode = Keys.D5 And e.Shift = True Then
                ' No Ltr test; shifted D5 in kana is taken earlier by the Ltr 1 branch.
                RichTextBox3.AppendText("％")

            ElseIf e.KeyCode = Keys.D6 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("６")

            ElseIf e.KeyCode = Keys.D6 And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("＆")

            ElseIf e.KeyCode = Keys.D7 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("７")

            ElseIf e.KeyCode = Keys.D7 And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("’")

            ElseIf e.KeyCode = Keys.D8 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("８")

            ElseIf e.KeyCode = Keys.D8 And Ltr = 0 And e.Shift = True Then
                ' Shift+8 and Shift+9 in Latin give half-width ( and ). These are the same
                ' characters Tab appends to mark an alphabet switch, so in RichTextBox3 a typed
                ' parenthesis and a switch mark look alike.
                RichTextBox3.AppendText("(")

            ElseIf e.KeyCode = Keys.D9 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("９")

            ElseIf e.KeyCode = Keys.D9 And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText(")")

            ElseIf e.KeyCode = Keys.D0 And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("０")

            ElseIf e.KeyCode = Keys.D0 And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.OemMinus And Ltr = 0 And e.Shift = False Then
                ' Latin OemMinus gives full-width －, and with Shift it gives ＝. Unshifted
                ' OemSemicolon further down also gives ＝, so two keys produce that character.
                RichTextBox3.AppendText("－")

            ElseIf e.KeyCode = Keys.OemMinus And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("＝")

            ElseIf e.KeyCode = Keys.OemQuotes And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("＾")

            ElseIf e.KeyCode = Keys.OemQuotes And Ltr = 0 And e.Shift = True Then
                ' In kana the OemQuotes key gives へ either way. ～ in kana therefore comes only
                ' from Shift+N or Shift+M.
                RichTextBox3.AppendText("～")

            ElseIf e.KeyCode = Keys.OemPipe And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("￥")

            ElseIf e.KeyCode = Keys.OemPipe And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("｜")

            ElseIf e.KeyCode = Keys.Oemtilde And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.Oemtilde And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.OemOpenBrackets And Ltr = 0 And e.Shift = False Then
                ' In Latin the bracket keys pair up: ［ and ］ unshifted, ｛ and ｝ with Shift.
                RichTextBox3.AppendText("［")

            ElseIf e.KeyCode = Keys.OemOpenBrackets And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("｛")

            ElseIf e.KeyCode = Keys.Oemplus And Ltr = 0 And e.Shift = False Then
                ' Unshifted Oemplus in Latin gives full-width ；. With Shift it gives the AR K text
                ' in both alphabets, through the next two branches.
                RichTextBox3.AppendText("；")

            ElseIf e.KeyCode = Keys.Oemplus And Ltr = 0 And e.Shift = True Then
                ' The leading space keeps the prosign apart from text already in the buffer. Ltr 1
                ' gives the same text in the next branch.
                RichTextBox3.AppendText(" AR K")

            ElseIf e.KeyCode = Keys.Oemplus And Ltr = 1 And e.Shift = True Then
                RichTextBox3.AppendText(" AR K")

            ElseIf e.KeyCode = Keys.OemSemicolon And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("＝")

            ElseIf e.KeyCode = Keys.OemSemicolon And e.Shift = True Then
                ' No Ltr test, so Shift+OemSemicolon gives ＶＡ in both alphabets.
                RichTextBox3.AppendText("ＶＡ")

            ElseIf e.KeyCode = Keys.OemCloseBrackets And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("］")

            ElseIf e.KeyCode = Keys.OemCloseBrackets And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("｝")

            ElseIf e.KeyCode = Keys.Oemcomma And Ltr = 0 And e.Shift = False Then
                ' The Latin comma and period keys give full-width ， and ．, and with Shift ＜ and ＞.
                RichTextBox3.AppendText("，")

            ElseIf e.KeyCode = Keys.Oemcomma And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("＜")

            ElseIf e.KeyCode = Keys.OemPeriod And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("．")

            ElseIf e.KeyCode = Keys.OemPeriod And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("＞")

            ElseIf e.KeyCode = Keys.OemQuestion And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("／")

            ElseIf e.KeyCode = Keys.OemQuestion And Ltr = 0 And e.Shift = True Then
                RichTextBox3.AppendText("？")

            ElseIf e.KeyCode = Keys.OemBackslash And Ltr = 0 And e.Shift = False Then
                RichTextBox3.AppendText("")

            ElseIf e.KeyCode = Keys.OemBackslash And Ltr = 0 And e.Shift = True Then
                ' Shift+OemBackslash gives ＿ in Latin. In kana the unshifted key gives ろ, and the
                ' shifted key matches no branch, so nothing is appended and only the focus steps
                ' after the chain run.
                RichTextBox3.AppendText("＿")

            ElseIf e.KeyCode = Keys.A And e.Shift = True Then

                RichTextBox3.Focus()
                ' Shifted letters ignore Ltr and use strLine(10 + position of the letter in the
                ' alphabet): A is 11, B 12, S 29, Z 36.
                RichTextBox3.AppendText(strLine(11))
                ' The index rule holds for the letters that read strLine here: A 11, B 12, D 14, F
                ' 16, G 17, H 18, S 29, X 34, Y 35 and Z 36.
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.B And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(12))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.C And e.Shift = True Then

            ElseIf e.KeyCode = Keys.D And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(14))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.E And e.Shift = True Then

                RichTextBox3.Focus()
                ' Shift+E appends the full-width digit ８ in both alphabets. Shift+Q, R, T and W
                ' likewise give ６, ９, ０ and ７.
                RichTextBox3.AppendText("８")

                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.F And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(16))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.G And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(17))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.H And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(18))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.I And e.Shift = True Then
                RichTextBox3.Focus()
                RichTextBox3.AppendText("＃")
                RichTextBox1.Focus()
                Ltr = 1

            ElseIf e.KeyCode = Keys.M And e.Shift = True Then
                RichTextBox3.Focus()
                RichTextBox3.AppendText("～")
                RichTextBox1.Focus()
                ' With Ltr already 0, Shift+M still appends ～ and leaves Ltr at 0. In kana,
                ' Shift+M reaches this branch because the earlier kana branch for ～ tests only N.
                Ltr = 0

            ElseIf e.KeyCode = Keys.N And Ltr = 0 And e.Shift = True Then
                RichTextBox3.Focus()
                ' Only Latin reaches this branch. It gives the same ％ as Shift+D5 in Latin.
                RichTextBox3.AppendText("％")
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.O And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText("＃")
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.P And e.Shift = True Then

                RichTextBox3.Focus()
                ' Leading space as with AR K; fixed text rather than a strLine entry.
                RichTextBox3.AppendText(" PSE K")
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.Q And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText("６")
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.R And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText("９")
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.S And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(29))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.T And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText("０")
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.U And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText("」")
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.V And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(32))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.W And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText("７")
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.X And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(34))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.Y And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(35))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.Z And e.Shift = True Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(36))
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.Tab Then
                ' Tab toggles the alphabet and marks the change in the buffer: ( when going to
                ' Latin, ) when going to kana. With Ltr neither 0 nor 1 it does nothing.
                If Ltr = 1 Then
                    ' ElseIf is not re-tested after a branch runs, so setting Ltr to 0 here does
                    ' not fall into the Ltr = 0 test below, and one Tab flips the alphabet exactly
                    ' once. Example: with Ltr 1, Tab and then A append ( and then Ａ.
                    Ltr = 0
                    RichTextBox3.Focus()
                    RichTextBox3.AppendText("(")
                    RichTextBox1.Focus()
                ElseIf Ltr = 0 Then
                    ' Example: with Ltr 0, Tab and then A append ) and then ち.
                    Ltr = 1
                    RichTextBox3.Focus()
                    RichTextBox3.AppendText(")")
                    RichTextBox1.Focus()
                End If

            ElseIf e.KeyData = (Keys.F1 Or Keys.F17) Then

                ' KeyData must equal F1 Or F17 exactly (&H70 Or &H80 = &HF0) with no modifier
                ' bits. Its KeyCode is &HF0, not F1, so the plain F1 branch above does not take
                ' it. This switch appends nothing and only recolours the buttons: Button1 is lit
                ' for Ltr 1, Button2 for Ltr 0.
                If Ltr = 0 Then
                    ' As with Tab, the ElseIf below is not re-tested, so one press flips Ltr once.
                    ' The two Focus calls move focus to RichTextBox3 and straight back.
                    Ltr = 1
                    RichTextBox3.Focus()
                    RichTextBox1.Focus()
                    Button1.BackColor = Color.GreenYellow
                    Button2.BackColor = Color.LightGray

                    For i As Integer = 0 To 2000
                    Next

                ElseIf Ltr = 1 Then
                    Ltr = 0
                    RichTextBox3.Focus()
                    RichTextBox1.Focus()
                    Button2.BackColor = Color.GreenYellow
                    Button1.BackColor = Color.LightGray

                End If




            ElseIf e.KeyCode = Keys.ControlKey Then

                ' The Control key alone inserts strLine(39); its KeyCode is ControlKey, not a
                ' combination.
                RichTextBox3.Focus()
                ' Pressing Ctrl raises its own KeyDown with KeyCode ControlKey before the second
                ' key of a shortcut. A Ctrl shortcut typed here therefore first inserts
                ' strLine(39), and the second key then goes through the chain on its own KeyCode;
                ' for example, Ctrl+A also appends Ａ or ち. Holding Ctrl repeats the KeyDown, and
                ' each repeat inserts the phrase again.
                RichTextBox3.AppendText(strLine(39))
                RichTextBox1.Focus()


            ElseIf e.KeyCode = Keys.IMENonconvert Then
                ' Nonconvert steps NumericUpDown1 down by its Increment and Menu (Alt) steps it
                ' up; both stop at the control's Minimum and Maximum.
                NumericUpDown1.DownButton()
            ElseIf e.KeyCode = Keys.Space Then
                ' Space and Enter go to SPACESUB and ENTERSUB with no Ltr or Shift test, so
                ' Shift+Space and Shift+Enter go there too.
                SPACESUB()
            ElseIf e.KeyCode = Keys.IMEConvert Then

                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(42))
                ' IMEConvert and IMENonconvert are the Japanese keyboard's conversion keys.
                ' Convert inserts strLine(42), while Nonconvert steps NumericUpDown1 instead.
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.Enter Then
                ENTERSUB()
            ElseIf e.KeyCode = Keys.Back Then

                RichTextBox3.Focus()
                ' Backspace does not delete here. This handler appends strLine(44) to RichTextBox3
                ' and removes nothing from it.
                RichTextBox3.AppendText(strLine(44))
                RichTextBox1.Focus()


            ElseIf e.KeyData = (Keys.F4 Or Keys.F17) Or e.KeyData = (Keys.F5 Or Keys.F17) Then

                ' Matches KeyData &HF3 (F4 Or F17) or &HF4 (F5 Or F17), and both insert
                ' strLine(45). A held modifier changes KeyData and stops the match.
                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(45))
                RichTextBox1.Focus()


            ElseIf e.KeyData = (Keys.F3 Or Keys.F17) Then

                ' KeyData &HF2, that is F3 Or F17.
                RichTextBox3.Focus()
                RichTextBox3.AppendText(strLine(46))
                RichTextBox1.Focus()

            ElseIf e.KeyCode = Keys.Menu Then
                ' Menu is the KeyCode of the Alt key. Pressing Alt alone, or before another key,
                ' steps NumericUpDown1 up once for each KeyDown, and holding Alt repeats the step.
                NumericUpDown1.UpButton()
                ' Keys.XButton1 is the key the test at the top skips. If this synthesized down
                ' and up (flag &H2) comes back through this handler, it only reaches the focus
                ' block at the end.
                keybd_event(Keys.XButton1, 0, 0, 0)
                keybd_event(Keys.XButton1, 0, &H2, 0)
            ElseIf e.KeyCode = Keys.LWin Then

                RichTextBox3.Focus()
                ' LWin is the left Windows key. The right one has KeyCode RWin and is not handled
                ' in this chain.
                RichTextBox3.AppendText(strLine(48))
                RichTextBox1.Focus()
                ' Sends Escape down and then up (flag &H2), after the phrase is appended.
                keybd_event(Keys.Escape, 0, 0, 0)
                keybd_event(Keys.Escape, 0, &H2, 0)
            ElseIf e.KeyCode = Keys.Apps Then

                RichTextBox3.Focus()
                ' Apps is the context-menu key. It maps to strLine(49), the highest strLine index
                ' this handler reads.
                RichTextBox3.AppendText(strLine(49))
                RichTextBox1.Focus()

            End If

            ' Runs for every key except XButton1, whether or not a branch matched.
            RichTextBox3.Focus()

        End If

        ' The flags are checked in the order Memo, Log, Serch, Tx, and only the first one set gets
        ' focus. The call after End If runs regardless, so the handler always returns with
        ' RichTextBox1 focused.
        If MemoFlag = 1 Then
            RichTextBoxEX4.Focus()
        ElseIf LogFlag = 1 Then
            RichTextBoxEX5.Focus()
        ElseIf SerchFlag = 1 Then
            RichTextBoxEX6.Focus()
        ElseIf TxFlag = 1 Then
            RichTextBox1.Focus()
        End If
        RichTextBox1.Focus()
    End Sub


End Class
