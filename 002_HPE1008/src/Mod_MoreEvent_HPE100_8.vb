Module Mod_MoreEvent_HPE100_8
    Public MoreEventRecord_SmallAddr As UInt16 = 12000

    Public Function ReadMoreEventlog_Big() As Boolean
        Return False
    End Function

    Public Function ReadMoreEventlog_Small(ByVal addr As UInt16) As Boolean
        Return False
    End Function

    Public Function ClearMoreEvent() As Boolean
        Return False
    End Function
End Module
