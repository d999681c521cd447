Imports HPE100.Common
''' <summary>
''' Sends the firmware file in 480-byte blocks to consecutive addresses from ProgramAddr, moving the
''' progress bar after each block.
''' </summary>
Module Mod_Update_HPE100_8
    ''' <summary>
    ''' 程序区起始地址：升级文件的第一个字节写到这里
    ''' </summary>
    Public Const ProgramAddr As ULong = &H8004000
    ''' <summary>
    ''' 每次 ReadWritePic 发送的字节数（十帧 48 字节），每次之后进度条前进
    ''' </summary>
    Const BlockSize As Integer = 480

    ''' <summary>
    ''' 升级：模块已在 BOOT 中时，把 Common.StartUpdate 指定的文件用功能码 10 写入程序区，
    ''' 进度条从 10 走到 95。文件读不出或发送失败时提示升级失败并返回 False。
    ''' </summary>
    Public Function StartUpdate() As Boolean
        Dim Bin() As Byte
        Try
            Bin = IO.File.ReadAllBytes(Common.StartUpdate)
        Catch ex As Exception
            debugPrint(ex.Message, True)
            ' A read error is treated like an empty file and gives the same failure message.
            Bin = New Byte() {}
        End Try
        If Bin.Length = 0 Then
            MsgBox(Info(info_Text.升级失败), vbInformation, ModName)
            Return False
        End If

        ' For example, a 1000-byte file goes out as 480, 480 and 40 bytes, at ProgramAddr + 0, +
        ' 480 and + 960.
        For i As Integer = 0 To Bin.Length - 1 Step BlockSize
            Dim n As Integer = Math.Min(BlockSize, Bin.Length - i)
            '两个十六进制字符一个字节
            Dim Hex As String = BitConverter.ToString(Bin, i, n).Replace("-", "")
            If Not ReadWritePic(ModAddr, 10, ProgramAddr + CULng(i), n, Hex) Then
                MsgBox(Info(info_Text.升级失败), vbInformation, ModName)
                Return False
            End If
            ' Progress maps the bytes sent onto 10 to 95: after the second block of that file it
            ' is 10 + 960 * 85 \ 1000 = 91, and after the last block it is 95.
            Raise_Ev_SetBarValue(10 + (i + n) * 85 \ Bin.Length)
        Next
        Return True
    End Function
End Module
