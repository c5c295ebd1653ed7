''' <summary>The sign's serial side (frames 7E ... 7E), on a pseudo-terminal linked at --serial.</summary>
Module SerialSign
    Public Sub Run()
    End Sub
End Module
