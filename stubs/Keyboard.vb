' Stand-in for My.Computer.Keyboard, compiled in only where the build is not on Windows. Mono's
' Visual Basic run-time answers False for the lock keys and sees modifiers only in a focused window
' of the program, so this reads the X server's own keyboard state through libX11 instead.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly xKeyboard As New XKeyboard

        Public Shadows ReadOnly Property Keyboard() As XKeyboard
            Get
                Return xKeyboard
            End Get
        End Property

    End Class

    Friend Class XKeyboard

        Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
        Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal display As IntPtr) As IntPtr
        Private Declare Function XkbGetIndicatorState Lib "libX11.so.6" (ByVal display As IntPtr, ByVal device As UInteger, ByRef state As UInteger) As Integer
        Private Declare Function XQueryPointer Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef child As IntPtr, ByRef rootX As Integer, ByRef rootY As Integer, ByRef x As Integer, ByRef y As Integer, ByRef mask As UInteger) As Boolean

        Private Shared ReadOnly display As IntPtr = XOpenDisplay(IntPtr.Zero)

        ' Bits 0, 1 and 2 of the core keyboard's (&H100) indicators are Caps, Num and Scroll Lock.
        Private Shared Function Indicator(ByVal bit As Integer) As Boolean
            Dim state As UInteger
            XkbGetIndicatorState(display, &H100UI, state)
            Return ((state >> bit) And 1UI) = 1UI
        End Function

        ' The pointer's modifier mask: Shift 1, Control 4, Alt (Mod1) 8.
        Private Shared Function Modifier(ByVal mask As UInteger) As Boolean
            Dim root, child As IntPtr
            Dim rootX, rootY, x, y As Integer
            Dim state As UInteger
            XQueryPointer(display, XDefaultRootWindow(display), root, child, rootX, rootY, x, y, state)
            Return (state And mask) <> 0UI
        End Function

        Public ReadOnly Property CapsLock() As Boolean
            Get
                Return Indicator(0)
            End Get
        End Property

        Public ReadOnly Property NumLock() As Boolean
            Get
                Return Indicator(1)
            End Get
        End Property

        Public ReadOnly Property ScrollLock() As Boolean
            Get
                Return Indicator(2)
            End Get
        End Property

        Public ReadOnly Property ShiftKeyDown() As Boolean
            Get
                Return Modifier(1UI)
            End Get
        End Property

        Public ReadOnly Property CtrlKeyDown() As Boolean
            Get
                Return Modifier(4UI)
            End Get
        End Property

        Public ReadOnly Property AltKeyDown() As Boolean
            Get
                Return Modifier(8UI)
            End Get
        End Property

    End Class

End Namespace
