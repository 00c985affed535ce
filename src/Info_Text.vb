''' <summary>
''' Holds the program's fixed display text: an enum of message keys with matching Chinese and
''' English message tables, plus groups of option-label arrays. The _C, _TW and _E variants of a
''' group list the same choices in simplified Chinese, traditional characters and English. Within
''' each group the arrays have equal lengths and the same order, so one index picks the same choice
''' in every language.
''' </summary>
Module Parameter
    ''' <summary>
    ''' Members number from 0 to 32 in declaration order, and each value is the position of its text
    ''' in info_Text_C and info_Text_E. For example, 读取配置完成 is 8, and both arrays hold the
    ''' configuration-read message at index 8. A new member needs a string at the same position in
    ''' both arrays, or every later key points at the wrong text.
    ''' </summary>
    Public Enum info_Text As Integer
        通讯失败 = 0 '"通讯失败！"
        读取数据失败 '"读取数据失败！"
        写入数据失败 '"写入数据失败！"
        文件类型错误 ''文件类型错误！
        打开文件时出错 ''打开文件时出错！"
        提示 '"提示"''"Info"
        警告 '"警告"
        错误 '"错误"
        读取配置完成 ''读取配置完成！"
        模块配置写入完成 '"模块配置写入完成！"
        未连接 ''"未连接"
        已连接 '"已连接"
        清除历史记录提示 ''"此次操作将会从模块中彻底删除所" + VbCrLf + "有的事件日志，你确信这样做吗？"
        字符不存在_请选用其它字符 '"字符不存在,请选用其它字符！"
        误差太大_不能写入 '"误差太大,不能写入！"
        严重故障 '" 严 重 故 障 "
        一般告警 '" 一 般 告 警 "
        跳闸报警 ''" 跳 闸 报 警 
        关于 ''"关于"
        同样的设置已经存在输入口 ''"同样的设置已经存在输入口"
        确认将配置写入模块_非专业人员请勿操作 ''"确认将配置写入模块？非专业人员请勿操作！"
        密码输入不一致 ''"密码输入不一致！"
        应用程序已打开
        退出
        密码错误或无权操作
        文件保存成功
        文件保存失败
        保存
        新建 ''"此次操作将新建模块,你确信这样做吗?"
        打印发生错误 ''"打印发生错误！"
        打印完毕 ''"打印完毕！"
        通讯已连接是否读取配置 ''"通讯已连接,是否读取配置"
        保存配置时是否连接控制器 ''"该配置保存时是否连接控制器?"
    End Enum
    ''' <summary>
    ''' Index 0 is three-phase three-wire and index 1 is single-phase two-wire, in all three
    ''' variants.
    ''' </summary>
    Public ACSystem_C() As String = {"三相三线(3P3W)", "单相二线(1P2W)"}
    Public ACSystem_TW() As String = {"三相三綫(3P3W)", "單相二綫(1P2W)"}
    Public ACSystem_E() As String = {"3 Phase,3 Wire(3P3W)", "Single Phase,2 Wire(1P2W)"}


    ''' <summary>
    ''' Runs from no lost phase allowed at 0 to two lost phases allowed at 2.
    ''' </summary>
    Public LossofPhase_C() As String = {"不允许缺相", "允许缺一相", "允许缺两相"}
    Public LossofPhase_E() As String = {"Loss of Phase（Unallowed）", "Loss of One Phase (Allowed)", "Loss of Two Phase (Allowed)"}


    ''' <summary>
    ''' 0 activates on contact closing and 1 on contact opening.
    ''' </summary>
    Public Input_Type_C() As String = {"闭合有效", "断开有效"}
    Public Input_Type_E() As String = {"Close to Activate", "Open to Activate"}


    Public Input_Range_C() As String = {"油机起动开始", "一直", "从不"}
    Public Input_Range_E() As String = {"Gen Start", "Always", "Never"}


    ''' <summary>
    ''' Positions rise with severity: 0 is no action, 1 a warning alarm, 2 a critical failure.
    ''' </summary>
    Public Input_Action_C() As String = {"无动作", "一般告警", "严重故障"}
    Public Input_Action_E() As String = {"No Action", "Warning Alarm", "Critical Failure"}


    Public OutputAv_C() As String = {"常开输出", "常闭输出"}
    Public OutputAv_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputAv_E() As String = {"Output(N/O)", "Output(N/C)"}


    ''' <summary>
    ''' The count of breaking positions falls from two at index 0 to none at index 2.
    ''' </summary>
    Public Open_Location_C() As String = {"两个分断位", "一个分断位", "没分断位"}
    Public Open_Location_E() As String = {"Two Breaking", "One Breaking", "No Breaking"}


    Public Priority_C() As String = {"一路切换优先", "二路切换优先", "切换无优先"}
    Public Priority_E() As String = {"1# Priority", "2# Priority", "No Priority"}

    Public StartInput_C() As String = {"常规应用模式", "特殊应用模式"}
    Public StartInput_E() As String = {"Regular Mode", "Special Mode"}


    ''' <summary>
    ''' Each of the 31 labels starts with a two-digit code equal to its index, 00 to 30. Codes 08,
    ''' 10, 20, 21 and 24 to 30 are reserved.
    ''' </summary>
    Public Output_C() As String = {"00 未使用", "01 过压", "02 欠压", "03 过频", "04 欠频", "05 逆功率", "06 逆相序", "07 缺相", "08 保留", "09 有功分配不平衡", "10 保留", "11 分闸输出", "12 卸载UNLOADING输出", "13 公共报警输出", "14 P>80%输出", "15 P<20%输出", "16 低功率LOW-P输出", "17 MSC ID错误", "18 升速输出", "19 降速输出", "20 保留", "21 保留", "22 卸载失败", "23 模块状态正常", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", "30 保留"}
    Public Output_E() As String = {"00 Not Used", "01 Overpressure", "02 Undervoltage", "03 Over frequency", "04 Underfrequency", "05 Reverse power", "06 Reverse phase sequence", "07 Missing phase", "08 Reserved", "09 Active distribution imbalance", "10 Reserved", "11 Opening output", "12 UNLOADING Output", "13 Public alarm output", "14 P>80% Output", "15 P<20% Output", "16 LOW-P Output", "17 MSC ID Error", "18 Speed up output", "19 Speed reduction output", "20 Reserved", "21 Reserved", "22 Unloading Fail", "23 Module OK", "24 Reserved", "25 Reserved", "26 Reserved", "27 Reserved", "28 Reserved", "29 Reserved", "30 Reserved"}


    ''' <summary>
    ''' This 24-entry list stops at code 23 and names codes 08, 10, 20 and 21, which are reserved in
    ''' Output_C; the code still equals the index.
    ''' </summary>
    Public Output_AC() As String = {"00 未使用", "01 过压", "02 欠压", "03 过频", "04 欠频", "05 逆功率", "06 逆相序", "07 缺相", "08 失磁", "09 有功分配不平衡", "10 无功分配不平衡", "11 分闸输出", "12 负载转移输出", "13 公共报警输出", "14 P>80%输出", "15 P<20%输出", "16 低功率输出", "17 MSC ID错误", "18 升速输出", "19 降速输出", "20 升压输出", "21 降压输出", "22 卸载失败", "23 模块状态正常"}
    Public Output_AE() As String = {"00 Not Used", "01 Overpressure", "02 Undervoltage", "03 Over frequency", "04 Underfrequency", "05 Reverse power", "06 Reverse phase sequence", "07 Missing phase", "08 Demagnetization", "09 Active distribution imbalance", "10 Reactive distribution imbalance", "11 Opening output", "12 UNLOADING Output", "13 Public alarm output", "14 P>80% Output", "15 P<20% Output", "16 Low Power Output", "17 MSC ID Error", "18 Speed up output", "19 Speed reduction output", "20 Boost output", "21 Buck output", "22 Unloading Fail", "23 Module OK"}

    ''' <summary>
    ''' Fifteen entries, with the code equal to the index; only 00, 02, 08 and 10 are not reserved.
    ''' </summary>
    Public Input_C() As String = {"00 未使用", "01 保留", "02 强制分断", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 开关脱扣报警", "09 保留", "10 报警复位", "11 保留", "12 保留", "13 保留", "14 保留"}
    Public Input_E() As String = {"00 Not Used", "01 Reserverd", "02 Breaking Compulsorily", "03 Reserverd", "04 Reserverd", "05 Reserverd", "06 Reserverd", "07 Reserverd", "08 Trip Alarm", "09 Reserverd", "10 Alarm Reset", "11 Reserverd", "12 Reserverd", "13 Reserverd", "14 Reserverd"}

    ''' <summary>
    ''' Eleven switching states; entries 9 and 10 are forced closings after an alarm, kept apart
    ''' from the forced closings at 5 and 7.
    ''' </summary>
    Public ATS_Action_C() As String = {"一路正在合闸", "一路正在分闸", "二路正在合闸", "二路正在分闸", "转换延时", "一路强制合闸", "一路强制分闸", "二路强制合闸", "二路强制分闸", "一路强制合闸(报警后)", "二路强制合闸(报警后)"}
    Public ATS_Action_E() As String = {"1# Closing", "1# Opening", "2# Closing", "2# Opening", "Transfer Delay", "1# Compulsorily Close", "1# Compulsorily Open", "2# Compulsorily Close", "2# Compulsorily Open", "1# Close Compulsorily", "2# Close Compulsorily"}

    ''' <summary>
    ''' The exit prompt at index 23 takes ModName's value at the moment this array is built. Index
    ''' 12 is split into two lines with vbCrLf.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败！", "读取数据失败！", "写入数据失败！", "文件类型错误！", "打开文件时出错！", "提示", "警告", "错误", "读取配置完成！", "模块配置写入完成！", "未连接", "已连接", "此次操作将会从模块中彻底删除所" + vbCrLf + "有的事件日志，你确信这样做吗？", "字符不存在,请选用其它字符！", "误差太大,不能写入！", " 严 重 故 障 ", " 一 般 告 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块？非专业人员请勿操作！", "密码输入不一致！", "应用程序已打开", "你确信退出" + ModName + "吗?", "密码错误或无权操作!", "文件保存成功", "文件保存失败", "保存", "此次操作将新建模块,你确信这样做吗?", "打印发生错误!", "打印完毕!", "通讯已连接是否读取配置", "该配置保存时是否连接控制器?"}

    ''' <summary>
    ''' Same 33 positions as info_Text_C; some entries add vbCrLf breaks that the Chinese text
    ''' lacks.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "Open the document come amiss!", "Info", "Warn", "Error", "The data reads to complete", "The data writes in to complete", "COM Err", "COM OK", "This time operation will from delete all " + vbCrLf + "clearance logs thoroughly in the module, " + vbCrLf + "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big, can not write!", " Critical failure ", " Warning alarm ", " ELRCTRICAL TRIP ", "About", "The options already exist.", "You make sure config to write in the module? " + vbCrLf + "The not professional personnel pleases not the operation!", "Two input anticoincidence!", "Application is running ", "Do you make sure to exit the " + ModName + "?", "The password err or no power to operate!", "Save completely!", "Save failure", "Save", "This operation will create new file. Are you sure to do like this?", "Print fail!", "Print completely!", "Communication has been connected." + vbCrLf + "Read the configuration or not?", "Whether to connect to the controller when saving ?"}

End Module
