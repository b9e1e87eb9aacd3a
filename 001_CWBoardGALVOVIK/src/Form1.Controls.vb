' Declares the form's controls, serial ports and timer as WithEvents fields, so Handles clauses in
' Form1 can bind their events. It also handles RichTextBox1 gaining focus. When SerchFlag or
' LogFlag equals 1, focus moves to RichTextBoxEX6 or RichTextBoxEX5 instead.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new control to it moves the Handles-bound
    ''' handlers to that new control.
    ''' </summary>
    Friend WithEvents RichTextBoxEX1 As RichTextBoxEX
    Friend WithEvents RichTextBoxEX2 As RichTextBoxEX
    Friend WithEvents RichTextBoxEX3 As RichTextBoxEX
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents RichTextBoxEX6 As RichTextBoxEX
    Friend WithEvents RichTextBoxEX5 As RichTextBoxEX
    Friend WithEvents RichTextBoxEX4 As RichTextBoxEX
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents SerialPort2 As System.IO.Ports.SerialPort
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents SerialPort3 As System.IO.Ports.SerialPort
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button

    ''' <summary>
    ''' Runs each time RichTextBox1 gains focus and may move focus straight back out.
    ''' </summary>
    Private Sub RichTextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.GotFocus


        ' This check runs first, so when both flags are 1, RichTextBoxEX6 gets focus and the
        ' LogFlag check is never reached.
        If SerchFlag = 1 Then
            RichTextBoxEX6.Focus()
            Exit Sub
        End If

        ' A value other than exactly 1 in both flags leaves focus in RichTextBox1.
        If LogFlag = 1 Then
            RichTextBoxEX5.Focus()
            Exit Sub
        End If

    End Sub


End Class
