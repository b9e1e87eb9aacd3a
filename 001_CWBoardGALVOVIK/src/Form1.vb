' Declares the controls of a Windows Forms window as Friend WithEvents fields: rich text boxes,
' text boxes, labels, buttons, a numeric spinner and a background worker. Because they are
' WithEvents, any method with a Handles clause on one of these fields is attached to that
' control's events.
Imports System.ComponentModel
Imports System.Threading.Thread
Imports System.Windows.Forms
Partial Public Class Form1
    Inherits Form

#Region "フィールド定義"
    ''' <summary>
    ''' Each field holds Nothing until a control is assigned to it. Assigning a new instance later
    ''' moves the Handles-bound handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents RichTextBox3 As RichTextBox
    Friend WithEvents RichTextBox5 As RichTextBox
    Friend WithEvents RichTextBox6 As RichTextBox
    Friend WithEvents RichTextBox7 As RichTextBox
    Friend WithEvents RichTextBox8 As RichTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    ''' <summary>
    ''' The DoWork handler runs on a thread-pool thread, so it must not touch these controls
    ''' directly. When the work is started from the UI thread, ReportProgress and RunWorkerCompleted
    ''' are raised back on that thread.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents RichTextBox9 As RichTextBox
    Friend WithEvents RichTextBox10 As RichTextBox
    Friend WithEvents RichTextBox11 As RichTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents RichTextBox12 As RichTextBox
    Friend WithEvents RichTextBox13 As RichTextBox
    Friend WithEvents RichTextBox14 As RichTextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents RichTextBox15 As RichTextBox
    Friend WithEvents RichTextBox16 As RichTextBox
    Friend WithEvents RichTextBox17 As RichTextBox
    ''' <summary>
    ''' Value is a Decimal kept within Minimum and Maximum. Setting it outside that range throws.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents Label11 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents RichTextBox19 As RichTextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Button19 As Button
    Friend WithEvents Button20 As Button
#End Region

End Class
