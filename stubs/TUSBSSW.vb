' Device stand-in for the TUSB-S01SWAZ USB switch and its driver module TUSBSSW.
' The real driver switches a relay; this one keeps the switch state, prints each change
' (on/off and the milliseconds since the device was opened) on standard output, and keeps
' the same changes in Record so keying can be read back.
Public Module TUSBSSW

    Public Record As New List(Of KeyValuePair(Of Integer, Long))

    Private openWatch As Stopwatch
    Private switchState As Integer

    Public Function Tusbs01sw_Device_Open(ByVal id As Integer) As Integer
        SyncLock Record
            openWatch = Stopwatch.StartNew()
            switchState = 0
            Record.Clear()
        End SyncLock
        Return 0
    End Function

    Public Function Tusbs01sw_Device_Close(ByVal id As Integer) As Integer
        openWatch = Nothing
        Return 0
    End Function

    Public Function Tusbs01sw_Out(ByVal id As Integer, ByVal data As Integer) As Integer
        If openWatch Is Nothing Then Return 1
        SyncLock Record
            If data <> switchState Then
                switchState = data
                Record.Add(New KeyValuePair(Of Integer, Long)(data, openWatch.ElapsedMilliseconds))
                Console.WriteLine("TUSB " & If(data = 0, "OFF", "ON") & " " & openWatch.ElapsedMilliseconds & " ms")
            End If
        End SyncLock
        Return 0
    End Function

End Module
