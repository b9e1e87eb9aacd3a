' Stand-in for one member of Visual Basic's run-time that fails under Mono:
' My.Computer.Keyboard.CapsLock always reads False there. This Keyboard answers CapsLock as
' Windows does, from user32's GetKeyState(VK_CAPITAL), which stubs/user32.c reads off the
' X keyboard; every other member is the run-time's own.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly capsLockKeyboard As New CapsLockKeyboard

        Public Shadows ReadOnly Property Keyboard As CapsLockKeyboard
            Get
                Return capsLockKeyboard
            End Get
        End Property

    End Class

    Friend Class CapsLockKeyboard
        Inherits Microsoft.VisualBasic.Devices.Keyboard

        Private Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Int32) As Int16

        Public Shadows ReadOnly Property CapsLock As Boolean
            Get
                Return (GetKeyState(&H14) And 1) <> 0
            End Get
        End Property

    End Class

End Namespace
