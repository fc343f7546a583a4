''' <summary>
''' The HID device a program is looking at: HidD_GetAttributes fills DeviceAttributes with its
''' vendor id, product id and version number.
''' </summary>
Friend Class Hid
    Friend DeviceAttributes As HIDD_ATTRIBUTES
End Class
