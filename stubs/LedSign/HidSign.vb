''' <summary>The badge's USB HID side (64-byte reports), on a pseudo-terminal linked at --hid.</summary>
Module HidSign
    Public Sub Run()
    End Sub
End Module
