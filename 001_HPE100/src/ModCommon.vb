' Opens the link named by Common.PortName and records its state in Common's shared flags, returns
' localized messages from the ParaSet tables, and loads language and port settings from
' My.Settings, where ReadInitValue stores the PortName that OpenCom reads. Option Compare Text
' makes these string comparisons case-insensitive.
Option Compare Text
Option Explicit On
Option Strict On


Module ModCommon

#Region "ComPort"
    Public Function OpenCom() As Boolean
        Try
            If Common.PortName = "USB" Then
                If Common.COM.IsOpen Then Common.COM.Close()
                Common.ComStyle = Common._ComType.USB
                Common.USB_Com = True
            Else
                Common.ComStyle = Common._ComType.RS232
                Common.USB_Com = False
                If Common.COM.IsOpen Then
                    ' If the same port is already open, this reports success without reopening it.
                    ' A different name is closed first, because a SerialPort cannot change
                    ' PortName while it is open.
                    If Common.COM.PortName <> Common.PortName Then
                        Common.COM.Close()
                    Else : Common.Com_Err = False : Return True
                    End If
                Else
                    ' After a failed open on this same name, Com_Err, which is set in the Catch
                    ' block, makes this return False at once with no further message until the
                    ' name changes.
                    If Common.Com_Err And Common.COM.PortName = Common.PortName Then OpenCom = False : Exit Function
                End If
                Common.COM.PortName = Common.PortName

                Common.COM.Open()
            End If


            Common.Com_Err = False
            OpenCom = True
        Catch ex As Exception

            MsgBox(Err.Description, MsgBoxStyle.Exclamation, Common.ModName)
            Common.Com_Err = True
            OpenCom = False

        End Try

    End Function

#End Region


    ''' <summary>
    ''' ZH_CN and ZH_TW pick their own arrays, and any other language falls back to English.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet.info_Text) As String

        '中文
        If Common.Language = Common._Language.ZH_CN Then
            Info = ParaSet.info_Text_C(inftxt)

            '繁体中文  
        ElseIf Common.Language = Common._Language.ZH_TW Then
            Info = ParaSet.info_Text_TW(inftxt)

        Else
            '英文
            Info = ParaSet.info_Text_E(inftxt)

        End If

    End Function

    '初始化语言及通讯设置
    Public Sub ReadInitValue()

        '读取系统设置的语言
        Common.Language = CType(My.Settings.Language, Common._Language)
        Common.PortName = My.Settings.PortName
        Common.ModName = My.Settings.ModName
        Common.StartUpdate = My.Settings.StartUpdate
        Common._BaudRate = My.Settings.BaudRate
        Common._StopBits = My.Settings.StopBits
        Common._Parity = My.Settings.Parity

    End Sub

End Module
