''' <summary>
''' Declares the member layouts of the configuration groups, the calibration factors, the monitoring
''' values and the status bit groups, plus a base constant for each group. Members number from 0
''' upward with no explicit gaps, so each trailing 总数 equals the count of members before it; for
''' example, Config_LOAD.总数 is 22. Summing the Config_ counts in order reproduces the PY_ constants
''' in Define, ending at PY_Total 94.
''' </summary>
Module Enums

    ''' <summary>
    ''' With a single member, 总数 here is 1, which is the value of PY_GenAC.
    ''' </summary>
    Public Enum Config_Timers
        分闸脉冲输出 = 0
        总数
    End Enum
    ''' <summary>
    ''' 保留1 holds position 2, and 24 members bring PY_LOAD to 1 + 24 = 25.
    ''' </summary>
    Public Enum Config_GenAC
        交流供电模式 = 0
        发电额定电压
        保留1
        电压互感器使能
        电压互感器初级电压
        电压互感器次级电压
        过压使能
        过压阈值
        过压返回值
        过压延时值
        欠压使能
        欠压阈值
        欠压返回值
        欠压延时值
        过频使能
        过频阈值
        过频返回值
        过频延时值
        欠频使能
        欠频阈值
        欠频返回值
        欠频延时值
        缺相监测使能
        逆相序监测使能
        总数
    End Enum
    ''' <summary>
    ''' 保留18 to 保留21 sit at values 18 to 21, and 22 members give 25 + 22 = 47 for PY_LOADALLOCATE.
    ''' </summary>
    Public Enum Config_LOAD
        电流互感器变比1_5 = 0
        额定满载电流
        额定功率
        额定无功功率
        逆功率阈值
        逆功率延时
        低功率阈值
        低功率延时
        功率阈值20
        功率延时20
        功率阈值80
        功率延时80
        失磁阈值
        失磁延时
        有功分配不平衡阈值
        有功分配不平衡延时
        无功分配不平衡阈值
        无功分配不平衡延时
        保留18
        保留19
        保留20
        保留21
        总数
    End Enum
    ''' <summary>
    ''' Among the PY_ offsets this group comes after Config_LoadAllocate, not before it: 79 + 5 = 84
    ''' for PY_Output.
    ''' </summary>
    Public Enum Config_Module
        语言选择 = 0
        模块地址
        口令
        保留3
        通信停止位设置
        总数
    End Enum
    ''' <summary>
    ''' At 32 members this is the largest Config group, and 47 + 32 = 79 gives PY_Module.
    ''' </summary>
    Public Enum Config_LoadAllocate
        带载斜率 = 0
        带载斜率延时点
        带载斜率延时
        最小带载百分比
        负载反馈百分比
        平均差频使能
        功率调节限制
        使能60Hz
        模块ID
        电压负载反馈百分比
        平均压差使能
        调速最小脉冲Tn
        调速周期倍率Tp
        调速有功范围Xp
        调速频率范围Xf
        调速有功死区Dp
        调速频率死区Df
        调压最小脉冲Tn
        调压周期倍率Tp
        调压无功范围Xq
        调压电压范围Xu
        调压无功死区Dq
        调压电压死区Du
        调压输出使能
        无功功率调节限制
        电位器使能
        卸载输入脉冲使能
        均分优化使能
        调速增益
        调压增益
        卸载失败分闸使能
        卸载失败延时
        总数
    End Enum

    ''' <summary>
    ''' Each of the five outputs has a 类型 member at an even value followed by its 内容 member at the
    ''' next odd value; for example, AVR_UP输出口类型 is 6 and AVR_UP输出口内容 is 7. The 10 members end the
    ''' offsets at 84 + 10 = 94.
    ''' </summary>
    Public Enum Config_Output
        LOWP输出口类型 = 0
        LOWP输出口内容
        P20输出口类型
        P20输出口内容
        UNLOADING输出口类型
        UNLOADING输出口内容
        AVR_UP输出口类型
        AVR_UP输出口内容
        AVR_DOWN输出口类型
        AVR_DOWN输出口内容
        总数
    End Enum

    ''' <summary>
    ''' IA系数 is 6 and IC系数 is 8, with 保留4 between them at 7; the 16 members end with the three 3P3L
    ''' factors at 13 to 15.
    ''' </summary>
    Public Enum CompanyJZ
        UAB系数 = 0
        UBC系数
        UCA系数
        保留1
        保留2
        保留3
        IA系数
        保留4
        IC系数
        保留5
        保留6
        保留7
        保留8
        发电A相功率因数系数3P3L
        发电B相功率因数系数3P3L
        发电C相功率因数系数3P3L
        总数
    End Enum

