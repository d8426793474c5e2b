' The entry of the user32 stand-in (stubs/user32.c) through which the stand-in host and the tests
' press a key: the keyboard hook sees it first and says whether it swallowed it.
Public Module User32
    ''' <summary>Returns True when the hook swallowed the key.</summary>
    Public Declare Function DeliverKey Lib "user32" (ByVal virtualKey As Integer, ByVal control As Boolean, ByVal shift As Boolean, ByVal up As Boolean) As Boolean
End Module
