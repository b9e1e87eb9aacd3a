Partial Public Class Form5

    ''' <summary>
    ''' Keeps the cursor on this form while it is open, as Form1's Timer1 does on Form1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' 領域を設定し Cursor.Clip に代入
        Cursor.Clip = New Rectangle(Location.X, Location.Y + 8,
                                                                  Size.Width, Size.Height)

    End Sub

    ''' <summary>
    ''' RETURN: frees the cursor and hides the form (Form1 reuses the default instance).
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Timer1.Stop()
        System.Windows.Forms.Cursor.Clip = System.Drawing.Rectangle.Empty
        Hide()
        Form1.RichTextBox1.Focus()
    End Sub
End Class
