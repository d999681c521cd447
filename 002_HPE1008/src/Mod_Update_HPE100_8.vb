Module Mod_Update_HPE100_8
    Public Function StartUpdate() As Boolean
        Return False
    End Function
End Module
