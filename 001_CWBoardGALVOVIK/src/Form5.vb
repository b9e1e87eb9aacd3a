''' <summary>
''' Search counts (Form1's Button12 and Button20 fill RichTextBox1): the same read-only box, Timer1
''' and RETURN as Form3, in a window of its own.
''' </summary>
Partial Public Class Form5
End Class
