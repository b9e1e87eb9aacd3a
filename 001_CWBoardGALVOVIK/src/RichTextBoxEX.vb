''' <summary>
''' A RichTextBox that reports IME composition start and end through Label22 on the default Form1
''' instance and through strjotai.
''' </summary>
Public Class RichTextBoxEX
    Inherits RichTextBox '（継承する）

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg

            ' strjotai follows composition, not the IME open state. It becomes 1 when composition
            ' starts and 0 when it ends.
            Case &H10D '（WM_IME_STARTCOMPOSITION）

                ' Ｉ　Ｍ　Ｅ　＝　ＯＮ　の処理

                Form1.Label22.Text = "IME ON"      ' ＩＭＥ　ＯＮのとき
                strjotai = 1

            ' &H10E is WM_IME_ENDCOMPOSITION.
            Case &H10E

                ' Ｉ　Ｍ　Ｅ　＝　ＯＦＦ　の処理

                Form1.Label22.Text = "IME OFF"     ' ＩＭＥ　ＯＦＦのとき
                strjotai = 0

        End Select

        '（他のメッセージは処理しない場合は、以下の行を必ず実行する）
        MyBase.WndProc(m)

    End Sub

End Class
