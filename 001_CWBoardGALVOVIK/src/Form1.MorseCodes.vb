' Plays characters as fixed keying sequences and handles several of the form's controls. Each mors
' routine is a fixed list of calls: DOTLONG and DASHLONG key the elements, OFFone sits between
' elements of one group, and OFFtry closes the group. A few routines call only OFFQuad. SPACESUB
' and ENTERSUB either append a character to RichTextBox3 or switch Ltr, choosing by SelectSPACE or
' SelectENTER. NumericUpDown1 sets DOTHensu, DASHHensu and OFFoneHensu from KeySpeed. The GotFocus
' handlers read the shared flags TxFlag, LogFlag, SerchFlag and MemoFlag to move focus to the box
' that belongs to the current mode.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keys -..- (dash, dot, dot, dash). Most routines below follow this shape: OFFone after every
    ''' element but the last, and OFFtry after the last. Adding a character means listing its
    ''' elements in that form.
    ''' </summary>
    Sub morsＸ()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -.--.
    ''' </summary>
    Sub morsＹ()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys --..; morsふ makes the same calls.
    ''' </summary>
    Sub morsＺ()

        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys --.--. With five elements, four OFFone calls come before the closing OFFtry.
    ''' </summary>
    Sub morsあ()

        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-, the two-element shape: one OFFone, then OFFtry.
    ''' </summary>
    Sub morsい()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    Sub morsう()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -.---.
    ''' </summary>
    Sub morsえ()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-...; morsKAKULEFT makes the same calls.
    ''' </summary>
    Sub morsお()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-...
    ''' </summary>
    Sub morsか()

        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -.-...
    ''' </summary>
    Sub morsき()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ...-.
    ''' </summary>
    Sub morsく()

        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -.--, the same calls as morsＹ.
    ''' </summary>
    Sub morsけ()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ----, four dashes and no dot.
    ''' </summary>
    Sub morsこ()

        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -.-.-.
    ''' </summary>
    Sub morsさ()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys --.-..
    ''' </summary>
    Sub morsし()

        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ---.-.
    ''' </summary>
    Sub morsす()

        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .---..
    ''' </summary>
    Sub morsせ()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    Sub morsそ()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -.
    ''' </summary>
    Sub morsた()


        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ..-..
    ''' </summary>
    Sub morsち()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    ''' <summary>
    ''' Keys .--..
    ''' </summary>
    Sub morsつ()

        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    ''' <summary>
    ''' Keys .-.--.
    ''' </summary>
    Sub morsて()

        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ..-...
    ''' </summary>
    Sub morsと()


        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-..
    ''' </summary>
    Sub morsな()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -.-..
    ''' </summary>
    Sub morsに()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys four dots.
    ''' </summary>
    Sub morsぬ()

        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub


    ''' <summary>
    ''' Keys --.-.
    ''' </summary>
    Sub morsね()

        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ..--.
    ''' </summary>
    Sub morsの()


        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -....
    ''' </summary>
    Sub morsは()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    ''' <summary>
    ''' Keys --..-.
    ''' </summary>
    Sub morsひ()

        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub
    Sub morsふ()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' A single DOTLONG with no OFFone, because OFFone only appears between two elements.
    ''' </summary>
    Sub morsへ()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -...
    ''' </summary>
    Sub morsほ()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -..-, the same calls as morsＸ.
    ''' </summary>
    Sub morsま()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ..-.-.
    ''' </summary>
    Sub morsみ()

        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub
    ''' <summary>
    ''' A single DASHLONG followed directly by OFFtry.
    ''' </summary>
    Sub morsむ()

        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -...-, the same calls as morsEQUAL.
    ''' </summary>
    Sub morsめ()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -..-., the same calls as morsSLASH.
    ''' </summary>
    Sub morsも()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .--.
    ''' </summary>
    Sub morsや()

        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -..--.
    ''' </summary>
    Sub morsゆ()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    ''' <summary>
    ''' Keys --.
    ''' </summary>
    Sub morsよ()

        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys three dots.
    ''' </summary>
    Sub morsら()


        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys --..
    ''' </summary>
    Sub morsり()


        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -.--.; morsAMP makes the same calls.
    ''' </summary>
    Sub morsる()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys three dashes.
    ''' </summary>
    Sub morsれ()

        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-.-.
    ''' </summary>
    Sub morsろ()

        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys -.-.
    ''' </summary>
    Sub morsわ()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-.-.; morsATO makes the same calls.
    ''' </summary>
    Sub morsん()

        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .---.
    ''' </summary>
    Sub morsを()

        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .----. Every digit routine through mors０ keys exactly five elements, moving from .----
    ''' through ..... and -.... to -----.
    ''' </summary>
    Sub mors１()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    Sub mors２()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    Sub mors３()

        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub
    Sub mors４()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    Sub mors５()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    Sub mors６()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    Sub mors７()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Sub mors８()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    Sub mors９()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    Sub mors０()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    Sub morsDK()


    End Sub

    ''' <summary>
    ''' Keys six elements, -..---. The first five are each followed by OFFone, and only the sixth
    ''' DASHLONG is closed by OFFtry.
    ''' </summary>
    Sub morsSHP()
        'MORSのSHPは15.7giku
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()

        '=====17.7giku 2013/4/24 wed =======
        OFFone()
        DASHLONG()
        OFFtry()
        '=====================================

    End Sub


    ''' <summary>
    ''' SelectSPACE selects one of four actions, and any other value does nothing. Modes 2 to 4 act
    ''' only when Ltr is 0 or 1. Mode 2 with Ltr 1 also needs JapanDevideFlag to be 0 or 1. Example:
    ''' mode 4 with Ltr 0 sets Ltr to 1 and appends ")"; the next call sets Ltr back to 0 and
    ''' appends "(".
    ''' </summary>
    Sub SPACESUB()
        If SelectSPACE = 2 Then
            If Ltr = 0 Then  'ローマ字の時
                ' Focus moves to RichTextBox3 for the append and back to RichTextBox1 afterwards.
                ' When TxFlag is 1, the GotFocus handlers on RichTextBox3 also send focus to
                ' RichTextBox1.
                RichTextBox3.Focus()
                RichTextBox3.AppendText("＝")
                RichTextBox1.Focus()
            ElseIf Ltr = 1 Then 'カナの時
                If JapanDevideFlag = 1 Then
                    RichTextBox3.Focus()
                    RichTextBox3.AppendText("」")
                    RichTextBox1.Focus()
                ElseIf JapanDevideFlag = 0 Then
                    RichTextBox3.Focus()
                    RichTextBox3.AppendText("､")
                    RichTextBox1.Focus()
                End If
            End If

        ElseIf SelectSPACE = 1 Then
            RichTextBox3.Focus()
            RichTextBox3.AppendText("　")
            RichTextBox1.Focus()

        ElseIf SelectSPACE = 3 Then
            If Ltr = 0 Then 'ローマ字の時

                ' Mode 3 only flips Ltr and recolors the buttons, appending no text. The
                ' GreenYellow button marks the new value: Button1 for 1, Button2 for 0.
                Ltr = 1
                RichTextBox3.Focus()
                RichTextBox1.Focus()
                Button1.BackColor = Color.GreenYellow
                Button2.BackColor = Color.LightGray
                For i As Integer = 0 To 2000
                Next
            ElseIf Ltr = 1 Then  ' 0カナの時
                Ltr = 0
                RichTextBox3.Focus()
                RichTextBox1.Focus()
                Button2.BackColor = Color.GreenYellow
                Button1.BackColor = Color.LightGray
            End If
        ElseIf SelectSPACE = 4 Then
            ' Mode 4 flips Ltr like mode 3 but writes a bracket and leaves Button1 and Button2
            ' with their old colors.
            If Ltr = 1 Then  'カナの時
                Ltr = 0
                RichTextBox3.Focus()
                RichTextBox3.AppendText("(")
                RichTextBox1.Focus()
            ElseIf Ltr = 0 Then 'ローマ字の時
                Ltr = 1
                RichTextBox3.Focus()
                RichTextBox3.AppendText(")")
                RichTextBox1.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Makes the same four-way choice as SPACESUB, driven by SelectENTER. The one difference is
    ''' that mode 2 with Ltr 1 always appends "､" and ignores JapanDevideFlag.
    ''' </summary>
    Sub ENTERSUB()
        If SelectENTER = 2 Then
            If Ltr = 0 Then  'ローマ字の時
                RichTextBox3.Focus()
                RichTextBox3.AppendText("＝")
                RichTextBox1.Focus()
            ElseIf Ltr = 1 Then 'カナ
                RichTextBox3.Focus()
                RichTextBox3.AppendText("､")
                RichTextBox1.Focus()
            End If


        ElseIf SelectENTER = 1 Then
            RichTextBox3.Focus()
            RichTextBox3.AppendText("　")
            RichTextBox1.Focus()

        ElseIf SelectENTER = 3 Then
            If Ltr = 0 Then 'ローマ字の時
                Ltr = 1
                RichTextBox3.Focus()
                RichTextBox1.Focus()
                Button1.BackColor = Color.GreenYellow
                Button2.BackColor = Color.LightGray
                For i As Integer = 0 To 2000
                Next
            ElseIf Ltr = 1 Then   'カナの時
                Ltr = 0
                RichTextBox3.Focus()
                RichTextBox1.Focus()
                Button2.BackColor = Color.GreenYellow
                Button1.BackColor = Color.LightGray
            End If
        ElseIf SelectENTER = 4 Then
            If Ltr = 1 Then  'カナの時
                Ltr = 0
                RichTextBox3.Focus()
                RichTextBox3.AppendText("(")
                RichTextBox1.Focus()
            ElseIf Ltr = 0 Then  'ローマ字の時
                Ltr = 1
                RichTextBox3.Focus()
                RichTextBox3.AppendText(")")
                RichTextBox1.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Calls only OFFQuad and keys no dot or dash.
    ''' </summary>
    Sub morsSPACE()

        OFFQuad()

    End Sub

    ''' <summary>
    ''' Keys eight dots, with seven OFFone calls between them and OFFtry after the eighth.
    ''' </summary>
    Sub morsPST()

        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()


    End Sub

    ''' <summary>
    ''' Keys -.--., the same calls as morsる.
    ''' </summary>
    Sub morsAMP()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    Sub morsSK()

    End Sub

    ''' <summary>
    ''' Keys -.--.-.
    ''' </summary>
    Sub morsKL()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-..-..
    ''' </summary>
    Sub morsKR()

        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    Sub morsNEGA()

    End Sub

    '＝は-...-
    Sub morsEQUAL()

        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    Sub morsYAMA()

    End Sub

    ''' <summary>
    ''' Keys three groups. First, .... closed by OFFtry. Second, .. and .... joined by three OFFone
    ''' calls in a row and closed by OFFtry. Third, .. followed by three OFFone calls, with no
    ''' OFFtry after them.
    ''' </summary>
    Sub morsYEN()

        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
        '■■ 2013/4/28(sun)

        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        OFFone()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
        '■■ 2013/4/28(sun)


        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        OFFone()
        OFFone()
        '==================ここまで変更

    End Sub


    Sub morsTATE()


    End Sub

    ''' <summary>
    ''' Keys .--.-.
    ''' </summary>
    Sub morsCHOON()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-.-., the same calls as morsん.
    ''' </summary>
    Sub morsATO()

        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    Sub morsUETEN()

    End Sub

    Sub morsESKLEFT()

    End Sub

    Sub morsESKLEFT2()

    End Sub


    ''' <summary>
    ''' Calls only OFFQuad, like morsSPACE.
    ''' </summary>
    Sub morsESKRIT()
        OFFQuad()
    End Sub


    Sub morsESKRIT2()
    End Sub

    ''' <summary>
    ''' Keys two dots.
    ''' </summary>
    Sub morsDAKUTEN()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ..--..
    ''' </summary>
    Sub morsHANDAKON()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-.-...
    ''' </summary>
    Sub morsSITAK()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    Sub morsSEMIKORON()

    End Sub

    Sub morsPLUS()

    End Sub

    ''' <summary>
    ''' Keys ---....
    ''' </summary>
    Sub morsKORON()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ...-.-, the same calls as morsVA.
    ''' </summary>
    Sub morsKOME()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    Sub morsUNDERBAR()

    End Sub

    ''' <summary>
    ''' Keys -..-..
    ''' </summary>
    Sub morsSLASH()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ..--...
    ''' </summary>
    Sub morsQUES()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys .-.-.-; morsWABUNTEN makes the same calls.
    ''' </summary>
    Sub morsPERIOD()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    Sub morsKAKURIT()

    End Sub

    ''' <summary>
    ''' Keys --..--.
    ''' </summary>
    Sub morsKANMA()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub


    Sub morsKAKULEFT()
        '（
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ...-..
    ''' </summary>
    Sub morsNAMI()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ...-..-, seven elements.
    ''' </summary>
    Sub morsDOL()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    Sub morsKUROTEN()

    End Sub

    Sub morsWABUNTEN()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    'ローマ字

    Sub morsPSE() 'PSEは.--.
        ' Keys .--., then ..., then a single dot, each group closed by its own OFFtry.
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()

        'FINALかシンコピーで_WORD終了の符号表す時は1/4WORD-makui
        DOTLONG()
        OFFtry()

        ' This is the second OFFtry in a row, after the one that closed the single dot. The final
        ' -.- group therefore comes after two OFFtry calls.
        OFFtry()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()


    End Sub

    ''' <summary>
    ''' Keys .-.-. closed by OFFtry, then makes one more OFFtry call before keying -.- and closing
    ''' it with OFFtry.
    ''' </summary>
    Sub morsARK()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()

        'FINALかシンコピーで_WORD終了の符号表す時は1/4WORD-mae
        OFFtry()

        'FINALかシンコピーで_WORD終了の符号表す時は1/4WORD-mae
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' Keys ...-.-.
    ''' </summary>
    Sub morsVA()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()

    End Sub

    ''' <summary>
    ''' While StartBtn is 0, clicking this display box hands focus straight back to RichTextBox1.
    ''' </summary>
    Private Sub RichTextBox9_Click(sender As Object, e As EventArgs) Handles RichTextBox9.Click
        If StartBtn = 0 Then
            RichTextBox1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Runs when NumericUpDown1_ValueChanged writes DASHHensu into RichTextBox10, so it reads
    ''' values that are already updated. Example: DASHHensu 150 and DOTHensu 50 display as 3.0, with
    ''' one decimal and a leading zero for values below 1.
    ''' </summary>
    Private Sub RichTextBox10_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox10.TextChanged


        RichTextBox12.SelectionAlignment = HorizontalAlignment.Right
        RichTextBox12.Text = FormatNumber(DASHHensu / DOTHensu, 1, TriState.True, TriState.UseDefault, TriState.UseDefault)


        RichTextBox14.SelectionAlignment = HorizontalAlignment.Right
        RichTextBox14.Text = DASHHensu.ToString
    End Sub

    ''' <summary>
    ''' Works like the dash display. With OFFoneHensu 50 and DOTHensu 50, RichTextBox17 shows 1.0
    ''' and RichTextBox16 shows the raw 50.
    ''' </summary>
    Private Sub RichTextBox11_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox11.TextChanged

        RichTextBox17.SelectionAlignment = HorizontalAlignment.Right
        RichTextBox17.Text = FormatNumber(OFFoneHensu / DOTHensu, 1, TriState.True, TriState.UseDefault, TriState.UseDefault)
        RichTextBox16.SelectionAlignment = HorizontalAlignment.Right
        RichTextBox16.Text = OFFoneHensu.ToString

    End Sub


    ''' <summary>
    ''' DOTHensu equals KeySpeed. The dash length is scaled from it by extendDASH/45 and the OFFone
    ''' length by extendOFF/100. Example: KeySpeed 50, extendDASH 135 and extendOFF 100 give
    ''' DASHHensu 150 and OFFoneHensu 50.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged

        ' Convert.ToInt32 on the Decimal value rounds to the nearest integer, with halves going to
        ' the even neighbor.
        KeySpeed = Convert.ToInt32(NumericUpDown1.Value)


        DOTHensu = KeySpeed
        RichTextBox9.SelectionAlignment = HorizontalAlignment.Right  'UpCtR)

        RichTextBox9.Text = NumericUpDown1.Value.ToString
        RichTextBox13.SelectionAlignment = HorizontalAlignment.Right
        RichTextBox13.Text = NumericUpDown1.Value.ToString
        RichTextBox15.SelectionAlignment = HorizontalAlignment.Right
        RichTextBox15.Text = NumericUpDown1.Value.ToString
        strLine(50) = NumericUpDown1.Value.ToString

        ' Each Hensu value is stored before its text box is written. The TextChanged handler
        ' raised by that write then reads the new value.
        DASHHensu = CInt(KeySpeed * extendDASH / 45)
        RichTextBox10.Text = DASHHensu.ToString
        ' CInt also rounds halves to even. For example, KeySpeed 5 and extendOFF 50 give 2.5,
        ' which becomes OFFoneHensu 2.
        OFFoneHensu = CInt(KeySpeed * extendOFF / 100)
        RichTextBox11.Text = OFFoneHensu.ToString

    End Sub

    ''' <summary>
    ''' Switches the form into the TxFlag mode. It saves the log box as RTF, clears the other mode
    ''' flags, leaves Button6 as the only Cyan mode button, and empties RichTextBoxEX6.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' TrimEnd removes trailing spaces and line breaks, so the saved file ends at the last
        ' visible character.
        RichTextBoxEX5.Text = RichTextBoxEX5.Text.TrimEnd()
        RichTextBoxEX5.ReadOnly = False
        RichTextBoxEX4.Hide()

        RichTextBox3.Show()
        ' The font is set before SaveFile, so the saved RTF carries the bold font for the whole
        ' log. It is made once and kept for every later click.
        Static boldFont As New Font("ＭＳ 明朝", 12, FontStyle.Bold)
        RichTextBoxEX5.Font = boldFont
        ' SaveFile overwrites the file on each click. No Try block wraps it, so an I/O exception
        ' leaves the handler before any flag is changed.
        RichTextBoxEX5.SaveFile("c:\KKCW\LOGFILE.rtf", RichTextBoxStreamType.RichText)
        ' Every GotFocus handler in this file reads these four flags. With TxFlag at 1 and the
        ' rest at 0, those handlers route focus to RichTextBox1.
        TxFlag = 1
        LogFlag = 0
        SerchFlag = 0
        MemoFlag = 0
        Button6.BackColor = Color.Cyan
        Button9.BackColor = Color.LightGray
        Button13.BackColor = Color.LightGray
        Button16.BackColor = Color.LightGray
        RichTextBoxEX6.Text = ""


        RichTextBoxEX5.BackColor = Color.Lavender
        RichTextBox3.BackColor = Color.White

        ' Focusing RichTextBox3 last raises its GotFocus handlers, which now see TxFlag 1 and send
        ' focus back to RichTextBox1.
        RichTextBox1.Focus()
        RichTextBox3.Focus()

    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        RichTextBox1.Focus()
        ' Shows the default Form3 instance and starts its Timer1 on every click.
        Form3.Show()
        Form3.Timer1.Start()
    End Sub

    ''' <summary>
    ''' LogFlag is checked first here, so the log box wins if several flags are 1. With only
    ''' SerchFlag set, focus stays where it is. RichTextBox3 focus also runs RichTextBox3_GotFocus1,
    ''' which checks TxFlag first.
    ''' </summary>
    Public Sub RichTextBoxEX5_GotFocus(sender As Object, e As EventArgs) Handles RichTextBoxEX5.GotFocus, RichTextBoxEX6.GotFocus, RichTextBox3.GotFocus
        If LogFlag = 1 Then
            RichTextBoxEX5.Focus()
        ElseIf TxFlag = 1 Then
            RichTextBox1.Focus()
        ElseIf SerchFlag = 1 Then

        ElseIf MemoFlag = 1 Then
            RichTextBoxEX4.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Checks TxFlag before LogFlag, the reverse order of RichTextBoxEX5_GotFocus. Both handlers
    ''' run on the same RichTextBox3 focus event.
    ''' </summary>
    Private Sub RichTextBox3_GotFocus1(sender As Object, e As EventArgs) Handles RichTextBox3.GotFocus
        If TxFlag = 1 Then
            RichTextBox1.Focus()
        ElseIf LogFlag = 1 Then
            RichTextBoxEX5.Focus()
        ElseIf SerchFlag = 1 Then
        End If
    End Sub

    ''' <summary>
    ''' StartBtn 0 overrides every flag and sends focus to RichTextBox1. Otherwise the first flag
    ''' found at 1, in the order Tx, Log, Serch, Memo, picks the target box.
    ''' </summary>
    Private Sub RichTextBox5_GotFocus(sender As Object, e As EventArgs) Handles RichTextBox9.GotFocus, RichTextBox8.GotFocus, RichTextBox7.GotFocus, RichTextBox6.GotFocus, RichTextBox5.GotFocus, RichTextBox17.GotFocus, RichTextBox16.GotFocus, RichTextBox15.GotFocus, RichTextBox14.GotFocus, RichTextBox13.GotFocus, RichTextBox12.GotFocus, RichTextBox19.GotFocus, RichTextBoxEX6.GotFocus, RichTextBox2.GotFocus
        If StartBtn = 0 Then
            RichTextBox1.Focus()
        ElseIf TxFlag = 1 Then
            RichTextBox1.Focus()
        ElseIf LogFlag = 1 Then
            RichTextBoxEX5.Focus()
        ElseIf SerchFlag = 1 Then
            RichTextBoxEX6.Focus()
        ElseIf MemoFlag = 1 Then
            RichTextBoxEX4.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only TxFlag and LogFlag redirect focus here. In the search or memo mode, a clicked button
    ''' keeps focus.
    ''' </summary>
    Private Sub Button10_GotFocus(sender As Object, e As EventArgs) Handles Button1.GotFocus, Button2.GotFocus, Button5.GotFocus, Button6.GotFocus, Button7.GotFocus, Button10.GotFocus, Button11.GotFocus
        If TxFlag = 1 Then
            RichTextBox1.Focus()
        ElseIf LogFlag = 1 Then
            RichTextBoxEX5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks MemoFlag before SerchFlag, the opposite of RichTextBox5_GotFocus. The order matters
    ''' only when both flags are 1.
    ''' </summary>
    Private Sub NumericUpDown1_GotFocus(sender As Object, e As EventArgs) Handles NumericUpDown1.GotFocus, NumericUpDown4.GotFocus, NumericUpDown5.GotFocus
        If TxFlag = 1 Then
            RichTextBox1.Focus()
        ElseIf LogFlag = 1 Then
            RichTextBoxEX5.Focus()
        ElseIf MemoFlag = 1 Then
            RichTextBoxEX4.Focus()
        ElseIf SerchFlag = 1 Then
            RichTextBoxEX6.Focus()
        End If
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Stops both timers and releases the cursor clip by setting Rectangle.Empty, then opens
        ' Form4 and starts its timer.
        Timer1.Stop()
        System.Windows.Forms.Cursor.Clip = System.Drawing.Rectangle.Empty
        Form2.Timer1.Stop()
        System.Windows.Forms.Cursor.Clip = System.Drawing.Rectangle.Empty
        Form4.Show()
        Form4.Timer1.Start()

    End Sub
End Class
