<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
    Inherits Form3

    'RichTextBox1、Button1 (RETURN)、Timer1 は Form3 から受け継ぎます。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.RichTextBox1.Size = New System.Drawing.Size(560, 200)
        Me.Button1.Location = New System.Drawing.Point(467, 224)
        '
        'Form5
        '
        Me.ClientSize = New System.Drawing.Size(584, 275)
        Me.Name = "Form5"
        Me.Text = "検索回数"
        Me.ResumeLayout(False)

    End Sub
End Class