#Region "输入口监控"
    ''' <summary>
    ''' 总数 is 8 and covers JianKong0 to JianKong7; JianKong8 further down is a separate enum not
    ''' listed here.
    ''' </summary>
    Public Enum JianKong
        JianKong0 = 0
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        总数
    End Enum

    ''' <summary>
    ''' Each JianKongN enum has exactly 16 members, so 总数 is 16, the bit width of a UInt16.
    ''' </summary>
    Public Enum JianKong0
        公共报警 = 0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

    Public Enum JianKong1
        保留1 = 0
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' The number in a 保留 name is a label, not a position: here 保留5 has value 11 because 卸载失败 takes
    ''' 10.
    ''' </summary>
    Public Enum JianKong2
        过压 = 0
        欠压
        过频
        欠频
        逆功率
        逆相序
        缺相
        失磁300A
        有功分配不平衡
        无功分配不平衡300A
        卸载失败
        保留5
        保留6
        保留7
        保留8
        保留9
        总数
    End Enum

    Public Enum JianKong3
        MSC通讯正常 = 0
        MSCID设置错误
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        总数
    End Enum

    Public Enum JianKong4
        保留1 = 0
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong5
        合闸输入口状态 = 0
        卸载输入口状态
        固定模式输入口状态
        输入口状态60Hz
        AUTO输入口状态
        拨码ID1输入口状态
        拨码ID2输入口状态
        拨码ID3输入口状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        总数
    End Enum

    Public Enum JianKong6
        保留1 = 0
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong7
        升速输出口状态 = 0
        降速输出口状态
        正在卸载输出口状态
        分闸输出口状态
        逆功输出口状态
        功率大于80Percent输出口状态
        功率小于20Percent输出口状态
        低功耗输出口状态
        升压输出口状态300A
        降压输出口状态300A
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        总数
    End Enum

    Public Enum JianKong8
        减载过程结束 = 0
        加载过程结束
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        总数
    End Enum

    ''' <summary>
    ''' Members ending in L and H sit in adjacent pairs with L first at an even value; for example,
    ''' A相有功功率L is 20 and A相有功功率H is 21. The 总数 is 87.
    ''' </summary>
    Public Enum Monitor
        发电UAB = 0
        发电UBC
        发电UCA
        保留1
        保留2
        保留3
        发电UA相位
        发电UB相位
        发电UC相位
        发电频率
        保留4
        保留5
        保留6
        A相电流
        保留7
        C相电流
        有功不平衡百分比
        无功不平衡百分比
        保留10
        保留11
        A相有功功率L
        A相有功功率H
        B相有功功率L
        B相有功功率H
        C相有功功率L
        C相有功功率H
        总有功功率L
        总有功功率H
        A相无功功率L
        A相无功功率H
        B相无功功率L
        B相无功功率H
        C相无功功率L
        C相无功功率H
        总无功功率L
        总无功功率H
        A相视在功率L
        A相视在功率H
        B相视在功率L
        B相视在功率H
        C相视在功率L
        C相视在功率H
        总视在功率L
        总视在功率H
        A相功率因数
        B相功率因数
        C相功率因数
        平均功率因数
        调压最小脉冲Tn300A
        调压周期T300A
        调压无功范围Xq300A
        调压电压范围Xu300A
        调压无功死区Dq300A
        调压电压死区Du300A
        保留18
        保留19
        控制器型号
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        当前功率百分比2
        目标功率百分比2
        保留22
        模块ID
        模块总数
        ''' <summary>
        ''' Tn to DF hold values 67 to 72, separate from 电位器Tn to 电位器Df at 81 to 86.
        ''' </summary>
        Tn
        Tp
        Xp
        Xf
        DP
        DF
        当前功率百分比
        目标功率百分比
        固定功率设定值
        发电频率设定值
        平均差频
        当前无功功率百分比300A
        目标无功功率百分比300A
        平均压差300A
        电位器Tn
        电位器Tp
        电位器Xp
        电位器Xf
        电位器DP
        电位器Df
        总数
    End Enum

#End Region


    ''' <summary>
    ''' Bases from 1000 to 1500 are 100 apart, and no Config group exceeds 32 members, so base plus
    ''' member value stays below the next base; for example, Addr_LoadAllocate 1300 + 31 = 1331.
    ''' Their order differs from the PY_ order, with Timers at 1400 although PY_Timers is 0.
    ''' </summary>
    Public Const Addr_Monitor As UInt16 = 9
    Public Const Addr_GenAC As UInteger = 1000
    Public Const Addr_LOAD As UInteger = 1100
    Public Const Addr_Module As UInteger = 1200
    Public Const Addr_LoadAllocate As UInteger = 1300
    Public Const Addr_Timers As UInteger = 1400
    Public Const Addr_OutPut As UInteger = 1500
    ''' <summary>
    ''' With 16 CompanyJZ members, the last one falls at 9000 + 15 = 9015.
    ''' </summary>
    Public Const Addr_CompanyJZ As UInteger = 9000

End Module
