' Stand-in for kernel32's GetTickCount, which is not to be had here: the same milliseconds counter, managed.
Module Kernel32
    Public Function GetTickCount() As Integer
        Return Environment.TickCount
    End Function
End Module
