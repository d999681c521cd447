Module USB_HID_HPE100_8
    Public Function WriteReport(ByVal data() As Byte) As Integer
        Return 0
    End Function

    Public Function ReadReport(ByVal data() As Byte) As Boolean
        Return False
    End Function
End Module
