Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test on its own UI thread in a fresh working folder laid out by stubs/drive-c.sh,
''' with the program's module state as at start, and answers the message boxes it shows.
''' </summary>
Module Harness

    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Shown As New List(Of String)

    Public ReadOnly Property Forms As Global.CWBoardGALVOVIK.My.MyProject.MyForms
        Get
            Return Global.CWBoardGALVOVIK.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>My.Computer.Keyboard.CapsLock as the program reads it: the X keyboard's Caps Lock.</summary>
    Public ReadOnly Property CapsLock As Boolean
        Get
            Return Global.CWBoardGALVOVIK.My.MyProject.Computer.Keyboard.CapsLock
        End Get
    End Property

    Public Sub OnUi(ByVal body As Action)
        Dim work = Path.Combine(Path.GetTempPath(), "cwb-" & Guid.NewGuid().ToString("N"), "work")
        Dim bin = AppDomain.CurrentDomain.BaseDirectory
        Dim p = Process.Start(New ProcessStartInfo("sh", $"""{Path.Combine(bin, "drive-c.sh")}"" --direct ""{work}"" ""{bin}""") With {.UseShellExecute = False, .RedirectStandardError = True})
        Dim err = p.StandardError.ReadToEnd()
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception("drive-c.sh: " & err)
        Directory.SetCurrentDirectory(work)
        Ltr = 0 : kn = 1 : TxFlag = 0 : LogFlag = 0 : MemoFlag = 0 : SerchFlag = 0 : StartBtn = 0
        CloseFlag = 0 : TuneFlag = 0 : stFLG = 0 : SerchStr = "" : SerchPlace = 0 : sendmozi = ""
        Answers.Clear() : Shown.Clear()
        If CapsLock Then keybd_event(Keys.CapsLock, 0, 0, 0) ' Caps Lock off, as a test may leave it on.
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim closer As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler closer.Tick, AddressOf CloseDialogs
                                closer.Start()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    closer.Stop()
                                    StopWorker()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Form1 as the program makes it (its default instance), shown and loaded.</summary>
    Public Function MainForm() As Form1
        Dim f = Forms.Form1
        f.Show()
        Pump(200)
        Return f
    End Function

    ''' <summary>START, then waits until the greeting START puts in the buffer is keyed.</summary>
    Public Function Started(ByVal f As Form1) As Form1
        f.Button3.PerformClick()
        Pump(8000, Function() f.RichTextBox6.Text = String.Format(" {0, 5:D5}", f.RichTextBox3.Text.Length))
        Return f
    End Function

    ''' <summary>A key pressed in a box: the form sees it first (KeyPreview), then the box.</summary>
    Public Sub Press(ByVal box As Control, ByVal key As Keys)
        Dim e As New KeyEventArgs(key)
        Dim raise = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        raise.Invoke(box.FindForm(), {e})
        If Not e.Handled Then raise.Invoke(box, {e})
        Pump(30)
    End Sub

    Public Sub Pump(ByVal ms As Integer, Optional ByVal until As Func(Of Boolean) = Nothing)
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If until IsNot Nothing AndAlso until() Then Exit Sub
            Thread.Sleep(5)
        Loop While sw.ElapsedMilliseconds < ms
        If until IsNot Nothing Then Throw New TimeoutException("condition not met in " & ms & " ms")
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
        Next
    End Sub

    ''' <summary>Ends a running BackgroundWorker1 loop the way END does (CloseFlag) and waits for it.</summary>
    Public Sub StopWorker()
        CloseFlag = 1
        Dim f = Forms.m_Form1
        ' Once END has closed the form, the worker ends at its next Invoke.
        If f IsNot Nothing AndAlso Not f.IsDisposed Then Pump(10000, Function()
                                                sendmozi = "x"
                                                Return Not f.BackgroundWorker1.IsBusy
                                            End Function)
    End Sub

    Public Function KKDATA() As String()
        Return File.ReadAllLines("C:\KKCW\KKDATA.txt", Text.Encoding.GetEncoding(932))
    End Function

End Module
