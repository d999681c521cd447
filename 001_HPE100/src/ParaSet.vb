''' <summary>
''' Supplies fixed display text: baud rate labels, stop bit and parity labels in simplified Chinese,
''' traditional Chinese and English, and a message catalogue keyed by the info_Text enum. The
''' message arrays run in parallel, so an info_Text value is used directly as an index and
''' ModCommon.Info chooses the array from Common.Language. Nothing here is computed, so correctness
''' rests on every language array keeping the same order and length as its counterparts. Unlike the
''' other modules, this one sets neither Option Explicit nor Option Strict, so the project defaults
''' apply.
''' </summary>
Module ParaSet


#Region "Bit"
    ''' <summary>
    ''' Baud rate labels carry their rate as text with a bps suffix. Unlike the stop bit and parity
    ''' labels, they have no traditional Chinese or English variants. Bit_C and Bit4300_C both hold
    ''' three entries and agree at positions 0 and 1, which are 9600bps and 19200bps; only position
    ''' 2 differs.
    ''' </summary>
    Public Bit_C() As String = {"9600bps", _
                                "19200bps", _
                                "38400bps"}
    ''' <summary>
    ''' Same layout as Bit_C except position 2, which is 115200bps instead of 38400bps. A selected
    ''' index maps to a rate only together with the list it came from: index 2 means 115200 here but
    ''' 38400 in Bit_C. A rate parsed from the label text needs the bps suffix removed first.
    ''' </summary>
    Public Bit4300_C() As String = {"9600bps", _
                                    "19200bps", _
                                    "115200bps"}

#End Region

    '停止位
    Public StopBits_C() As String = {"1个停止位", _
                             "2个停止位"}

    ''' <summary>
    ''' Traditional Chinese stop bit labels, in the same order as StopBits_C above: index 0 names
    ''' one stop bit and index 1 names two. An index taken from one language's list is valid in the
    ''' others only while all three arrays keep two entries in this order.
    ''' </summary>
    Public StopBits_TW() As String = {"1個停止位", _
                             "2個停止位"}

    ''' <summary>
    ''' English stop bit labels. In every language the number named is the index plus one. For
    ''' example, index 1 gives 2 StopBits, which also equals the numeric value of
    ''' System.IO.Ports.StopBits.Two; index 0 likewise matches StopBits.One.
    ''' </summary>
    Public StopBits_E() As String = {"1 StopBits", _
                            "2 StopBits"}


    '校验位
    Public Partial_C() As String = {"无校验", _
                                    "奇校验", _
                                    "偶校验"}

    ''' <summary>
    ''' Traditional Chinese parity labels, ordered no parity, odd, even, like Partial_C and
    ''' Partial_E. With that order the index equals the numeric value of System.IO.Ports.Parity for
    ''' the same setting: None is 0, Odd is 1 and Even is 2. Mark and Space have no label here.
    ''' </summary>
    Public Partial_TW() As String = {"無校驗", _
                                     "奇校驗", _
                                     "偶校驗"}

    ''' <summary>
    ''' English parity labels, with three entries in the same none, odd, even order. Inserting a
    ''' label anywhere but the end would shift the index of Odd and Even in this array only, unless
    ''' the two Chinese arrays change at the same place.
    ''' </summary>
    Public Partial_E() As String = {"None Parity", _
                                   "Odd Parity", _
                                   "Even Parity"}
