' Supplies the fixed display text for a configuration and monitoring program. This covers
' messages, alarm words and the option list for each setting. Each comes as a Chinese array ending
' in _C and, for most, an English array ending in _E of the same length and order. A caller takes
' a numeric code read from or written to the module, picks the array for the active language and
' indexes it directly, so a string's position is its code. Every member is a Public module-level
' field, so one shared copy serves the whole program, and a write into any of these arrays changes
' that text everywhere.
Imports System.IO.Ports
Imports System.Threading

Module ParaSet
    ''' <summary>
    ''' As a structure field the array is Nothing until a caller assigns or ReDims it, so touching
    ''' Points or its Length before that throws a NullReferenceException.
    ''' </summary>
    Public Structure Curve
        ''' <summary>
        ''' The element type is Point, a different name from the Points structure declared below, so
        ''' changing Points does not affect this field.
        ''' </summary>
        Public Points() As Point
    End Structure

    ''' <summary>
    ''' Holds one coordinate pair as Short, so each axis is limited to -32768 to 32767, and
    ''' assigning a larger value throws an OverflowException under VB's default overflow checking.
    ''' </summary>
    Public Structure Points
        Public X As Short
        Public Y As Short
    End Structure

    ''' <summary>
    ''' Each member's value is its position, 0 to 58, and serves as the index into info_Text_C and
    ''' info_Text_E, which both hold 59 strings in the same order. For example info_Text.已连接 is 11
    ''' and gives "已连接" or "COM OK". Only the last member has an explicit value, 58, which matches
    ''' its position. Adding a member earlier would push the member before it up to 58 as well, and
    ''' every new member needs a string at the same place in both arrays. The names and texts don't
    ''' always agree: 未连接 (10) shows a communication-fault text, and 新建 (34) shows a confirmation
    ''' about creating a new module.
    ''' </summary>
    Public Enum info_Text
        通讯失败
        '通讯失败!
        读取数据失败
        '读取数据失败!
        写入数据失败
        '写入数据失败!
        文件类型错误
        '文件类型错误!
        打开文件时出错
        ' 打开文件时出错!
        提示
        '   提示
        警告
        '   警告
        错误
        '   错误
        读取配置完成
        '   读取配置完成!
        模块配置写入完成
        '  模块配置写入完成!
        未连接
        '   未连接
        已连接
        '  已连接
        清除记录提示
        '   此次操作将会从模块中彻底删除所
        '    有的事件日志，你确定这样做吗?
        字符不存在_请选用其它字符
        '  字符不存在，请选用其它字符!
        误差太大_不能写入
        '   误差太大，不能写入!
        警告报警
        '  警告
        停机报警
        '  停机
        跳闸报警
        '  跳闸
        关于
        '   关于
        同样的设置已经存在输入口
        '   同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        '   确认将配置写入模块？非专业人员请勿操作！
        清除记录失败
        '   清除记录失败!
        清除记录成功
        '  清除记录成功!
        读取配置数据错误
        '   读取配置数据错误!
        初始化配置文件不存在_请与厂家联系
        '   初始化配置文件不存在,请与厂家联系!
        修改
        '   修改
        的默认配置后再重新起动
        '   的默认配置后再重新起动!
        初始化错误
        '  初始化错误
        保存
        '   保存
        文件保存成功
        '   文件保存成功!
        文件不存在
        '   文件不存在
        缺少字库文件_请与厂家联系
        '   缺少字库文件，请与厂家联系!
        保存记录成功
        '   保存记录成功
        没有要保存的内容
        '   没有要保存的内容!
        新建
        '   新建
        密码输入不一致
        '   密码输入不一致!
        密码错误或无权操作
        '   密码错误或无权操作
        跳闸小报警
        '  跳闸
        字库不正确_请与厂家联系
        '   字库不正确,请与厂家联系!
        确定要取消
        '  确定要取消?
        读记录成功
        '   读记录成功
        读记录失败
        '    读记录失败
        开停机事件
        '  开停机事件
        停机报警事件
        '   停机报警
        跳闸停机报警
        '跳闸停机报警
        网络检测失败
        '   网络检测失败!
        分闸报警
        '   分闸
        输入显示内容
        '    输入显示内容,如：温度高警告
        输入站点信息
        '    输入站点信息,如：北城区2号机组.
        退出
        '   你确定要退出吗?
        输入传感器名称
        '    输入传感器名称,如：温度传感器2
        是否打开此应用程序
        '   已经打开此程序!
        打印完毕
        '    打印完毕
        打印发生错误
        '   打印发生错误
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替
        '  用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替
        自定义
        '  (自定义)
        闭锁报警
        '  闭锁!
        不存在
        '  不存在
        实时数据读取有误_请与厂家联系 = 58
        '  实时数据读取有误，请与厂家联系
    End Enum
    'Chinese
    Public info_Text_C() As String = New String() _
        { _
            "通讯失败!", _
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
            "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确定这样做吗?", _
            "字符不存在,请选用其它字符!", _
            "误差太大,不能写入!", _
            " 警 告 报 警 ", _
            " 停 机 报 警 ", _
            " 跳 闸 报 警 ", _
            "关于", _
            "同样的设置已经存在输入口", _
            "确认将配置写入模块?非专业人员请勿操作!", _
            "清除记录失败", _
            "清除记录成功", _
            "读取配置数据错误", _
            "初始化配置文件不存在,请与厂家联系!", _
            "修改", _
            "的默认配置后再重新起动!", _
            "初始化错误", _
            "保存", _
            "文件保存成功!", _
            "文件不存在", _
            "缺少字库文件,请与厂家联系!", _
            "保存记录成功", _
            "没有要保存的内容", _
            "此次操作将新建模块,你确定这样做吗?", _
            "密码输入不一致!", _
            "密码错误或无权操作!", _
            "跳闸报警", _
            "字库不正确,请与厂家联系!", _
            "确定要取消?", _
            "读记录成功", _
            "读记录失败", _
            "开停机事件", _
            "停机报警", _
            "跳闸停机报警", _
            "网络检测失败!", _
            " 分 闸 报 警 ", _
            "输入显示内容,如：温度高警告", _
            "输入站点信息,如：北城区2号机组.", _
            "你确定要退出吗?", _
            "输入传感器名称,如：温度传感器2", _
            "已经打开此程序!", _
            "打印完毕!", _
            "打印发生错误!", _
            "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", _
            "(自定义)", _
            "闭锁报警", _
            "不存在", _
            "实时数据读取有误，请与厂家联系" _
         }

    ' English info text
    Public info_Text_E() As String = New String() _
       { _
           "The communication failure!", _
           "Read data failure!", _
           "The writes data failure!", _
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
           " WARN ", _
           " SHUTDOWN ", _
           " TRIP ", _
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
           "Trip Alarm", _
           "The fonts err,please contact the manufacturer!", _
           "Are you make sure to cancel?", _
           "Read event log complete!", _
           "Read event log failure!", _
           "Start Stop", _
           "Shutdowm Alarm", _
           "Electrical trip alarm", _
           "Network detect is failed!", _
           " ELRCTRICAL TRIP NOT SHUTDOWN", _
           "Input display string as:High Tempreture Warn.", _
           "Input description as:North Urban Area Generator Set Two.", _
           "Do you make sure to exit the software?", _
           "Input config sensor name as:Tempreture2.", _
           "A previous instance of this application is already opened!", _
           "Print Success!", _
           "Print Error!", _
           "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", _
           "(Custom)", _
           "Block", _
           "non-existent", _
           "Real-time data load error，please contact the manufacturer" _
        }


    ''' <summary>
    ''' Four wiring schemes, from index 0 for three-phase four-wire to index 3 for single-phase
    ''' two-wire, in the same order in both languages.
    ''' </summary>
    Public MainsType_C() As String = New String() _
        {"三相四线", "三相三线", "两相三线", "单相两线"}
    Public MainsType_E() As String = New String() _
        {"3 phase,4 wire", "3 phase,3 wire", "2 phase,3 wire", "Single phase,2 wire"}

    ''' <summary>
    ''' The order is block, warn, trip, then trip with shutdown, and the GetAlarmType enum below
    ''' names these positions.
    ''' </summary>
    Public AlarmType_C() As String = New String() _
        {"闭锁", "警告", "跳闸", "跳闸停机"}
    Public AlarmType_E() As String = New String() _
        {"Block", "Warn", "Trip", "Trip and Shutdown"}
    ''' <summary>
    ''' The index of each alarm word in AlarmType_C and AlarmType_E.
    ''' </summary>
    Public Enum GetAlarmType
        Block = 0
        Warn = 1
        Trip = 2
        Trip_and_Stop = 3
    End Enum

    ''' <summary>
    ''' These lists use a different order from AlarmType (Warn first, Block at 3, plus a fifth
    ''' Indication entry), so a GetAlarmType value must not index them: GetAlarmType.Block (0) would
    ''' show Warn here.
    ''' </summary>
    Public Action_C() As String = New String() _
        {"警告", "跳闸停机", "跳闸", "闭锁", "指示"}
    Public Action_E() As String = New String() _
        {"Warn", "Trip Stop", "Trip", "Block", "Indication"}

    ''' <summary>
    ''' Index 0 is semi-auto, 1 auto and 2 manual; Start_Mode_State_C and Start_Mode_State_E below
    ''' hold the same strings in the same order.
    ''' </summary>
    Public ShangDianModule_C() As String = New String() _
        {"半自动模式", "自动模式", "手动模式"}
    Public ShangDianModule_E() As String = New String() _
        {"Semi Auto Mode", "Auto Mode", "Manuel Mode"}

    ''' <summary>
    ''' Start modes by index: 0 linear, 1 cycle, 2 duty-time.
    ''' </summary>
    Public KaiJiModule_C() As String = New String() _
        {"线性开机", "循环开机", "值班时间开机"}
    Public KaiJiModule_E() As String = New String() _
         {"Linear Start", "Cycle Start", "Duty Time Start"}

    ''' <summary>
    ''' Index 0 is Chinese and 1 is English in both arrays; each array names the languages in its
    ''' own language, so a picker can show them in whichever language is active.
    ''' </summary>
    Public Language_C() As String = New String() _
       {"简体中文", "英文"}
    Public Language_E() As String = New String() _
       {"Chinese", "English"}

    ''' <summary>
    ''' Baud rates as text, with no English copy since the digits read the same; each step doubles
    ''' the rate from 2400, so index 3 is 2400×2×2×2 = 19200, and a caller needing the number must
    ''' parse the string.
    ''' </summary>
    Public Com_C() As String = New String() _
        {"2400", "4800", "9600", "19200", "38400"}


    ''' <summary>
    ''' This list has 2 before 1, while RS485StopBit_C has 1 before 2, so index 0 means two stop
    ''' bits here but one stop bit there; an index cannot be carried from one list to the other.
    ''' </summary>
    Public ComStopBit_C() As String = New String() _
        {"2", "1"}
    ''' <summary>
    ''' Rates double from 9600, so index 2 is 38400bps; the "bps" suffix means Integer.Parse on
    ''' these strings fails without trimming it first.
    ''' </summary>
    Public ComBit_C() As String = New String() _
        {"9600bps", "19200bps", "38400bps"}
    Public RS485StopBit_C() As String = New String() _
        {"1", "2"}

    ''' <summary>
    ''' Index 0 is a fixed delay and 1 an inverse-time delay.
    ''' </summary>
    Public DelayType_C() As String = New String() _
        {"固定延时", "反时限延时"}
    Public DelayType_E() As String = New String() _
        {"DMT", "IDMT"}

    ''' <summary>
    ''' Each string starts with its own index and a full-width colon, so the shown digit always
    ''' equals the position; the modes run from display and output both latched, through display
    ''' latched only, to neither latched.
    ''' </summary>
    Public AlarmLockMode_C() As String = New String() _
        {"0：显示输出全锁存", "1：显示锁存输出不锁存", "2：显示输出全不锁存"}
    Public AlarmLockMode_E() As String = New String() _
        {"0：Display Output Full", "1：Output Not Lock", "2：Display Output Not"}

    'Inputs
    Public Input_C() As String = New String() _
        {"00 未使用", "01 用户自定义", "02 升速输入", "03 降速输入", "04 升压输入", _
        "05 降压输入", "06 重载询问1", "07 重载反馈1", "08 重载询问2", "09 重载反馈2", _
        "10 重载询问3", "11 重载反馈3", "12 机组故障输入", "13 报警禁止", "14 报警静音", _
        "15 报警复位", "16 报警应答", "17 灯测试", "18 轻载有效", "19 固定功率模式输入", _
        "20 循环开机模式输入", "21 线性开机模式输入", "22 值班时间开机模式输入", "23 自动模式输入", "24 半自动模式输入", _
        "25 远程合闸控制", "26 远程分闸控制", "27 远程开机控制", "28 远程停机控制", "29 安全模式输入", _
        "30 备车完毕", "31 遥控模式输入", "32 分闸输入", "33 外部调整使能", "34 保留", _
        "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", _
        "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", _
        "45 保留", "46 保留", "47 保留", "48 保留", "49 保留", _
        "50 保留"}
    'Input English
    Public Input_E() As String = New String() _
        {"00 Not Used", "01 User Configured", "02 Speed Raise Input", "03 Speed Drop Input", "04 Volt Raise Input", _
        "05 Volt Drop Input", "06 HC 1 Inquirer", "07 HC 1 Feedback", "08 HC 2 Inquirer", "09 HC 2 Feedback", _
        "10 HC 3 Inquirer", "11 HC 3 Feedback", "12 Gens Fault", "13 Alarm Inhibit", "14 Alarm Mute", _
        "15 Alarm Reset", "16 Alarm Ack", "17 Lamp Test", "18 Light Load Input", "19 Constant power IN", _
        "20 Cycle Start", "21 Linear Start", "22 Duty Time Start", "23 Auto Mode Input", "24 Semi Auto Mode ", _
        "25 Remote Closing", "26 Remote Opening", "27 Remote Start", "28 Remote Stop", "29 Safe Mode", _
        "30 Ready Ok", "31 Remote Mode Input", "32 Opened Input", "33 Extern Adjust Enable", "34 Reserved", _
        "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 Reserved", _
        "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", _
        "45 Reserved", "46 Reserved", "47 Reserved", "48 Reserved", "49 Reserved", _
        "50 Reserved"}
    'InputAv
    Public InputAv_C() As String = New String() _
        {"闭合有效", "断开有效"}
    ''' <summary>
    ''' Index 0 means the input is active when its contact closes, 1 when it opens; the Input_C and
    ''' Input_E lists above hold 51 functions whose two-digit prefix equals the index.
    ''' </summary>
    Public InputAv_E() As String = New String() _
        {"Close Activate", "Open Activate"}

    'Input Ranage 
    Public InputRanage_C() As String = New String() _
        {"发电合闸前", "发电合闸后", "一直有效", "无效"}
    ''' <summary>
    ''' When an input is honoured: 0 before the generator breaker closes, 1 after, 2 always, 3
    ''' never.
    ''' </summary>
    Public InputRanage_E() As String = New String() _
        {"Before Closed", "After Closed", "Always", "Never"}

    'OutputAv_C
    Public OutputAv_C() As String = New String() _
        {"常开输出", "常闭输出"}
    ''' <summary>
    ''' Index 0 is a normally open output and 1 a normally closed one, as the Chinese texts state.
    ''' </summary>
    Public OutputAv_E() As String = New String() _
        {"Open", "Close"}

    'Output new 1,REV 1.06.2c
    Public Output_C() As String = New String() _
        {"000 未使用", "001 公共报警", "002 公共警告报警", "003 公共跳闸报警", "004 过压跳闸报警", _
        "005 欠压跳闸报警", "006 缺相跳闸报警", "007 逆相序跳闸报警", "008 过频跳闸报警", "009 欠频跳闸报警", _
        "010 过流短延时跳闸", "011 过流预报警", "012 过功率跳闸报警", "013 保留", "014 逆功率跳闸报警", _
        "015 过压警告", "016 欠压警告报警", "017 允许带载输出", "018 输入口1有效", "019 过频警告报警", _
        "020 欠频警告报警", "021 输入口2有效", "022 过流长延时跳闸", "023 模块正常输出", "024 过功率警告", _
        "025 电压谐波畸变率越限", "026 逆功率警告", "027 自定义输出", "028 电压分次谐波越限", "029 电流谐波畸变率越限", _
        "030 电流分次谐波越限", "031 遥控输出", "032 遥控输出1", "033 非重要负载1脱扣", "034 非重要负载2脱扣", _
        "035 非重要负载3脱扣", "036 起动备用机组", "037 轴发开关分闸", "038 遥控输出2", "039 遥控输出3", "040 遥控输出4", "041 合闸输出"}
    'New English List
    Public Output_E() As String = New String() _
        {"000 Not Used", "001 Common Alarm", "002 Common Warn Alarm", "003 Common Trip Alarm", "004 Over Voltage Trip", _
"005 Under Voltage Trip", "006 Loss of Phase Trip", "007 Phase Sequence Wrong", "008 Over Freq Trip", "009 Under Freq Trip", _
"010 Over Current Short Delay Trip", "011 Over Current Pre-alarm", "012 Over Power Trip", "013 Reserved", "014 Reverse Power Trip", _
"015 Over Voltage Warn", "016 Under Voltage Warn", "017 Allowable Load", "018 Input 1", "019 Over Freq Warn", _
"020 Under Freq Warn", "021 Input 2", "022 Over Current Long Delay Trip", "023 Module Normal", "024 Over Power Warn", _
"025 Volt. THDu Over", "026 Reverse Power Warn", "027 Custom Output", "028 Volt. THu Over", "029 Current THDu Over", _
"030 Current THu Over", "031 Remote Output", "032 Remote Output1", "033 NEL1 Trip", "034 NEL2 Trip", _
"035 NEL3 Trip", "036 Start Spare Gen.", "037 Shaft Switch Open", "038 Remote Output2", "039 Remote Output3", "040 Remote Output4", "041 Closing Output"}
    ''' <summary>
    ''' Index 0 closes the contact when the condition is invalid, 1 when it is valid; Output_C and
    ''' Output_E above hold 42 entries whose three-digit prefix equals the index.
    ''' </summary>
    Public Av_C() As String = New String() _
        {"无效时闭合", "有效时闭合"}
    Public Av_E() As String = New String() _
        {"Invalid", "Valid"}

    'Output for Alarm setting new 1.REV 1.06.2c
    Public Output_Alarm_List_C() As String = New String() _
        {"00 过压警告报警", "01 欠压警告报警", "02 过频警告报警", "03 欠频警告报警", "04 过功率警告", _
            "05 过流长延时跳闸", "06 逆功率警告", "07 逆相序跳闸报警", "08 过压跳闸报警", "09 欠压跳闸报警", _
            "10 过频跳闸报警", "11 欠频跳闸报警", "12 过功率跳闸报警", "13 过流短延时跳闸", "14 逆功率跳闸报警", _
            "15 缺相跳闸报警", "16 过流预报警", "17 过流跳闸", "18 输入口1有效", "19 输入口2有效", _
            "20 电压谐波畸变率越限", "21 电压分次谐波越限", "22 电流谐波畸变率越限", "23 电流分次谐波越限", "24 保留", _
            "25 保留", "26 非重要负载1脱扣", "27 非重要负载2脱扣", "28 非重要负载3脱扣", "29 保留"}

    ''' <summary>
    ''' The 30 entries are prefixed 00 to 29 to match their index, but the order differs from
    ''' Output_C, so over-voltage warning is 00 here but 015 there; a code from one list cannot
    ''' index the other.
    ''' </summary>
    Public Output_Alarm_List_E() As String = New String() _
    {"00 Over Volt Warn", "01 Under Volt Warn", "02 Over Frequency Warn", "03 Under Frequency Warn", "04 Over Power Warn", _
"05 Over Current Long Delay Trip", "06 Reverse Power Warn", "07 Phase Sequence Wrong", "08 Over Volt Trip", "09 Under Volt Trip", _
"10 Over Frequency Trip", "11 Under Frequency Trip", "12 Over Power Trip", "13 Over Current Short Delay Trip", "14 Reverse Power Trip", _
"15 Loss Of Phase Trip", "16 Current Pre-alarm", "17 Over Current Trip", "18 Input1 Active", "19 Input2 Active", _
"20 Volt. THDu Over", "21 Volt. THu Over", "22 Current THDu Over", "23 Current THu Over", "24 Reserved", _
"25 Reserved", "26 NEL1 Trip", "27 NEL2 Trip", "28 NEL3 Trip", "29 Reserved"}

    '2009/8
    Public DisCurve As Curve

    '0~11
    Public EngState_C() As String = New String() _
        {"待机", "起动输出", "起动等待", "带载稳定", "等待带载", "瞬态故障", "正常运行", _
         "停机等待", "停机怠速", "得电停机", "等待停稳", "停机失败"}
    '0~11
    Public EngState_E() As String = New String() _
        {"Standby", "Crank", "Crank Wait", "Loading Stable", "Wait For Load", _
         "Transient Fault", "Running Normal", "Wait For Stop", "Stop Idle", _
         "ETS Hold", "Wait For Stop", "Stop Failure"}

    ''' <summary>
    ''' Index 0 is none, 1 start, 2 stop. In the EngState lists just above, the English has "Wait
    ''' For Stop" at both 7 and 10 while the Chinese texts differ, so English text alone cannot be
    ''' mapped back to a state number.
    ''' </summary>
    Public RemoteStartState_C() As String = New String() _
        {"无", "开机", "停机"}
    Public RemoteStartState_E() As String = New String() _
        {"No", "Start", "Stop"}


    ''' <summary>
    ''' Index 0 is normal and 1 abnormal.
    ''' </summary>
    Public PowerState_C() As String = New String() _
        {"正常", "异常"}
    Public PowerState_E() As String = New String() _
        {"Normal ", "Abnormal"}


    ''' <summary>
    ''' Same strings and order as ShangDianModule_C and ShangDianModule_E, so one mode code reads
    ''' the same from either pair.
    ''' </summary>
    Public Start_Mode_State_C() As String = New String() _
        {"半自动模式", "自动模式", "手动模式"}
    Public Start_Mode_State_E() As String = New String() _
        {"Semi Auto Mode", "Auto Mode", "Manuel Mode"}


    ''' <summary>
    ''' Three timer phases by index: 0 start delay, 1 start wait, 2 stop delay.
    ''' </summary>
    Public Start_Stop_State_C() As String = New String() _
         {"开机延时", "开机等待延时", "停机延时"}
    Public Start_Stop_State_E() As String = New String() _
        {"Start Delay", "Start Wait", "Stop Delay"}

    'New for 37A
    'GB change
    Public ATSState_C() As String = New String() _
        {"等待合闸", "合闸延时", "等待合闸输入", "已合闸", _
         "等待分闸", "分闸延时", "等待分闸输入", "已分闸"}

    'GBC added
    Public ATSState_E() As String = New String() _
        {"Wait For Close", "Closing", "Wait For Closed", "Closed", _
         "Wait For Open", "Opening", "Wait For Opened", "Opened"}

    ''' <summary>
    ''' Seven key functions whose leading digit equals the index, with 0 meaning the key is unused;
    ''' the ATSState lists above hold the closing sequence at 0 to 3 and the opening sequence at 4
    ''' to 7.
    ''' </summary>
    Public Key_Output_C() As String = New String() _
        {"0 不使用", "1 起动按键", "2 停机按键", "3 复位按键", _
         "4 消音按键", "5 机旁模式按键", "6 遥控模式按键"}

    Public Key_Output_E() As String = New String() _
        {"0 No Used", "1 Start Key", "2 Stop Key", "3 Reset Key", _
         "4 Silencer Key", "5 Locale Mode Key", "6 Remote Mode Key"}

    ''' <summary>
    ''' The upper bound of 3 gives four elements, each Nothing; nothing in this module assigns them,
    ''' so they stay Nothing until written.
    ''' </summary>
    Public WTS_C(3) As String
    Public WTS_E(3) As String
    ''' <summary>
    ''' The upper bound of 7 gives eight elements, each Nothing until written, as with the WTS
    ''' arrays.
    ''' </summary>
    Public OPS_C(7) As String
    Public OPS_E(7) As String

    ''' <summary>
    ''' LED colours by index: 0 red, 1 green, 2 yellow.
    ''' </summary>
    Public LED_C() As String = New String() _
        {"红灯", "绿灯", "黄灯"}
    Public LED_E() As String = New String() _
        {"Red LED", "Green LED", "Yellow LED"}

    ''' <summary>
    ''' Holds the strings "1" to "4", so index i shows the number i+1, for example index 0 shows
    ''' "1".
    ''' </summary>
    Public SPN_C() As String = New String() _
        {"1", "2", "3", "4"}

    ''' <summary>
    ''' The bit rates are not in ascending order (0 is 250kbps, 1 is 500, 2 is 125, 3 is 50), so a
    ''' larger index doesn't mean a faster or slower rate; no English copy is needed.
    ''' </summary>
    Public MSC() As String = New String() _
        {"250kbps", "500kbps", "125kbps", "50kbps"}

    ''' <summary>
    ''' The order is none, warn, block, trip, which differs again from AlarmType (block at 0) and
    ''' Action (block at 3), so each list needs its own index.
    ''' </summary>
    Public MSC_ERR_C() As String = New String() _
        {"无动作", "警告", "闭锁", "跳闸"}
    Public MSC_ERR_E() As String = New String() _
        {"None", "Warn", "Block", "Trip"}

    ''' <summary>
    ''' Two entries with no "not used" choice, while AVR_C puts "不使用" at 0, so internal relays are
    ''' index 0 here but index 1 in the AVR lists.
    ''' </summary>
    Public GOV_C() As String = New String() _
        {"内部继电器", "内部模拟量"}
    Public GOV_E() As String = New String() _
        {"Internal Relays", "Internal Analogue"}

    ''' <summary>
    ''' Index 0 is unused, 1 adjusts to the rated frequency and 2 to the center point.
    ''' </summary>
    Public GOV_ADJ_C() As String = New String() _
        {"不使用", "调整额定频率", "调整中心点"}
    Public GOV_ADJ_E() As String = New String() _
        {"No Used", "Adjust to Rated Frequency", "Adjust to Center Point"}

    Public AVR_C() As String = New String() _
        {"不使用", "内部继电器", "内部模拟量"}
    Public AVR_E() As String = New String() _
        {"No Used", "Internal Relays", "Internal Analogue"}
    ''' <summary>
    ''' Same shape as the GOV_ADJ lists, with rated voltage in place of rated frequency at index 1.
    ''' </summary>
    Public AVR_ADJ_C() As String = New String() _
        {"不使用", "调整额定电压", "调整中心点"}
    Public AVR_ADJ_E() As String = New String() _
     {"No Used", "Adjust to Rated Voltage", "Adjust to Center Point"}

    'Inputs new for 37A
    Public Inputs_C() As String = New String() _
        {"00 不使用", "01 自定义", "02 报警复位", "03 频率电压保护允许", "04 保留", _
        "05 报警应答", "06 轴发合闸反馈", "07 主发运行反馈", "08 保留", "09 保留", _
        "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", _
        "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", _
        "20 保留"}
    'Inputs
    Public Inputs_E() As String = New String() _
        {"00 Not Used", "01 User Defined", "02 Reset Alarm", "03 Freq. Volt.Alarm En.", "04 Reserved", _
        "05 Alarm Ack.", "06 Shaft Close Input", "07 Main Generator Run", "08 Reserved", "09 Reserved", _
        "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", _
        "15 Reserved", "16 Reserved", "17 Reserved", "18 Reserved", "19 Reserved", _
        "20 Reserved"}

    ''' <summary>
    ''' Only two actions, so index 1 means trip here but warn in AlarmType_C. The Inputs lists above
    ''' hold 21 functions separate from the 51-entry Input_C, so one number names different
    ''' functions: 02 is alarm reset there but speed raise in Input_C.
    ''' </summary>
    Public Input_ERR_C() As String = New String() _
       {"警告", "跳闸"}

    Public Input_ERR_E() As String = New String() _
      {"Warn", "Trip"}

End Module
