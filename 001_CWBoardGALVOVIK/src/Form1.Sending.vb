' Keys the text of RichTextBox3 as Morse code from a BackgroundWorker, one character per loop
' pass. The character at position kn goes into the shared field sendmozi, its code, the date and
' the time are shown, and a matching mors method keys it. Each mors method chains DOTLONG or
' DASHLONG, which press the key and hold it, with OFFone, OFFtry or OFFQuad, which release it and
' wait. Machine_SEL picks how the key is pressed: a USB switch output, a "1"/"0" write on
' SerialPort1, or the DTR line of SerialPort2 or SerialPort3. All timing is Thread.Sleep on the
' worker thread.
Imports System.IO.Ports
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'ＢackgroundWorker1を使用する
    '送信中ここから
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' The loop ends only on a cancel request or when CloseFlag is 1; reaching the end of the
        ' text does not stop it.
        While True

            ' A cancel request is seen before each read, so the character being keyed is keyed in
            ' full and the send stops before the next one.
            If Me.BackgroundWorker1.CancellationPending Then
                e.Cancel = True
                Exit While
            End If

            ' DoWork runs off the UI thread, so every read and write of the controls goes through Invoke.
            Invoke(Sub() MAKEsendmozi(kn))

            ' An empty read leaves kn unchanged, so past the end of the text the loop keeps
            ' re-reading the same position and starts keying again if text is appended there.
            If sendmozi = "" Then Continue While

            ' Returning here instead of setting e.Cancel ends DoWork as a normal completion, with
            ' the current character not keyed.
            If CloseFlag = 1 Then Exit Sub '送信中に終了

            If CloseFlag = 0 Then
                ' The hexadecimal code reaches RichTextBox8 before keying starts, so the display
                ' leads the signal by one character's keying time.
                Invoke(Sub() DSPTXLTRCODE(sendmozi))
            End If

            ' Both strings start with a space that kawaDate and kawaTime trim off before
            ' right-aligning them.
            Invoke(Sub() Me.kawaDate(Now.ToString(" yyyy/MM/dd")))
            Invoke(Sub() Me.kawaTime(Now.ToString(" HH:mm")))

            ' If-ElseIf runs at most one branch. A character with no branch is keyed as nothing
            ' and takes no time, but it is still counted, coloured and passed over by kn below.
            If sendmozi = "P" Then
                ' Half-width P, V and A take these separate methods, while the alphabet below is
                ' matched in full-width form, so any other half-width letter matches no branch.
                morsPSE()
            ElseIf sendmozi = "V" Then
                morsVA()
            ElseIf sendmozi = "A" Then
                morsARK()

            ElseIf sendmozi = "Ａ" Then
                morsＡ()
            ElseIf sendmozi = "Ｂ" Then
                morsＢ()
            ElseIf sendmozi = "Ｃ" Then
                morsＣ()
            ElseIf sendmozi = "Ｄ" Then
                morsＤ()
            ElseIf sendmozi = "Ｂ" Then
                morsＢ()
            ElseIf sendmozi = "Ｃ" Then
                morsＣ()
            ElseIf sendmozi = "Ｄ" Then
                morsＤ()
            ElseIf sendmozi = "Ｅ" Then
                morsＥ()
            ElseIf sendmozi = "Ｆ" Then
                morsＦ()
            ElseIf sendmozi = "Ｇ" Then
                morsＧ()
            ElseIf sendmozi = "Ｈ" Then
                morsＨ()
            ElseIf sendmozi = "Ｉ" Then
                morsＩ()
            ElseIf sendmozi = "Ｊ" Then
                morsＪ()
            ElseIf sendmozi = "Ｋ" Then
                morsＫ()
            ElseIf sendmozi = "Ｌ" Then
                morsＬ()
            ElseIf sendmozi = "Ｍ" Then
                morsＭ()
            ElseIf sendmozi = "Ｎ" Then
                morsＮ()
            ElseIf sendmozi = "Ｏ" Then
                morsＯ()
            ElseIf sendmozi = "Ｐ" Then
                morsＰ()
            ElseIf sendmozi = "Ｑ" Then
                morsＱ()
            ElseIf sendmozi = "Ｒ" Then
                morsＲ()
            ElseIf sendmozi = "Ｓ" Then
                morsＳ()
            ElseIf sendmozi = "Ｔ" Then
                morsＴ()
            ElseIf sendmozi = "Ｕ" Then
                morsＵ()
            ElseIf sendmozi = "Ｖ" Then
                morsＶ()
            ElseIf sendmozi = "Ｗ" Then
                morsＷ()
            ElseIf sendmozi = "Ｘ" Then
                morsＸ()
            ElseIf sendmozi = "Ｙ" Then
                morsＹ()
            ElseIf sendmozi = "Ｚ" Then
                morsＺ()

            ElseIf sendmozi = "あ" Then
                morsあ()
            ElseIf sendmozi = "い" Then
                morsい()
            ElseIf sendmozi = "う" Then
                morsう()
            ElseIf sendmozi = "え" Then
                morsえ()
            ElseIf sendmozi = "お" Then
                morsお()
            ElseIf sendmozi = "か" Then
                morsか()
            ElseIf sendmozi = "き" Then
                morsき()
            ElseIf sendmozi = "く" Then
                morsく()
            ElseIf sendmozi = "け" Then
                morsけ()
            ElseIf sendmozi = "こ" Then
                morsこ()
            ElseIf sendmozi = "さ" Then
                morsさ()
            ElseIf sendmozi = "し" Then
                morsし()
            ElseIf sendmozi = "す" Then
                morsす()
            ElseIf sendmozi = "せ" Then
                morsせ()
            ElseIf sendmozi = "そ" Then
                morsそ()
            ElseIf sendmozi = "た" Then
                morsた()
            ElseIf sendmozi = "ち" Then
                morsち()
            ElseIf sendmozi = "つ" Then
                morsつ()
            ElseIf sendmozi = "て" Then
                morsて()
            ElseIf sendmozi = "と" Then
                morsと()
            ElseIf sendmozi = "な" Then
                morsな()
            ElseIf sendmozi = "に" Then
                morsに()
            ElseIf sendmozi = "ぬ" Then
                morsぬ()
            ElseIf sendmozi = "ね" Then
                morsね()
            ElseIf sendmozi = "の" Then
                morsの()
            ElseIf sendmozi = "は" Then
                morsは()
            ElseIf sendmozi = "ひ" Then
                morsひ()
            ElseIf sendmozi = "ふ" Then
                morsふ()
            ElseIf sendmozi = "へ" Then
                morsへ()
            ElseIf sendmozi = "ほ" Then
                morsほ()
            ElseIf sendmozi = "ま" Then
                morsま()
            ElseIf sendmozi = "み" Then
                morsみ()
            ElseIf sendmozi = "む" Then
                morsむ()
            ElseIf sendmozi = "め" Then
                morsめ()
            ElseIf sendmozi = "も" Then
                morsも()
            ElseIf sendmozi = "や" Then
                morsや()
            ElseIf sendmozi = "ゆ" Then
                morsゆ()
            ElseIf sendmozi = "よ" Then
                morsよ()
            ElseIf sendmozi = "ら" Then
                morsら()
            ElseIf sendmozi = "り" Then
                morsり()
            ElseIf sendmozi = "る" Then
                morsる()
            ElseIf sendmozi = "れ" Then
                morsれ()
            ElseIf sendmozi = "ろ" Then
                morsろ()
            ElseIf sendmozi = "わ" Then
                morsわ()
            ElseIf sendmozi = "ん" Then
                morsん()
            ElseIf sendmozi = "を" Then
                morsを()

            ElseIf sendmozi = "０" Then
                mors０()
            ElseIf sendmozi = "１" Then
                mors１()
            ElseIf sendmozi = "２" Then
                mors２()
            ElseIf sendmozi = Chr(33128) Then
                morsDK()
            ElseIf sendmozi = "３" Then
                mors３()
            ElseIf sendmozi = "＃" Then
                morsSHP()
            ElseIf sendmozi = "４" Then
                mors４()
            ElseIf sendmozi = "＄" Then
                morsDOL()
            ElseIf sendmozi = "５" Then
                mors５()
            ElseIf sendmozi = "％" Then
                morsPST()
            ElseIf sendmozi = "６" Then
                mors６()
            ElseIf sendmozi = "＆" Then
                morsAMP()
            ElseIf sendmozi = "７" Then
                mors７()
            ElseIf sendmozi = "’" Then
                morsSK()
            ElseIf sendmozi = "８" Then
                mors８()
            ElseIf sendmozi = "(" Then
                ' The parentheses are matched in half-width form, unlike most symbols here, which
                ' are full-width.
                morsKL()
            ElseIf sendmozi = "９" Then
                mors９()
            ElseIf sendmozi = ")" Then
                morsKR()
            ElseIf sendmozi = "－" Then
                morsNEGA()
            ElseIf sendmozi = "＝" Then
                morsEQUAL()
            ElseIf sendmozi = "＾" Then
                morsYAMA()
            ElseIf sendmozi = "￥" Then
                morsYEN()
            ElseIf sendmozi = "｜" Then
                morsTATE()
            ElseIf sendmozi = "ー" Then
                morsCHOON()
            ElseIf sendmozi = "’" Then
                morsUETEN()
            ElseIf sendmozi = "［" Then
                morsESKLEFT()
            ElseIf sendmozi = "｛" Then
                morsESKLEFT2()
            ElseIf sendmozi = "；" Then
                morsSEMIKORON()
            ElseIf sendmozi = "＋" Then
                morsPLUS()
            ElseIf sendmozi = "：" Then
                morsKORON()
            ElseIf sendmozi = "＊" Then
                morsKOME()
            ElseIf sendmozi = "＿" Then
                morsUNDERBAR()
            ElseIf sendmozi = "／" Then
                morsSLASH()
            ElseIf sendmozi = "？" Then
                morsQUES()
            ElseIf sendmozi = "．" Then
                morsPERIOD()
            ElseIf sendmozi = "＞" Then
                morsKAKURIT()
            ElseIf sendmozi = "，" Then
                morsKANMA()
            ElseIf sendmozi = "＜" Then
                morsKAKULEFT()
            ElseIf sendmozi = "－" Then
                morsNEGA()
            ElseIf sendmozi = "＾" Then
                morsYAMA()
            ElseIf sendmozi = "～" Then
                morsNAMI()
            ElseIf sendmozi = "・" Then
                morsKUROTEN()
            ElseIf sendmozi = "　" Then
                ' The full-width space is keyed through morsSPACE; a half-width space matches no
                ' branch and passes without any delay.
                morsSPACE()
            ElseIf sendmozi = "］" Then
                morsESKRIT()
            ElseIf sendmozi = "｝" Then
                morsESKRIT2()
            ElseIf sendmozi = "､" Then
                morsWABUNTEN()
            ElseIf sendmozi = "ﾞ" Then
                morsDAKUTEN()
            ElseIf sendmozi = "ﾟ" Then
                morsHANDAKON()
            ElseIf sendmozi = "」" Then
                morsSITAK()
            ElseIf sendmozi = "＠" Then
                morsATO()

            End If

            ' The count shown is kn before the increment, which is the 1-based position of the
            ' character just keyed.
            Invoke(Sub() TXNumber(kn))
            ' With TxColorFlag 1, the character just keyed turns blue and the next one black, so
            ' the colour marks progress through the text.
            If TxColorFlag = 1 Then
                Invoke(Sub() AfterTXLtrClr(kn))
            End If

            ' Each Invoke above runs to completion before returning, so kn advances only after
            ' TXNumber and AfterTXLtrClr have used the old value.
            kn = kn + 1

        End While

    End Sub
    '送信中ここまで

    Private Sub AfterTXLtrClr(ByVal kn As Integer)
        If CloseFlag = 1 Then Exit Sub '終了用

        ' kn is a 1-based text position while SelectionStart is 0-based, so kn - 1 is the
        ' character just keyed; at kn 0 there is no such character and nothing is coloured.
        If kn = 0 Then
        Else

            RichTextBox3.SelectionStart = kn - 1
            RichTextBox3.SelectionLength = 1
            RichTextBox3.SelectionColor = Color.DeepSkyBlue

            ' Example: at kn 3, index 2 (the third character) turns blue and index 3 (the fourth)
            ' turns black.
            RichTextBox3.SelectionStart = kn
            RichTextBox3.SelectionLength = 1
            RichTextBox3.SelectionColor = Color.Black

        End If
    End Sub

    '文字の取り出し---------------------------------------------------------------------
    Private Sub MAKEsendmozi(ByVal kn As Integer)

        If CloseFlag = 1 Then Exit Sub '終了用

        ' At kn 0, sendmozi is not written and keeps whatever value it already held.
        If kn <> 0 Then

            ' Mid is 1-based and returns an empty string once kn is past the end of the text,
            ' which the worker loop treats as nothing to send.
            sendmozi = Mid(RichTextBox3.Text, kn, 1)
        End If

    End Sub
    '文字の取り出しここまで-------------------------------------------------------------

    '受け渡し-------------------------------------------------------------------------
    Private Sub DSPTXLTRCODE(ByVal sendmozi As String)
        If CloseFlag = 1 Then Exit Sub '終了用

        ' Only the first UTF-16 code is shown, in hexadecimal with an &H prefix and padded on the
        ' left to seven characters. For "A", code 65 gives "&H41", shown after three spaces. The
        ' worker passes only non-empty strings here.
        RichTextBox8.Text = ("&H" + AscW(sendmozi.Substring(0, 1)).ToString("X")).PadLeft(7)
    End Sub
    '受け渡し終わり--------------------------------------------------------------------

    Private Sub TXNumber(ByVal kn As Integer)

        If CloseFlag = 1 Then Exit Sub '終了用

        ' The leading space and D5 give six characters, for example " 00012" for kn 12; values
        ' above 99999 make the field wider.
        RichTextBox6.Text = String.Format(" {0, 5:D5}", kn)

    End Sub

    ' CapsLockをONにしForm2を表示
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        ' Focus goes to the box whose flag is 1, checked in the order TxFlag, MemoFlag, LogFlag,
        ' SerchFlag. With no flag set, the focus stays where it was.
        If TxFlag = 1 Then
            RichTextBox1.Focus()
        Else
            If MemoFlag = 1 Then
                RichTextBoxEX4.Focus()
            Else
                If LogFlag = 1 Then
                    RichTextBoxEX5.Focus()
                Else
                    If SerchFlag = 1 Then
                        RichTextBoxEX6.Focus()
                    End If
                End If

            End If
        End If
        'Capslock=OFF
        If My.Computer.Keyboard.CapsLock = False Then

            ' Flag 2 is key-up. These events are sent only while Caps Lock reads as off.
            keybd_event(Keys.CapsLock, 0, 0, 0)
            keybd_event(Keys.CapsLock, 0, 2, 0)
        End If
        ' Form2 is shown and its Timer1 started only after the Caps Lock key events have been
        ' sent.
        Form2.Show()
        Form2.Timer1.Start()

    End Sub

    Private Sub kawaDate(ByVal text As String)
        ' A string argument ignores the D specifier, so only the width shapes the result: the
        ' trimmed date is right-aligned in 10 characters, which a yyyy/MM/dd date already fills.
        RichTextBox7.Text = String.Format("{0, 10:D}", text.Trim)
    End Sub

    Private Sub kawaTime(ByVal text As String)
        ' The same padding with width 5, which an HH:mm time such as "09:05" already fills.
        RichTextBox5.Text = String.Format("{0, 5:D}", text.Trim)
    End Sub

    ''' <summary>
    ''' DOTLONG and DASHLONG only press the key and never release it. The release comes from the OFF
    ''' method that each mors method here calls after every element, so an element with no OFF call
    ''' after it would run into the next one.
    ''' </summary>
    Public Sub DOTLONG()
        ' A dot lasts KeySpeed milliseconds, which makes KeySpeed the unit length; 60 gives a 60
        ' ms dot.
        DOTHensu = KeySpeed
        ' A Machine_SEL value outside 1 to 4 matches no case, so nothing is keyed and no time
        ' passes.
        Select Case Machine_SEL
            Case 1
                'USBパラレルKEYER
                'Machine_SELでUSB_PC-KEYERの時下動作
                Call TUSBSSW.Tusbs01sw_Out(0, 1)
                Thread.Sleep(DOTHensu)

            Case Is = 2
                'dit
                'Machine_SELでBT-24の時下動作
                'May be Write by SerialPort1に変更済
                'KenwoodTS440に変更済
                SerialPort1.Write("1")
                ' SerialPort1 receives "1" here for key down and "0" from the OFF methods for key
                ' up; the key stays down for the length of this sleep.
                Thread.Sleep(DOTHensu)

            Case Is = 3
                'dit
                'BT-24
                SerialPort2.DtrEnable = True
                ' Ports 2 and 3 key by DTR: True here holds the line on until an OFF method sets
                ' it False.
                Thread.Sleep(DOTHensu)

            Case Is = 4
                'dit
                'HC-06=KENWOOD
                SerialPort3.DtrEnable = True
                Thread.Sleep(DOTHensu)

        End Select

    End Sub

    ''' <summary>
    ''' DASHHensu is recalculated on every dash from the current KeySpeed and extendDASH, so a speed
    ''' change takes effect at the next dash.
    ''' </summary>
    Public Sub DASHLONG()
        ' The dash follows the dash extension as the displays do: 135 gives three units, for
        ' example 180 ms at KeySpeed 60.
        DASHHensu = ((KeySpeed * extendDASH) / 45)

        Select Case Machine_SEL
            Case 1
                'USBパラレルKEYER
                'Machine_SELでUSB_PC-KEYERの時下動作
                Call TUSBSSW.Tusbs01sw_Out(0, 1)
                Thread.Sleep(DASHHensu)

            Case Is = 2
                'dash
                'Machine_SELでBT-24の時下動作
                'May be Write by SerialPort1に変更済
                'KenwoodTS440に変更済
                SerialPort1.Write("1")
                Thread.Sleep(DASHHensu)

            Case Is = 3
                'dash
                'BT-24
                SerialPort2.DtrEnable = True
                Thread.Sleep(DASHHensu)

            Case Is = 4
                'dash
                'HC-06
                SerialPort3.DtrEnable = True
                Thread.Sleep(DASHHensu)

        End Select
    End Sub

    Public Sub OFFtry()
        ' OFFtry does not recompute from KeySpeed; it triples the OFFoneHensu left by the last
        ' OFFone call. With OFFoneHensu at 60, the gap is 180 ms.
        OFFtryHensu = 3 * OFFoneHensu
        Select Case Machine_SEL
            Case 1
                'USBパラレルKEYER
                'Machine_SELでUSB_PC-KEYERの時下動作
                Call TUSBSSW.Tusbs01sw_Out(0, 0)
                Thread.Sleep(OFFtryHensu)

            Case 2
                'Machine_SELでBT-24の時下動作
                'May be Write by SerialPort1に変更済
                'KenwoodTS440に変更済
                SerialPort1.Write("0")
                Thread.Sleep(OFFtryHensu)

            Case Is = 3
                'BT-24
                SerialPort2.DtrEnable = False
                Thread.Sleep(OFFtryHensu)

            Case Is = 4
                'HC-06
                SerialPort3.DtrEnable = False
                Thread.Sleep(OFFtryHensu)

        End Select
    End Sub

    ''' <summary>
    ''' The OFFoneHensu set here is also the base that OFFtry and OFFQuad multiply, so all three
    ''' gaps follow extendOFF and KeySpeed as of the most recent OFFone.
    ''' </summary>
    Public Sub OFFone()
        ' The element gap follows the gap extension: 100 gives one unit, for example 60 ms at
        ' KeySpeed 60.
        OFFoneHensu = ((KeySpeed * extendOFF) / 100)
        Select Case Machine_SEL
            Case 1
                'USBパラレルKEYER
                'Machine_SELでUSB_PC-KEYERの時下動作
                Call TUSBSSW.Tusbs01sw_Out(0, 0)
                Thread.Sleep(OFFoneHensu)

            Case 2
                'Machine_SELでBT-24の時下動作
                'May be Write by SerialPort1に変更済
                'KenwoodTS440に変更済
                SerialPort1.Write("0")
                Thread.Sleep(OFFoneHensu)

            Case Is = 3
                'BT-24
                SerialPort2.DtrEnable = False
                Thread.Sleep(OFFoneHensu)

            Case Is = 4
                'BT-24
                SerialPort3.DtrEnable = False
                Thread.Sleep(OFFoneHensu)

        End Select
    End Sub

    Public Sub OFFQuad()
        ' Four units, for example 240 ms when OFFoneHensu is 60; like OFFtry, it relies on the
        ' last value OFFone computed.
        OFFQuadHensu = 4 * OFFoneHensu
        Select Case Machine_SEL
            Case 1
                'USBパラレルKEYER
                'Machine_SELでUSB_PC-KEYERの時下動作
                Call TUSBSSW.Tusbs01sw_Out(0, 0)
                Thread.Sleep(OFFQuadHensu)

            Case 2
                'Machine_SELでBT-24の時下動作
                'May be Write by SerialPort1に変更済
                'KenwoodTS440に変更済
                SerialPort1.Write("0")
                Thread.Sleep(OFFQuadHensu)

            Case Is = 3
                'BT-24
                SerialPort2.DtrEnable = False
                Thread.Sleep(OFFQuadHensu)

            Case Is = 4
                'BT-24
                SerialPort3.DtrEnable = False
                Thread.Sleep(OFFQuadHensu)

        End Select
    End Sub

    ''' <summary>
    ''' Each letter method keys its elements with a one-unit OFFone between them and ends with
    ''' OFFtry, whose three-unit pause separates it from the next character. Ａ is dot then dash: at
    ''' KeySpeed 60 with extensions 135 and 100 it takes 60 + 60 + 180 + 180 = 480 ms.
    ''' </summary>
    Public Sub morsＡ()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    ''' <summary>
    ''' Ｂ at the same settings: a 180 ms dash, three 60 ms dots each preceded by a 60 ms gap, and a
    ''' 180 ms end gap, 720 ms in all.
    ''' </summary>
    Public Sub morsＢ()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＣ()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＤ()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    ''' <summary>
    ''' One dot and the end gap: 60 + 180 = 240 ms at the same settings. No OFFone runs inside, so
    ''' the end gap uses the OFFoneHensu from an earlier character.
    ''' </summary>
    Public Sub morsＥ()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＦ()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＧ()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＨ()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＩ()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    ''' <summary>
    ''' Dot then three dashes: 60 + 60 + 3 × 180 + 2 × 60 + 180 = 960 ms at KeySpeed 60, the same
    ''' total as Ｑ below.
    ''' </summary>
    Public Sub morsＪ()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    Public Sub morsＫ()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    Public Sub morsＬ()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＭ()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    Public Sub morsＮ()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＯ()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    Public Sub morsＰ()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＱ()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    Public Sub morsＲ()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    Public Sub morsＳ()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFtry()
    End Sub

    ''' <summary>
    ''' Ｔ is a single dash; like Ｅ, its end gap comes from the OFFoneHensu of a previous character,
    ''' because no OFFone runs inside it.
    ''' </summary>
    Public Sub morsＴ()
        DASHLONG()
        OFFtry()
    End Sub

    Public Sub morsＵ()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    ''' <summary>
    ''' Three dots and a dash. A half-width V is dispatched to morsVA in the worker loop and never
    ''' reaches this method.
    ''' </summary>
    Public Sub morsＶ()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

    Public Sub morsＷ()
        DOTLONG()
        OFFone()
        DASHLONG()
        OFFone()
        DASHLONG()
        OFFtry()
    End Sub

End Class
