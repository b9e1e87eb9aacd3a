Partial Public Class Form4

    ''' <summary>
    ''' Keeps the cursor on this form while it is open, as Form1's Timer1 does on Form1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' 領域を設定し Cursor.Clip に代入
        Cursor.Clip = New Rectangle(Location.X, Location.Y + 8,
                                                                  Size.Width, Size.Height)

    End Sub

    ''' <summary>
    ''' RETURN: applies the chosen settings, stores them in strLine(52), (61), (41) and (43),
    ''' writes KKDATA.txt, then frees the cursor and hides the form (Form1 reuses the default
    ''' instance). Nothing is applied while the controls change, since Form1_Load sets them.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If CheckBox1.Checked Then
            TxColorFlag = 1
        Else
            TxColorFlag = 0
        End If

        If CheckBox2.Checked Then
            JapanDevideFlag = 1
        Else
            JapanDevideFlag = 0
        End If

        If RadioButton1.Checked Then
            SelectSPACE = 1
        ElseIf RadioButton2.Checked Then
            SelectSPACE = 2
        ElseIf RadioButton3.Checked Then
            SelectSPACE = 3
        ElseIf RadioButton8.Checked Then
            SelectSPACE = 4
        End If

        If RadioButton4.Checked Then
            SelectENTER = 1
        ElseIf RadioButton5.Checked Then
            SelectENTER = 2
        ElseIf RadioButton6.Checked Then
            SelectENTER = 3
        ElseIf RadioButton7.Checked Then
            SelectENTER = 4
        End If

        strLine(52) = CStr(TxColorFlag)
        strLine(61) = CStr(JapanDevideFlag)
        strLine(41) = CStr(SelectSPACE)
        strLine(43) = CStr(SelectENTER)

        KKDATAWRITE()

        Timer1.Stop()
        System.Windows.Forms.Cursor.Clip = System.Drawing.Rectangle.Empty
        Hide()
        Form1.RichTextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Save_1 (Button2) stores Form1's speed, dash and gap in strLine(62)–(64) for SET_1, and
    ''' Save_2 (Button3) in strLine(65)–(67) for SET_2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click, Button3.Click
        Dim top As Integer = 62
        If sender Is Button3 Then
            top = 65
        End If

        strLine(top) = CStr(CInt(Form1.NumericUpDown1.Value))
        strLine(top + 1) = CStr(CInt(Form1.NumericUpDown4.Value))
        strLine(top + 2) = CStr(CInt(Form1.NumericUpDown5.Value))

        KKDATAWRITE()
    End Sub

    ''' <summary>
    ''' Writes KKDATA.txt as the device buttons of Form1 do.
    ''' </summary>
    Private Sub KKDATAWRITE()
        Dim sw As New System.IO.StreamWriter("c:\KKCW\KKDATA.txt", False, System.Text.Encoding.Default)
        For i = 1 To LASTLINE
            sw.WriteLine(strLine(i))
        Next i
        sw.Close()
    End Sub
End Class
