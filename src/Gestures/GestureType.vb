' Names twelve gesture directions as separate bit flags, so several can be combined with Or and
' tested with And.
Namespace Gestures

    <Flags()> _
    Public Enum GestureType
        None = 0
        Up = 1
        Down = 2
        Left = 4
        Right = 8
        UpAndLeft = 16
        DownAndLeft = 32
        DownAndRight = 64
        UpAndRight = 128
        LeftAndUp = 256
        LeftAndDown = 512
        RightAndDown = 1024
        RightAndUp = 2048
        ''' <summary>
        ''' Sum of every direction bit, which is 4095.
        ''' </summary>
        AllTypes = 1 + 2 + 4 + 8 + _
         16 + 32 + 64 + 128 + _
         256 + 512 + 1024 + 2048
    End Enum

End Namespace
