' STAND-IN for the Windows HID calls of the HGM6100N's USB link, which cannot run here: the same
' reports as USB_HID, passed to the device stand-in and back.
Public Class USB_HID_6100N
    Inherits NorleNix.USB_HID
End Class