#Region "信息提示文本"
    ''' <summary>
    ''' Message keys are numbered from 0 upward with no gaps, so each member's value is its position
    ''' in info_Text_C, info_Text_TW and info_Text_E. Member names do not always repeat the text
    ''' they select. 未连接 (10) maps to 通讯故障 and COM Err, 新建 (34) maps to a confirmation about
    ''' creating a new module, and 输入显示内容9560 (62) maps to a prompt about a bus closing failure.
    ''' Adding or removing a member anywhere but the end shifts every later index, so all three
    ''' arrays must change at the same position, or later messages show the wrong text.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败
        写入数据失败
        文件类型错误
        打开文件时出错
        提示
        警告
        错误
        读取配置完成
        模块配置写入完成
        未连接
        已连接
        清除历史记录提示
        字符不存在_请选用其它字符
        误差太大_不能写入
        警告报警
        停机报警
        保护报警
        关于
        同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        清除历史记录失败
        清除历史记录成功
        读取配置数据错误
        初始化配置文件不存在_请与厂家联系
        修改
        的默认配置后再重新起动
        初始化错误
        保存
        文件保存成功
        文件不存在
        缺少字库文件_请与厂家联系
        保存历史记录成功
        没有要保存的内容
        新建
        密码输入不一致
        密码错误或无权操作
        跳闸不停机
        字库不正确_请与厂家联系
        确定要取消
        读历史记录成功
        读历史记录失败
        开停机事件
        停机报警事件
        跳闸停机报警
        网络检测失败
        跳闸不停机报警
        输入显示内容
        输入站点信息
        退出
        输入传感器名称
        是否打开此应用程序
        打印完毕
        打印发生错误
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替
        输入维护报警显示字符串
        输出口备注显示字符串
        请选择正确的控制器型号
        传感器公共端是否已接地
        文件错误请与厂家联系
        该型号控制器的测试软件尚未上传
        网络连接超时
        输入显示内容9560
        跳闸报警2
        模块状态事件
        输入控制器描述
        确定删除该曲线吗
        请输入曲线名称
        该点的坐标不能小于前一个坐标点
        确定删除吗
        只能通过USB连接后写入
        通讯已连接是否读取配置
        开机界面只能通过USB连接后写入

    End Enum

    ''' <summary>
    ''' Simplified Chinese messages, chosen by Info when Common.Language is ZH_CN. Entries 25 and
    ''' 26, 修改 and 的默认配置后再重新起动!, read as sentence fragments rather than whole messages. Entry 12
    ''' contains vbCrLf, so its text breaks onto a second line wherever it is shown. Entries 15 to
    ''' 17 are alarm titles with spaces between the characters and around them.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", _
                                      "读取数据失败!", _
                                      "写入数据失败!", _
                                      "文件类型错误!", _
                                      "打开文件时出错!", _
                                      "提示", _
                                      "警告", _
                                      "错误", _
                                      "读取配置完成!", _
                                      "模块配置写入完成!", _
                                      "通讯故障", _
                                      "已连接", _
                                      "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", _
                                      "字符不存在,请选用其它字符!", _
                                      "误差太大,不能写入!", _
                                      " 警 告 报 警 ", _
                                      " 故 障 报 警 ", _
                                      " 保 护 报 警 ", _
                                      "关于", _
                                      "同样的设置已经存在输入口", _
                                      "确认将配置写入模块?非专业人员请勿操作!", _
                                      "清除历史记录失败", _
                                      "清除历史记录成功", _
                                      "读取配置数据错误", _
                                      "初始化配置文件不存在,请与厂家联系!", _
                                      "修改", _
                                      "的默认配置后再重新起动!", _
                                      "初始化错误", _
                                      "保存", _
                                      "文件保存成功!", _
                                      "文件不存在", _
                                      "缺少字库文件,请与厂家联系!", _
                                      "保存历史记录成功", _
                                      "没有要保存的内容", _
                                      "此次操作将新建模块,你确信这样做吗?", _
                                      "密码输入不一致!", _
                                       "密码错误或无权操作!", _
                                      "跳闸不停机", _
                                      "字库不正确,请与厂家联系!", _
                                      "确定要取消?", _
                                      "读历史记录成功", _
                                      "读历史记录失败", _
                                       "开停机事件", _
                                                 "停机报警", _
                                      "跳闸停机报警", _
                                      "网络检测失败!", _
                                      "跳闸不停机报警", _
                                      "输入显示内容,如：温度高警告", _
                                      "输入站点信息,如：北城区2号机组.", _
                                      "你确信退出吗?", _
                                      "输入传感器名称,如：温度传感器2", _
                                      "已经打开此程序!", _
                                      "打印完毕!", _
                                      "打印发生错误!", _
                                      "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", _
                                      "输入显示内容,如：维护时间到", _
                                      "输入输出备注,如：预热控制", _
                                      "请选择正确的控制器型号", _
                                      "确定传感器公共端是否已接地!", _
                                      "文件错误,请与厂家联系", _
                                      "该型号控制器的测试软件尚未上传,请通知厂商添加!", _
                                      "网络连接超时!", _
                                      "输入显示内容,如：母排合闸失败", _
                                       "跳闸报警", _
        "模块状态", _
        "输入控制器描述", _
            "确定删除该曲线吗?", _
    "请输入曲线名称", _
    "该点的X坐标值不能小于前一个坐标点", _
    "确定删除吗?", _
    "PLC只能通过USB连接后写入", _
    "通讯已连接，是否读取配置?", _
    "界面只能通过USB连接后写入"
                                      }
    ''' <summary>
    ''' Traditional Chinese messages, chosen when Common.Language is ZH_TW. Entry n translates entry
    ''' n of info_Text_C, including the line break inside entry 12 and the spaced-out alarm titles
    ''' at 15 to 17.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", _
                                       "讀取數據失敗!", _
                                       "寫入數據失敗!", _
                                       "文件類型錯誤!", _
                                       "打開文件時出錯!", _
                                       "提示", _
                                       "警告", _
                                       "錯誤", _
                                       "讀取配置完成!", _
                                       "模塊配置寫入完成!", _
                                       "通訊故障", _
                                       "已連接", _
                                       "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", _
                                       "字符不存在,請選用其它字符!", _
                                       "誤差太大,不能寫入!", _
                                       " 警 告 報 警 ", _
                                       " 故 障 報 警 ", _
                                       " 保 护 報 警 ", _
                                       "關于", _
                                       "同樣的設置已經存在輸入口", _
                                       "確認將配置寫入模塊?非專業人員請勿操作!", _
                                       "清除歷史記錄失敗", _
                                       "清除歷史記錄成功", _
                                       "讀取配置數據錯誤", _
                                       "初始化配置文件不存在,請與廠家聯繫!", _
                                       "修改", _
                                       "的默認配置後再重新起動!", _
                                       "初始化錯誤", _
                                       "保存", _
                                       "文件保存成功!", _
                                       "文件不存在", _
                                       "缺少字庫文件,請與廠家聯繫!", _
                                       "保存歷史記錄成功", _
                                       "沒有要保存的內容", _
                                       "此次操作將新建模塊,你確信這樣做嗎?", _
                                       "密碼輸入不一致!", _
                                                "密碼錯誤或無權操作!", _
                                       "跳閘不停機", _
                                       "字庫不正確,請與廠家聯繫!", _
                                       "確定要取消?", _
                                       "讀歷史記錄成功", _
                                       "讀歷史記錄失敗", _
                                       "開停機事件", _
                                                 "停機報警", _
                                       "跳閘停機報警", _
                                       "網絡檢測失敗!", _
                                       "跳閘不停機報警", _
                                       "輸入顯示內容,如：溫度高警告", _
                                       "輸入站點信息,如：北城區2號機組.", _
                                       "你確信退出嗎?", _
                                       "輸入傳感器名稱,如：溫度傳感器2", _
                                       "已經打開此程序!", _
                                       "打印完畢!", _
                                       "打印發生錯誤!", _
                                       "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", _
                                       "輸入顯示內容,如：維護時間到", _
                                      "輸入輸出備注,如：預熱控制", _
                                      "請選擇正確的控制器型號", _
                                      "確定傳感器公共端是否已接地!", _
                                      "文件錯誤,請聯繫廠家", _
                                      "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", _
                                      "網絡連接超時!", _
                                      "輸入顯示內容,如：母排合閘失敗", _
                                       "跳閘報警", _
                                      "模塊狀態", _
                                      "輸入控制器描述", _
           "確定刪除該曲綫嗎?", _
    "請輸入曲綫名稱", _
    "該點的X座標值不能小於前一個座標點", _
    "確定刪除嗎?", _
    "PLC只能通過USB連接後寫入", _
    "通訊已連接，是否讀取配置?", _
    "介面只能通過USB連接後寫入"
                                       }

    ''' <summary>
    ''' English messages, used by Info for any Language value other than ZH_CN and ZH_TW, which
    ''' makes this the fallback set. Entry 12 holds two vbCrLf and breaks across three lines.
    ''' Entries 20, 54 and 71 each hold one line break, so these messages show on more lines than
    ''' their Chinese counterparts. Entries 66 and 69 carry identical text, Confirmed to delete?.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", _
                                       "Read data failure!", _
                                       "The download data failure!", _
                                       "Document type mistake!", _
                                       "Open the document come amiss!", _
                                       "Info", _
                                       "Warn", _
                                       "Error", _
                                       "The data reads to complete!", _
                                       "The data writes in to complete!", _
                                       "COM Err", _
                                       "COM OK", _
                                       "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", _
                                       "Character does not exist, please choose other characters!", _
                                       "The error is too big so it can not write!", _
                                       " WARNING ", _
                                       " FAULT ", _
                                       " PROTECT ", _
                                       "About", _
                                       "The options of the same hases already exist to input.", _
                                       "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!", _
                                       "Clear eventLog failure!", _
                                       "Clear eventLog complete!", _
                                       "Read config data failure!", _
                                       "The config docunment doesn't exist,please contact the manufacturer!", _
                                       "After Modify", _
                                       "Default config restart!", _
                                       "Initialize err", _
                                       "Save", _
                                       "Save complete!", _
                                       "The document doesn't exist", _
                                       "The GB document doesn't exist,please contact the manufacturer!", _
                                       "Save eventLog complete", _
                                       "Nothing to save!", _
                                       "This operation will make new module,do you make sure to do like this?", _
                                       "Two input anticoincidence!", _
                                       "The password err or no power to operate!", _
                                       "Trip not Stop", _
                                       "The fonts err,please contact the manufacturer!", _
                                      "Are you make sure to cancel?", _
                                      "Read event log complete!", _
                                      "Read event log failure!", _
                                      "Start Stop", _
                                      "Shutdowm Alarm", _
                                      "Electrical trip alarm", _
                                      "Network detect is failed!", _
                                      " ELRCTRICAL TRIP NOT SHUTDOWN", _
                                      "Enter remarks(e.g. High Temperature Warn).", _
                                      "Input description as:North Urban Area Generator Set Two.", _
                                      "Do you make sure to exit?", _
                                      "Enter the sensor name(e.g. Temperature Sensor 2).", _
                                      "A previous instance of this application is already opened!", _
                                      "Print Success!", _
                                      "Print Error!", _
                                      "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", _
                                      "Input display string as:Maintenance Time.", _
                                      "Input output remark,as:Preheat", _
                                      "Please select the suitable model", _
                                      "Ensure sensor COM was soundly grounded!", _
                                      "File error,please contact the manufacturer", _
                                      "The module's test software has not been upload yet.", _
                                      "Network Timeout", _
                                      "Enter remarks(e.g. Bus Closed Failure).", _
                                      "Trip Alarm", _
                                      "Module Status", _
                                      "Input display string", _
                                      "Confirmed to delete?", _
                                       "Please input curve name", _
                                       "X coordinate value of the point is not less than the previous", _
                                       "Confirmed to delete?", _
                                       "PLC only can be written in via USB connection.", _
                                       "Communication has been connected." & vbCrLf & "Read the configuration or not?", _
                                       "interface picture only can be written in via USB connection."
                                      }

#End Region

End Module
