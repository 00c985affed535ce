''' <summary>
''' Holds the factory defaults and the display labels for one flat parameter table, where every
''' setting sits at a block offset (PY_Timers, PY_GenAC, PY_LOAD, PY_Module, PY_Output,
''' PY_LOADALLOCATE) plus its member's position in the matching Config_ enum. IndataConfig_Init
''' fills the shared InitConfig array with numbers and reads ModelType to choose some of them.
''' GetPrintName fills the shared GetName array with strings and reads LanguageSoft to choose the
''' language. Both arrays get their size from PY_Total and use the same index sums, so GetName(i)
''' labels InitConfig(i). Neither routine calls or reads the other, so they can run in either order,
''' as long as each runs after the global it reads has been set.
''' </summary>
Module Initvalue

    ''' <summary>
    ''' Fills InitConfig with factory defaults; each index is a block's PY_ offset plus the member's
    ''' position. Set ModelType before calling, because some defaults depend on it. Over-limit
    ''' return values sit below their thresholds (115/113, 110/104) and under-limit ones sit above
    ''' (75/77, 90/96), which leaves a band between trip and return. 额定无功功率 375 is 75% of 额定功率 500.
    ''' </summary>
    Public Sub IndataConfig_Init()
        ' ReDim without Preserve throws away the earlier contents and sets all 94 entries to 0.
        ' Any slot not assigned below, such as Config_LOAD 保留18 to 保留21, keeps the value 0.
        ReDim InitConfig(PY_Total - 1)

        '分闸脉冲输出
        InitConfig(PY_Timers + Config_Timers.分闸脉冲输出) = 3

        '交流供电模式
        InitConfig(PY_GenAC + Config_GenAC.交流供电模式) = 0
        '发电额定电压	
        InitConfig(PY_GenAC + Config_GenAC.发电额定电压) = 400
        '保留1
        InitConfig(PY_GenAC + Config_GenAC.保留1) = 0
        '电压互感器使能
        InitConfig(PY_GenAC + Config_GenAC.电压互感器使能) = 0
        '电压互感器初级电压
        InitConfig(PY_GenAC + Config_GenAC.电压互感器初级电压) = 100
        '电压互感器次级电压
        InitConfig(PY_GenAC + Config_GenAC.电压互感器次级电压) = 100
        '过压使能
        InitConfig(PY_GenAC + Config_GenAC.过压使能) = 1
        '过压阈值
        InitConfig(PY_GenAC + Config_GenAC.过压阈值) = 115
        '过压返回值
        InitConfig(PY_GenAC + Config_GenAC.过压返回值) = 113
        '过压延时值
        InitConfig(PY_GenAC + Config_GenAC.过压延时值) = 3
        ' 欠压使能
        InitConfig(PY_GenAC + Config_GenAC.欠压使能) = 1
        '欠压阈值
        InitConfig(PY_GenAC + Config_GenAC.欠压阈值) = 75
        '欠压返回值
        InitConfig(PY_GenAC + Config_GenAC.欠压返回值) = 77
        '欠压延时值
        InitConfig(PY_GenAC + Config_GenAC.欠压延时值) = 3
        '过频使能
        InitConfig(PY_GenAC + Config_GenAC.过频使能) = 1
        '过频阈值
        InitConfig(PY_GenAC + Config_GenAC.过频阈值) = 110
        '过频返回值
        InitConfig(PY_GenAC + Config_GenAC.过频返回值) = 104
        '过频延时值
        InitConfig(PY_GenAC + Config_GenAC.过频延时值) = 3
        '欠频使能
        InitConfig(PY_GenAC + Config_GenAC.欠频使能) = 1
        '欠频阈值
        InitConfig(PY_GenAC + Config_GenAC.欠频阈值) = 90
        '欠频返回值
        InitConfig(PY_GenAC + Config_GenAC.欠频返回值) = 96
        '欠频延时值
        InitConfig(PY_GenAC + Config_GenAC.欠频延时值) = 3
        '缺相监测使能
        InitConfig(PY_GenAC + Config_GenAC.缺相监测使能) = 1
        '逆相序监测使能
        InitConfig(PY_GenAC + Config_GenAC.逆相序监测使能) = 1

        '电流互感器变比/5
        InitConfig(PY_LOAD + Config_LOAD.电流互感器变比1_5) = 500
        '额定满载电流
        InitConfig(PY_LOAD + Config_LOAD.额定满载电流) = 500
        '额定功率
        InitConfig(PY_LOAD + Config_LOAD.额定功率) = 500
        '额定无功功率
        InitConfig(PY_LOAD + Config_LOAD.额定无功功率) = 375
        '逆功率
        InitConfig(PY_LOAD + Config_LOAD.逆功率阈值) = 10
        ' Each LOAD limit is a threshold followed by its delay. Every delay here is 3 except
        ' 有功分配不平衡延时, which is 90.
        InitConfig(PY_LOAD + Config_LOAD.逆功率延时) = 3
        '低功率
        InitConfig(PY_LOAD + Config_LOAD.低功率阈值) = 10
        ' 低功率阈值 has the same value, 10, as 逆功率阈值 above. The two checks still use separate slots,
        ' so changing one default leaves the other as it is.
        InitConfig(PY_LOAD + Config_LOAD.低功率延时) = 3
        '20%功率
        InitConfig(PY_LOAD + Config_LOAD.功率阈值20) = 20
        ' 功率阈值20 and 功率阈值80 store their percentage as the value itself (20 and 80). This matches
        ' the labels "20%功率阈值" and "80%功率阈值" that GetPrintName builds.
        InitConfig(PY_LOAD + Config_LOAD.功率延时20) = 3
        '80%功率
        InitConfig(PY_LOAD + Config_LOAD.功率阈值80) = 80
        ' This delay closes the pair of power-percentage checks. The next pair, 失磁, uses 20 again
        ' as its threshold.
        InitConfig(PY_LOAD + Config_LOAD.功率延时80) = 3
        '失磁
        InitConfig(PY_LOAD + Config_LOAD.失磁阈值) = 20
        ' 失磁阈值 is 20, the same number as 功率阈值20 and 无功分配不平衡阈值, but each is read from its own slot.
        InitConfig(PY_LOAD + Config_LOAD.失磁延时) = 3
        '有功分配不平衡
        InitConfig(PY_LOAD + Config_LOAD.有功分配不平衡阈值) = 15
        ' At 90, this delay is thirty times the 3 that the other LOAD delays use.
        InitConfig(PY_LOAD + Config_LOAD.有功分配不平衡延时) = 90
        '无功分配不平衡
        InitConfig(PY_LOAD + Config_LOAD.无功分配不平衡阈值) = 20
        ' The reactive-imbalance pair (20, 3) differs from the active pair (15, 90) in both
        ' threshold and delay. It is the last LOAD slot that gets a value.
        InitConfig(PY_LOAD + Config_LOAD.无功分配不平衡延时) = 3

        '语言选择
        InitConfig(PY_Module + Config_Module.语言选择) = 0
        '模块地址1
        InitConfig(PY_Module + Config_Module.模块地址) = 1
        '口令
        InitConfig(PY_Module + Config_Module.口令) = 318
        '保留3
        InitConfig(PY_Module + Config_Module.保留3) = 0
        '通信停止位设置
        InitConfig(PY_Module + Config_Module.通信停止位设置) = 0

        'LOW-P输出口类型
        InitConfig(PY_Output + Config_Output.LOWP输出口类型) = 0
        'LOW-P输出口内容
        InitConfig(PY_Output + Config_Output.LOWP输出口内容) = 16
        'P<20%输出口类型
        InitConfig(PY_Output + Config_Output.P20输出口类型) = 0
        'P<20%输出口内容
        InitConfig(PY_Output + Config_Output.P20输出口内容) = 15
        'UNLOADING输出口类型
        InitConfig(PY_Output + Config_Output.UNLOADING输出口类型) = 0
        'UNLOADING输出口内容
        InitConfig(PY_Output + Config_Output.UNLOADING输出口内容) = 12
        'AVR_UP输出口类型
        InitConfig(PY_Output + Config_Output.AVR_UP输出口类型) = 0
        'AVR_UP输出口内容
        InitConfig(PY_Output + Config_Output.AVR_UP输出口内容) = 20
        'AVR_DOWN输出口类型
        InitConfig(PY_Output + Config_Output.AVR_DOWN输出口类型) = 0
        'AVR_DOWN输出口内容
        InitConfig(PY_Output + Config_Output.AVR_DOWN输出口内容) = 21

        '带载斜率
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.带载斜率) = 30
        ' 带载斜率延时点 is 100 for every model. None of the load-ramp slots reads ModelType.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.带载斜率延时点) = 100
        ' This explicit 0 is the same value ReDim already left in the slot, so removing the line
        ' would not change the result.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.带载斜率延时) = 0
        ' 最小带载百分比 is 5, the same value given to the dead zones 调速有功死区Dp and 调压无功死区Dq further down.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.最小带载百分比) = 5
        '负载反馈%
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.负载反馈百分比) = 15
        ' 平均差频使能 is on (1) for every model. Its voltage counterpart, 平均压差使能, is also set to 1
        ' below.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.平均差频使能) = 1
        ' 功率调节限制 and 调速周期倍率Tp depend on the model. HLS300 gets 100 and 60; HLS300_S01, HLS300_S02
        ' and HLS300A all take the Else branch and get 300 and 20.
        If ModelType = Model.HLS300 Then
            ' On HLS300, 功率调节限制 is 100, a third of the 300 that every other model gets.
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.功率调节限制) = 100
            ' The Tn written here does not last, because the unconditional assignment after this
            ' If replaces it.
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速最小脉冲Tn) = 50
            ' Tp is 60 only on HLS300. That is three times the 20 used by the other models and by
            ' the voltage-side Tp.
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速周期倍率Tp) = 60
        Else
            ' The test is a single equality with Model.HLS300, so every other ModelType value ends
            ' up in this branch.
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.功率调节限制) = 300
            ' The 100 written here for the speed Tn is replaced by 50 a few lines down, so no
            ' model keeps it.
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速最小脉冲Tn) = 100
            ' This Tp of 20 equals the fixed 调压周期倍率Tp, so on non-HLS300 models the speed and
            ' voltage Tp start equal.
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速周期倍率Tp) = 20
        End If
        ' 使能60Hz and 模块ID get the same values on every model, 15 and 90.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.使能60Hz) = 15
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.模块ID) = 90
        ' 电压负载反馈百分比 takes the same 15 as 负载反馈百分比, so the voltage and power feedback percentages
        ' start equal.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.电压负载反馈百分比) = 15
        ' 平均压差使能 matches 平均差频使能, and both are on by default.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.平均压差使能) = 1

        ' This line runs after the model If and replaces whichever Tn that If wrote. HLS300 keeps
        ' 50, and every other model goes from 100 to 50, so the final speed Tn is 50 for all
        ' models.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速最小脉冲Tn) = 50
        ' The speed-regulation ranges and dead zones follow: Xp 50 with Dp 5, and Xf 25 with Df 2.
        ' Each dead zone is smaller than its range.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速有功范围Xp) = 50
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速频率范围Xf) = 25
        ' Dp at 5 is a tenth of the Xp range of 50.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速有功死区Dp) = 5
        ' Df at 2 is less than a tenth of the Xf range of 25.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速频率死区Df) = 2

        ' The voltage-regulation Tn (100) and Tp (20) are the same for every model, unlike the
        ' speed-regulation Tp above.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调压最小脉冲Tn) = 100
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调压周期倍率Tp) = 20
        ' 调压无功范围Xq matches the speed side's Xp at 50, but 调压电压范围Xu is 20, where Xf is 25.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调压无功范围Xq) = 50
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调压电压范围Xu) = 20

        ' 调压无功死区Dq is 5, a tenth of Xq. That is the same ratio Dp has to Xp.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调压无功死区Dq) = 5
        ' 调压电压死区Du is 20, equal to Xu above rather than a fraction of it as on the speed side.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调压电压死区Du) = 20

        ' 调压输出使能 starts off (0), even though the voltage averaging and feedback settings above are
        ' on.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调压输出使能) = 0
        ' 无功功率调节限制 is 300 on every model, while the active 功率调节限制 is 100 on HLS300 and 300 on the
        ' others.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.无功功率调节限制) = 300
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.电位器使能) = 1

        ' HLS300 leaves these three enables at 0 and sets the unload-failure delay to 180. Every
        ' other model turns all three on and sets the delay to 30.
        If ModelType = Model.HLS300 Then
            ' Both branches write all four slots, so the result never depends on the zeros ReDim
            ' left there.
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.卸载输入脉冲使能) = 0
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.均分优化使能) = 0
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.卸载失败分闸使能) = 0
            ' The 180 for HLS300 is six times the 30 that the other models use.
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.卸载失败延时) = 180
        Else
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.卸载输入脉冲使能) = 1
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.均分优化使能) = 1
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.卸载失败分闸使能) = 1
            InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.卸载失败延时) = 30
        End If

        ' The two gains are written last and do not depend on the model. 调压增益 at 100 is ten times
        ' 调速增益 at 10.
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调速增益) = 10
        InitConfig(PY_LOADALLOCATE + Config_LoadAllocate.调压增益) = 100
    End Sub

    ''' <summary>
    ''' Builds the display names for all PY_Total slots in the language given by LanguageSoft. Set
    ''' LanguageSoft first. Call again after the language changes, because ReDim throws away the old
    ''' names.
    ''' </summary>
    Public Sub GetPrintName()
        ' 0 To PY_Total - 1 gives the same bounds as InitConfig, so one loop index can walk both
        ' arrays and pair each value with its label.
        ReDim GetName(0 To PY_Total - 1)

        ' Only 简体中文 gives Chinese names; 英文 and 其它 both give English. Both branches must assign
        ' the same set of indexes. Slots neither branch assigns, such as Config_LOAD 保留18 to 保留21,
        ' stay Nothing.
        If LanguageSoft = Language.简体中文 Then
            '=============================================

            GetName(PY_Timers + Config_Timers.分闸脉冲输出) = "分闸脉冲输出"
            ' Most Chinese labels repeat the enum member name unchanged. The ones that differ are
            ' noted where they occur.
            GetName(PY_GenAC + Config_GenAC.交流供电模式) = "交流供电模式"
            GetName(PY_GenAC + Config_GenAC.发电额定电压) = "发电额定电压"
            ' 保留1 is shown as plain "保留" without its digit, while 保留3 in the Module block keeps
            ' "保留3".
            GetName(PY_GenAC + Config_GenAC.保留1) = "保留"
            GetName(PY_GenAC + Config_GenAC.电压互感器使能) = "电压互感器使能"
            GetName(PY_GenAC + Config_GenAC.电压互感器初级电压) = "电压互感器初级电压"
            GetName(PY_GenAC + Config_GenAC.电压互感器次级电压) = "电压互感器次级电压"
            GetName(PY_GenAC + Config_GenAC.过压使能) = "过压使能"
            GetName(PY_GenAC + Config_GenAC.过压阈值) = "过压阈值"
            GetName(PY_GenAC + Config_GenAC.过压返回值) = "过压返回值"
            GetName(PY_GenAC + Config_GenAC.过压延时值) = "过压延时值"

            GetName(PY_GenAC + Config_GenAC.欠压使能) = "欠压使能"
            GetName(PY_GenAC + Config_GenAC.欠压阈值) = "欠压阈值"
            GetName(PY_GenAC + Config_GenAC.欠压返回值) = "欠压返回值"
            GetName(PY_GenAC + Config_GenAC.欠压延时值) = "欠压延时值"
            GetName(PY_GenAC + Config_GenAC.过频使能) = "过频使能"
            GetName(PY_GenAC + Config_GenAC.过频阈值) = "过频阈值"
            GetName(PY_GenAC + Config_GenAC.过频返回值) = "过频返回值"
            GetName(PY_GenAC + Config_GenAC.过频延时值) = "过频延时值"
            GetName(PY_GenAC + Config_GenAC.欠频使能) = "欠频使能"
            GetName(PY_GenAC + Config_GenAC.欠频阈值) = "欠频阈值"
            GetName(PY_GenAC + Config_GenAC.欠频返回值) = "欠频返回值"
            GetName(PY_GenAC + Config_GenAC.欠频延时值) = "欠频延时值"
            GetName(PY_GenAC + Config_GenAC.缺相监测使能) = "缺相监测使能"
            GetName(PY_GenAC + Config_GenAC.逆相序监测使能) = "逆相序监测使能"
            '=============================================
            GetName(PY_Module + Config_Module.语言选择) = "语言选择"
            ' The Module block is labelled before LOAD here, although IndataConfig_Init fills LOAD
            ' first. The order of these writes has no effect, because each goes to its own index.
            GetName(PY_Module + Config_Module.模块地址) = "模块地址"
            GetName(PY_Module + Config_Module.保留3) = "保留3"
            GetName(PY_Module + Config_Module.口令) = "口令"
            GetName(PY_Module + Config_Module.通信停止位设置) = "通信停止位设置"
            '=============================================
            GetName(PY_LOAD + Config_LOAD.电流互感器变比1_5) = "电流互感器变比/5"
            ' Just above, the member 电流互感器变比1_5 is shown as "电流互感器变比/5", because a slash cannot
            ' appear in an identifier.
            GetName(PY_LOAD + Config_LOAD.额定满载电流) = "额定满载电流"
            GetName(PY_LOAD + Config_LOAD.额定功率) = "额定功率"
            GetName(PY_LOAD + Config_LOAD.额定无功功率) = "额定无功功率"
            GetName(PY_LOAD + Config_LOAD.逆功率阈值) = "逆功率阈值"
            GetName(PY_LOAD + Config_LOAD.逆功率延时) = "逆功率延时"
            GetName(PY_LOAD + Config_LOAD.低功率阈值) = "低功率阈值"
            GetName(PY_LOAD + Config_LOAD.低功率延时) = "低功率延时"
            ' 功率阈值20 and 功率阈值80 are shown with the percentage first, as "20%功率阈值" and "80%功率阈值".
            ' An identifier cannot start with a digit or contain %.
            GetName(PY_LOAD + Config_LOAD.功率阈值20) = "20%功率阈值"
            GetName(PY_LOAD + Config_LOAD.功率延时20) = "20%功率延时"
            GetName(PY_LOAD + Config_LOAD.功率阈值80) = "80%功率阈值"
            GetName(PY_LOAD + Config_LOAD.功率延时80) = "80%功率延时"
            GetName(PY_LOAD + Config_LOAD.失磁阈值) = "失磁阈值"
            GetName(PY_LOAD + Config_LOAD.失磁延时) = "失磁延时"
            GetName(PY_LOAD + Config_LOAD.有功分配不平衡阈值) = "有功分配不平衡阈值"
            GetName(PY_LOAD + Config_LOAD.有功分配不平衡延时) = "有功分配不平衡延时"
            GetName(PY_LOAD + Config_LOAD.无功分配不平衡阈值) = "无功分配不平衡阈值"
            GetName(PY_LOAD + Config_LOAD.无功分配不平衡延时) = "无功分配不平衡延时"
            '=============================================
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.带载斜率) = "带载斜率"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.带载斜率延时点) = "带载斜率延时点"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.带载斜率延时) = "带载斜率延时"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.最小带载百分比) = "最小带载百分比"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.负载反馈百分比) = "负载反馈百分比"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.平均差频使能) = "平均差频使能"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.功率调节限制) = "功率调节限制"
            ' 使能60Hz is shown as "60Hz使能", the word order an identifier could not begin with.
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.使能60Hz) = "60Hz使能"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.模块ID) = "模块ID"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.电压负载反馈百分比) = "电压负载反馈百分比"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.平均压差使能) = "平均压差使能"
            ' The speed (调速) and voltage (调压) members share suffixes such as Tn and Tp. In these
            ' labels, the Chinese prefix is what tells them apart.
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速最小脉冲Tn) = "调速最小脉冲Tn"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速周期倍率Tp) = "调速周期倍率Tp"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速有功范围Xp) = "调速有功范围Xp"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速频率范围Xf) = "调速频率范围Xf"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速有功死区Dp) = "调速有功死区Dp"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速频率死区Df) = "调速频率死区Df"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压最小脉冲Tn) = "调压最小脉冲Tn"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压周期倍率Tp) = "调压周期倍率Tp"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压无功范围Xq) = "调压无功范围Xq"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压电压范围Xu) = "调压电压范围Xu"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压无功死区Dq) = "调压无功死区Dq"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压电压死区Du) = "调压电压死区Du"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压输出使能) = "调压输出使能"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.无功功率调节限制) = "无功功率调节限制"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.电位器使能) = "电位器使能"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.卸载输入脉冲使能) = "卸载输入脉冲使能"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.均分优化使能) = "均分优化使能"
            ' The two gains are labelled before the 卸载失败 pair, unlike their order in
            ' IndataConfig_Init. Only the index matters.
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速增益) = "调速增益"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压增益) = "调压增益"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.卸载失败分闸使能) = "卸载失败分闸使能"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.卸载失败延时) = "卸载失败延时"
            '=============================================
            GetName(PY_Output + Config_Output.LOWP输出口类型) = "LOW-P输出口类型"
            ' The Output labels restore characters the identifiers leave out: LOWP becomes
            ' "LOW-P", P20 becomes "P<20%", and the underscore in AVR_UP and AVR_DOWN becomes a
            ' space.
            GetName(PY_Output + Config_Output.LOWP输出口内容) = "LOW-P输出口内容"
            GetName(PY_Output + Config_Output.P20输出口类型) = "P<20%输出口类型"
            GetName(PY_Output + Config_Output.P20输出口内容) = "P<20%输出口内容"
            GetName(PY_Output + Config_Output.UNLOADING输出口类型) = "UNLOADING输出口类型"
            GetName(PY_Output + Config_Output.UNLOADING输出口内容) = "UNLOADING输出口内容"
            GetName(PY_Output + Config_Output.AVR_UP输出口类型) = "AVR UP输出口类型"
            GetName(PY_Output + Config_Output.AVR_UP输出口内容) = "AVR UP输出口内容"
            GetName(PY_Output + Config_Output.AVR_DOWN输出口类型) = "AVR DOWN输出口类型"
            GetName(PY_Output + Config_Output.AVR_DOWN输出口内容) = "AVR DOWN输出口内容"
        Else
            '=============================================

            GetName(PY_Timers + Config_Timers.分闸脉冲输出) = "Open Pulse Output"
            ' Each English string here sits at the same index as its Chinese counterpart above.
            ' The blocks follow the same order in both lists, so comparing them line by line shows
            ' any slot that one branch misses.
            GetName(PY_GenAC + Config_GenAC.交流供电模式) = "AC System"
            GetName(PY_GenAC + Config_GenAC.发电额定电压) = "Rated Voltage"
            ' 保留1 and 保留3 become "Reserve" and "Reserve3", the same digit pattern the Chinese
            ' labels use.
            GetName(PY_GenAC + Config_GenAC.保留1) = "Reserve"
            ' The voltage-transformer slots use the short form "PT", just as the
            ' current-transformer ratio below uses "CT".
            GetName(PY_GenAC + Config_GenAC.电压互感器使能) = "PT Fitted"
            GetName(PY_GenAC + Config_GenAC.电压互感器初级电压) = "PT Primary"
            GetName(PY_GenAC + Config_GenAC.电压互感器次级电压) = "PT Secondart"
            ' The four enable flags for over and under voltage and frequency are labelled "...
            ' Warn". Their threshold, return and delay slots use "Set Value", "Return" and
            ' "Delay".
            GetName(PY_GenAC + Config_GenAC.过压使能) = "Over Voltage Warn"
            GetName(PY_GenAC + Config_GenAC.过压阈值) = "Over Voltage Set Value"
            GetName(PY_GenAC + Config_GenAC.过压返回值) = "Over Voltage Return"
            GetName(PY_GenAC + Config_GenAC.过压延时值) = "Over Voltage Delay"

            GetName(PY_GenAC + Config_GenAC.欠压使能) = "Under Voltage Warn"
            GetName(PY_GenAC + Config_GenAC.欠压阈值) = "Under Voltage Set Value"
            GetName(PY_GenAC + Config_GenAC.欠压返回值) = "Under Voltage Return"
            GetName(PY_GenAC + Config_GenAC.欠压延时值) = "Under Voltage Delay"
            GetName(PY_GenAC + Config_GenAC.过频使能) = "Over Frequency Warn"
            GetName(PY_GenAC + Config_GenAC.过频阈值) = "Over Frequency Set Value"
            GetName(PY_GenAC + Config_GenAC.过频返回值) = "Over Frequency Return"
            GetName(PY_GenAC + Config_GenAC.过频延时值) = "Over Frequency Delay"
            GetName(PY_GenAC + Config_GenAC.欠频使能) = "Under Frequency Warn"
            GetName(PY_GenAC + Config_GenAC.欠频阈值) = "Under Frequency Set Value"
            GetName(PY_GenAC + Config_GenAC.欠频返回值) = "Under Frequency Return"
            GetName(PY_GenAC + Config_GenAC.欠频延时值) = "Under Frequency Delay"
            ' The two phase monitors are labelled without "Enable", even though their slots are
            ' enables that default to 1.
            GetName(PY_GenAC + Config_GenAC.缺相监测使能) = "Loss of Phase"
            GetName(PY_GenAC + Config_GenAC.逆相序监测使能) = "Phase Sequence Wrong"
            '=============================================
            GetName(PY_Module + Config_Module.语言选择) = "Language"
            GetName(PY_Module + Config_Module.模块地址) = "Module Address"
            GetName(PY_Module + Config_Module.保留3) = "Reserve3"
            GetName(PY_Module + Config_Module.口令) = "PassWord"
            GetName(PY_Module + Config_Module.通信停止位设置) = "Stop Bit"
            '=============================================
            GetName(PY_LOAD + Config_LOAD.电流互感器变比1_5) = "CT"
            GetName(PY_LOAD + Config_LOAD.额定满载电流) = "Rated Current"
            GetName(PY_LOAD + Config_LOAD.额定功率) = "Rated Power"
            GetName(PY_LOAD + Config_LOAD.额定无功功率) = "Rated Reactive Power"
            GetName(PY_LOAD + Config_LOAD.逆功率阈值) = "Reverse Power Set Value"
            GetName(PY_LOAD + Config_LOAD.逆功率延时) = "Reverse Power Delay"
            GetName(PY_LOAD + Config_LOAD.低功率阈值) = "Low Power Set Value"
            GetName(PY_LOAD + Config_LOAD.低功率延时) = "Low Power Delay"
            ' The 20% and 80% checks use "Threshold", where the other LOAD thresholds use "Set
            ' Value".
            GetName(PY_LOAD + Config_LOAD.功率阈值20) = "20% Power Threshold"
            GetName(PY_LOAD + Config_LOAD.功率延时20) = "20% Power Delay"
            GetName(PY_LOAD + Config_LOAD.功率阈值80) = "80% Power Threshold"
            GetName(PY_LOAD + Config_LOAD.功率延时80) = "80% Power Delay"
            GetName(PY_LOAD + Config_LOAD.失磁阈值) = "Demagnetization Set"
            GetName(PY_LOAD + Config_LOAD.失磁延时) = "Demagnetization Delay"
            ' The four imbalance labels spell out the whole phrase, which makes them the longest
            ' strings in the English list.
            GetName(PY_LOAD + Config_LOAD.有功分配不平衡阈值) = "Active Power Distribution Imbalance Threshold"
            GetName(PY_LOAD + Config_LOAD.有功分配不平衡延时) = "Active Power Distribution Imbalance Delay"
            GetName(PY_LOAD + Config_LOAD.无功分配不平衡阈值) = "Reactive Power Distribution Imbalance Threshold"
            GetName(PY_LOAD + Config_LOAD.无功分配不平衡延时) = "Reactive Power Distribution Imbalance Delay"
            '=============================================
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.带载斜率) = "Load Ramp Rate"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.带载斜率延时点) = "Load Ramp Rate Point"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.带载斜率延时) = "Load Ramp Rate Delay"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.最小带载百分比) = "Load Parallel Ramp Minimum"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.负载反馈百分比) = "Load Feedback"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.平均差频使能) = "Average Difference Frequency"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.功率调节限制) = "Power Regulation Limitation"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.使能60Hz) = "60Hz Enable"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.模块ID) = "Module ID"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.电压负载反馈百分比) = "Voltage Load Percentage"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.平均压差使能) = "Average Pressure Enable"
            ' The English labels drop the 调速/调压 prefix. The speed and voltage Tn differ only as
            ' "Minimum Pulse Tn" versus "Min Pulse Tn", and their Tp as "Cycle Rate" versus
            ' "Periodic Multiplier".
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速最小脉冲Tn) = "Minimum Pulse Tn"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速周期倍率Tp) = "Cycle Rate Tp"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速有功范围Xp) = "Active Range Xp"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速频率范围Xf) = "Frequency Range Xf"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速有功死区Dp) = "Active Dead Zone Dp"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速频率死区Df) = "Frequency Dead Zone Df"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压最小脉冲Tn) = "Min Pulse Tn"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压周期倍率Tp) = "Periodic Multiplier Tp"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压无功范围Xq) = "Power Range Xq"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压电压范围Xu) = "Voltage Range Xu"
            ' The voltage dead zones are labelled with Δq and Δu, where the Chinese labels and the
            ' member names use Dq and Du.
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压无功死区Dq) = "Meritorious Dead Zone Δq"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压电压死区Du) = "Voltage Dead Zone Δu"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压输出使能) = "Voltage Regulation"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.无功功率调节限制) = "Reactive Power Adjust"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.电位器使能) = "Potentiometer Enable"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.卸载输入脉冲使能) = "Unload Input Pulse Enable"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.均分优化使能) = "Equalization Optimization"
            ' 调速增益 is labelled just "Gain", while 调压增益 gets "Regulating Gain".
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调速增益) = "Gain"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.调压增益) = "Regulating Gain"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.卸载失败分闸使能) = "Unloading Failure Opening Enable"
            GetName(PY_LOADALLOCATE + Config_LoadAllocate.卸载失败延时) = "Unload Failure Delay"
            '=============================================
            GetName(PY_Output + Config_Output.LOWP输出口类型) = "LOW-P Output Type"
            ' As in the Chinese branch, "LOW-P", "P<20%" and the spaced AVR names restore
            ' characters that the identifiers cannot hold.
            GetName(PY_Output + Config_Output.LOWP输出口内容) = "LOW-P Output Content"
            GetName(PY_Output + Config_Output.P20输出口类型) = "P<20% Output Type"
            GetName(PY_Output + Config_Output.P20输出口内容) = "P<20% Output Content"
            GetName(PY_Output + Config_Output.UNLOADING输出口类型) = "UNLOADING Output Type"
            GetName(PY_Output + Config_Output.UNLOADING输出口内容) = "UNLOADING Output Content"
            GetName(PY_Output + Config_Output.AVR_UP输出口类型) = "AVR UP Output Type"
            GetName(PY_Output + Config_Output.AVR_UP输出口内容) = "AVR UP Output Content"
            GetName(PY_Output + Config_Output.AVR_DOWN输出口类型) = "AVR DOWN Output Type"
            GetName(PY_Output + Config_Output.AVR_DOWN输出口内容) = "AVR DOWN Output Content"
        End If
    End Sub
End Module
