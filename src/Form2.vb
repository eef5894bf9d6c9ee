Public Class Form2

    ' Set by the acquisition of the larger program, which is not in these files; read by Form3's timers.
    Public etatreset As Integer = 0
    Public nblignexlreset As Integer = 0
    Public premierlancement As Integer = 0

End Class
