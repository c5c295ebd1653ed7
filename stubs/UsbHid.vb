' Stand-in for the helper classes of a common USB HID sample (Debugging, DeviceManagement, Hid).
Public Class Debugging
End Class

Public Class DeviceManagement
End Class

Public Class Hid
End Class
