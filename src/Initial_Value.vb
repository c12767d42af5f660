''' <summary>
''' Builds the parallel lookup tables that a configuration screen indexes by parameter number:
''' parameter labels, alarm-bit labels, alarm-bit action types and default parameter values.
''' Fun_Name_init fills GetName and InitConfig_Init fills InitConfig. Both are sized to 315 slots, 0
''' to 314, and share one index layout, so a label and its default sit at the same index. AlarmName
''' fills GetActionName and HGM_Action_Init fills ActionType. Both have 144 slots in nine groups of
''' 16, and the same bit index selects a label and an action type. InitValue(1) picks the language
''' of every label (0 for Chinese, 1 for English), so it must be set before the label routines run;
''' the numeric defaults do not depend on it.
''' </summary>
Module Initial_Value
    ''' <summary>
    ''' Rebuilds GetName in the language chosen by InitValue(1). Each branch writes labels block by
    ''' block, and i holds the block's base index, so a label's final index is the base plus the
    ''' offset. Slots that a branch does not assign stay Nothing. Any InitValue(1) other than 0 or 1
    ''' leaves the whole table Nothing.
    ''' </summary>
    Public Sub Fun_Name_init()
        Dim i As Integer = 0
        Dim j As Integer
        ' ReDim without Preserve throws away every earlier label, so calling this again after a
        ' language change cannot leave labels from the previous language behind.
        ReDim GetName(314)

        ' Chinese labels. The index layout must match the English branch and InitConfig_Init,
        ' because callers use the same index in both tables.
        If InitValue(1) = 0 Then
            i = 0               '0-26
            GetName(i + 0) = "交流供电模式"
            GetName(i + 1) = "额定电压(V)"
            GetName(i + 2) = "电压互感器使能"
            GetName(i + 3) = "电压互感器初级电压(V)"
            GetName(i + 4) = "电压互感器次级电压(V)"
            GetName(i + 5) = "过压警告使能"
            GetName(i + 6) = "过压警告阈值百分比"
            GetName(i + 7) = "过压警告延时(s)"
            GetName(i + 8) = "过压跳闸使能"
            GetName(i + 9) = "过压跳闸阈值百分比"
            GetName(i + 10) = "过压跳闸延时(s)"
            GetName(i + 11) = "欠压警告使能"
            GetName(i + 12) = "欠压警告阈值百分比"
            GetName(i + 13) = "欠压警告延时(s)"
            GetName(i + 14) = "欠压跳闸使能"
            GetName(i + 15) = "欠压跳闸阈值百分比"
            GetName(i + 16) = "欠压跳闸延时(s)"
            GetName(i + 17) = "缺相监测使能"
            GetName(i + 18) = "逆相序监测使能"
            GetName(i + 19) = "欠压门限电压"
            GetName(i + 20) = "带载电压"
            GetName(i + 21) = "电压谐波畸变率警告使能"
            GetName(i + 22) = "谐波畸变率警告值"
            GetName(i + 23) = "谐波畸变率警告延时"
            GetName(i + 24) = "电压谐波警告使能"
            GetName(i + 25) = "谐波警告值"
            GetName(i + 26) = "谐波警告延时"

            ' The current and power block runs from 27 + 0 to 27 + 39, which is indices 27 to 66.
            ' The "保留" entries fill offsets 4 and 32 so the later offsets keep their positions.
            i = 27
            GetName(i + 0) = "电流互感器变比"
            GetName(i + 1) = "额定满载电流"
            GetName(i + 2) = "额定功率"
            GetName(i + 3) = "额定无功"
            GetName(i + 4) = "保留"
            GetName(i + 5) = "过流警告使能"
            GetName(i + 6) = "过流警告值"
            GetName(i + 7) = "过流警告延时类型"
            GetName(i + 8) = "过流警告延时"
            GetName(i + 9) = "过流警告延时倍率"
            GetName(i + 10) = "过流跳闸使能"
            GetName(i + 11) = "过流跳闸值"
            GetName(i + 12) = "过流跳闸延时类型"
            GetName(i + 13) = "过流跳闸延时"
            GetName(i + 14) = "过流跳闸延时倍率"
            GetName(i + 15) = "过功率警告使能"
            GetName(i + 16) = "过功率警告值"
            GetName(i + 17) = "过功率警告延时"
            GetName(i + 18) = "过功率跳闸使能"
            GetName(i + 19) = "过功率跳闸值"
            GetName(i + 20) = "过功率跳闸延时"
            GetName(i + 21) = "逆功率警告使能"
            GetName(i + 22) = "逆功率警告值"
            GetName(i + 23) = "逆功率警告延时"
            GetName(i + 24) = "逆功率跳闸使能"
            GetName(i + 25) = "逆功率跳闸值"
            GetName(i + 26) = "逆功率跳闸延时"
            GetName(i + 27) = "过流预报警使能"
            GetName(i + 28) = "过流预报警值"
            GetName(i + 29) = "过流预报警延时类型"
            GetName(i + 30) = "过流预报警延时"
            GetName(i + 31) = "过流预报警延时倍率"
            GetName(i + 32) = "保留"
            GetName(i + 33) = "电流谐波畸变率警告使能"
            GetName(i + 34) = "谐波畸变率警告值"
            GetName(i + 35) = "谐波畸变率警告延时"
            GetName(i + 36) = "电流谐波警告使能"
            GetName(i + 37) = "谐波警告值"
            GetName(i + 38) = "谐波警告延时"
            GetName(i + 39) = "电流互感器次级"
            ' Jumping straight to base 81 leaves indices 67 to 80 without a label in this branch.
            ' InitConfig_Init still gives defaults to 72 to 80.
            i = 81              '81-97
            GetName(i + 0) = "额定频率(Hz)"
            GetName(i + 1) = "过频警告使能"
            GetName(i + 2) = "过频警告阈值百分比"
            GetName(i + 3) = "过频警告延时(s)"
            GetName(i + 4) = "过频跳闸使能"
            GetName(i + 5) = "过频跳闸阈值百分比"
            GetName(i + 6) = "过频跳闸延时(s)"
            GetName(i + 7) = "欠频警告使能"
            GetName(i + 8) = "欠频警告阈值百分比"
            GetName(i + 9) = "欠频警告延时(s)"
            GetName(i + 10) = "欠频跳闸使能"
            GetName(i + 11) = "欠频跳闸阈值百分比"
            GetName(i + 12) = "欠频跳闸延时(s)"
            GetName(i + 13) = "带载频率"
            GetName(i + 14) = "频率门限"
            GetName(i + 15) = "保留"
            i = 97              '97-130
            i = 97
            ' Each output takes four consecutive slots. For example, j = 2 writes indices 97 + 8
            ' through 97 + 11, which is 105 to 108, and its first label reads output 3 because of
            ' CStr(j + 1). The loop as a whole covers 97 to 112.
            For j = 0 To 3
                GetName(i + 4 * j + 0) = "输出口" & CStr(j + 1) & "功能配置"
                GetName(i + 4 * j + 1) = "输出口" & CStr(j + 1) & "输出延时"
                GetName(i + 4 * j + 2) = "A列输出"
                GetName(i + 4 * j + 3) = "B列输出"
            Next
            ' These offsets are counted from base 97, so offsets 22 to 29 land on indices 119 to
            ' 126. C and D labels alternate there, while 113 to 118 and 127 to 130 get no label in
            ' this branch.
            GetName(i + 22) = "C列输出"
            GetName(i + 23) = "D列输出"
            GetName(i + 24) = "C列输出"
            GetName(i + 25) = "D列输出"
            GetName(i + 26) = "C列输出"
            GetName(i + 27) = "D列输出"
            GetName(i + 28) = "C列输出"
            GetName(i + 29) = "D列输出"
            ' System block from 131 to 142. Offsets 3 and 4 are written out of order, but every
            ' index is assigned only once, so the final table does not depend on the order.
            i = 131
            GetName(i + 0) = "模块类型"
            GetName(i + 1) = "模块地址"
            GetName(i + 2) = "CANBUS通信波特率"
            GetName(i + 4) = "语言选择"
            GetName(i + 3) = "密码设置"
            GetName(i + 5) = "合闸延时"
            GetName(i + 6) = "功率数据发送使能"
            GetName(i + 7) = "保留"
            GetName(i + 8) = "背光延时设置"
            GetName(i + 9) = "RS485波特率"
            GetName(i + 10) = "RS485停止位"
            GetName(i + 11) = "报警输出锁存模式"


            ' Each input takes six slots: function, input type, two reserved slots, action type
            ' and delay. Input 2 therefore starts at 143 + 6 = 149.
            i = 143
            GetName(i + 0) = "输入口1功能配置"
            GetName(i + 1) = "输入口1输入类型"
            GetName(i + 2) = "保留"
            GetName(i + 3) = "保留"
            GetName(i + 4) = "输入口1动作类型"
            GetName(i + 5) = "输入口1延时"
            GetName(i + 6) = "输入口2功能配置"
            GetName(i + 7) = "输入口2输入类型"
            GetName(i + 8) = "保留"
            GetName(i + 9) = "保留"
            GetName(i + 10) = "输入口2动作类型"
            GetName(i + 11) = "输入口2延时"
            i = 155

            ' Ten string slots per input: input 1 uses 155 to 164 and input 2 uses 165 to 174.
            ' Nothing above 174 is labelled by this method.
            GetName(i + 0) = "输入口1字符串1"
            GetName(i + 1) = "输入口1字符串2"
            GetName(i + 2) = "输入口1字符串3"
            GetName(i + 3) = "输入口1字符串4"
            GetName(i + 4) = "输入口1字符串5"
            GetName(i + 5) = "输入口1字符串6"
            GetName(i + 6) = "输入口1字符串7"
            GetName(i + 7) = "输入口1字符串8"
            GetName(i + 8) = "输入口1字符串9"
            GetName(i + 9) = "输入口1字符串10"

            GetName(i + 10) = "输入口2字符串1"
            GetName(i + 11) = "输入口2字符串2"
            GetName(i + 12) = "输入口2字符串3"
            GetName(i + 13) = "输入口2字符串4"
            GetName(i + 14) = "输入口2字符串5"
            GetName(i + 15) = "输入口2字符串6"
            GetName(i + 16) = "输入口2字符串7"
            GetName(i + 17) = "输入口2字符串8"
            GetName(i + 18) = "输入口2字符串9"
            GetName(i + 19) = "输入口2字符串10"




        ElseIf InitValue(1) = 1 Then
            ' English labels at the same indices as the Chinese branch above, so switching
            ' language swaps the text without moving any parameter.
            i = 0               '0-26
            GetName(i + 0) = "AC System"
            GetName(i + 1) = "Rated Voltage(V)"
            GetName(i + 2) = "PT Fitted Enable"
            GetName(i + 3) = "PT Primary(V)"
            GetName(i + 4) = "PT Secondary(V)"
            GetName(i + 5) = "Over Voltage Warn Enable "
            GetName(i + 6) = "Over Voltage Warn Value "
            GetName(i + 7) = "Over Voltage Warn Delay(s)"
            GetName(i + 8) = "Over Voltage Trip Enable "
            GetName(i + 9) = "Over Voltage Trip Value "
            GetName(i + 10) = "Over Voltage Trip Delay(s)"
            GetName(i + 11) = "Under Voltage Warn Enable "
            GetName(i + 12) = "Under Voltage Warn Value "
            GetName(i + 13) = "Under Voltage Warn Delay(s)"
            GetName(i + 14) = "Under Voltage Trip Enable "
            GetName(i + 15) = "Under Voltage Trip Value "
            GetName(i + 16) = "Under Voltage Trip Delay(s)"
            GetName(i + 17) = "Loss of Phase Enable"
            GetName(i + 18) = "Phase Sequence Wrong Enable"
            GetName(i + 19) = "Under Volt. Threshold(%)"
            GetName(i + 20) = "Load Voltage"
            GetName(i + 21) = "Volt.THDu Alarm"
            GetName(i + 22) = "Set Value"
            GetName(i + 23) = "Warn Delay"
            GetName(i + 24) = "Volt.THu Alarm "
            GetName(i + 25) = "Set Value"
            GetName(i + 26) = "Warn Delay"

            i = 27
            GetName(i + 0) = "CT Primary(/5)"
            GetName(i + 1) = "Full Load Rating(A)"
            '设置Index=2
            GetName(i + 5) = "Over Current Warn Enable"
            GetName(i + 6) = "Over Current Warn Value"
            GetName(i + 7) = "Over Current Warn Delay Type"
            GetName(i + 8) = "Over Current Warn Delay(s)"
            GetName(i + 9) = "Over Current Warn Delay Multiplier"
            GetName(i + 10) = "Over Current Trip Enable"
            GetName(i + 11) = "Over Current Trip Value"
            GetName(i + 12) = "Over Current Trip Delay Type"
            GetName(i + 13) = "Over Current Trip Delay(s)"
            GetName(i + 14) = "Over Current Trip Delay Multiplier"
            ' Offsets 2 to 4 are assigned after offset 14. They are distinct indices (29 to 31),
            ' so the resulting table is the same as if they were written in numeric order.
            GetName(i + 3) = "Rated Reactive(kvar)"
            GetName(i + 4) = "Reserved"
            GetName(i + 2) = "Full kW Rating(kW)"


            GetName(i + 15) = "Over Power Warn Enable"
            GetName(i + 16) = "Over Power Warn Value"
            GetName(i + 17) = "Over Power Warn Delay(s)"
            GetName(i + 18) = "Over Power Trip Enable"
            GetName(i + 19) = "Over Power Trip Value"
            GetName(i + 20) = "Over Power Trip Delay(s)"
            GetName(i + 21) = "Reverse Power Warn Enable"
            GetName(i + 22) = "Reverse Power Warn Value"
            GetName(i + 23) = "Reverse Power Warn Delay(s)"
            GetName(i + 24) = "Reverse Power Trip Enable"
            GetName(i + 25) = "Reverse Power Trip Value"
            GetName(i + 26) = "Reverse Power Trip Delay(s)"

            GetName(i + 27) = "Over Current Pre-alarm Enable"
            GetName(i + 28) = "Over Current Pre-alarm Value"
            GetName(i + 29) = "Over Current Pre-alarm Delay Type"
            GetName(i + 30) = "Over Current Pre-alarm Delay(s)"
            GetName(i + 31) = "Over Current Pre-alarm Delay Multiplier"
            GetName(i + 32) = "Reserved"
            GetName(i + 33) = "Current THDi Alarm"
            GetName(i + 34) = "Set Value"
            GetName(i + 35) = "Warn Delay"
            GetName(i + 36) = "Current THi Alarm"
            GetName(i + 37) = "Set Value"
            GetName(i + 38) = "Warn Delay"
            GetName(i + 39) = "CT Secondary"
            i = 81              '81-97
            GetName(i + 0) = "Rated Frequency(Hz)"
            GetName(i + 1) = "Over Frequency Warn Enable "
            GetName(i + 2) = "Over Frequency Warn Value "
            GetName(i + 3) = "Over Frequency Warn Delay(s)"
            GetName(i + 4) = "Over Frequency Trip Enable "
            GetName(i + 5) = "Over Frequency Trip Value "
            GetName(i + 6) = "Over Frequency Trip Delay(s)"
            GetName(i + 7) = "Under Frequency Warn Enable "
            GetName(i + 8) = "Under Frequency Warn Value "
            GetName(i + 9) = "Under Frequency Warn Delay(s)"
            GetName(i + 10) = "Under Frequency Trip Enable "
            GetName(i + 11) = "Under Frequency Trip Value "
            GetName(i + 12) = "Under Frequency Trip Delay(s)"
            GetName(i + 13) = "Load Frequency"
            GetName(i + 14) = "Under Freq. Threshold"
            GetName(i + 15) = "Reserved"
            i = 97              '97-130
            i = 97
            ' Same four-slot pattern as the Chinese loop, filling 97 to 112. This branch writes no
            ' labels at offsets 22 to 29.
            For j = 0 To 3
                GetName(i + 4 * j + 0) = "Output " & CStr(j + 1) & " Config"
                GetName(i + 4 * j + 1) = "Output " & CStr(j + 1) & " Delay"
                GetName(i + 4 * j + 2) = "A Output"
                GetName(i + 4 * j + 3) = "B Output"
            Next
            ' Module settings from 131 to 142, again written in an order that does not affect the
            ' result because no index repeats.
            i = 131
            GetName(i + 2) = "CANBUS Baud Rate"
            GetName(i + 4) = "Language Selection"
            GetName(i + 3) = "Password"
            GetName(i + 0) = "Module Type"
            GetName(i + 1) = "Module Address"
            GetName(i + 5) = "Reserved"
            GetName(i + 6) = "Reserved"
            GetName(i + 8) = "Light Delay Set"
            GetName(i + 9) = "RS485 Baud Rate"
            GetName(i + 10) = "RS485 Stop Bit"
            GetName(i + 11) = "Alarm Lock Mode"

            i = 143
            GetName(i + 0) = "Input 1 Settings"
            GetName(i + 1) = "Input 1 valid type"
            GetName(i + 2) = "Reserved"
            GetName(i + 3) = "Reserved"
            GetName(i + 4) = "Input 1 valid act"
            GetName(i + 5) = "Input 1 input delay(s)"
            GetName(i + 6) = "Input 2 Settings"
            GetName(i + 7) = "Input 2 valid type"
            GetName(i + 8) = "Reserved"
            GetName(i + 9) = "Reserved"
            GetName(i + 10) = "Input 2 valid act"
            GetName(i + 11) = "Input 2 input delay(s)"
            i = 155

            ' In English every string slot of an input has the same label, so these ten entries,
            ' 155 to 164, cannot be told apart by text alone, only by index.
            GetName(i + 0) = "Input 1"
            GetName(i + 1) = "Input 1"
            GetName(i + 2) = "Input 1"
            GetName(i + 3) = "Input 1"
            GetName(i + 4) = "Input 1"
            GetName(i + 5) = "Input 1"
            GetName(i + 6) = "Input 1"
            GetName(i + 7) = "Input 1"
            GetName(i + 8) = "Input 1"
            GetName(i + 9) = "Input 1"

            GetName(i + 10) = "Input 2"
            GetName(i + 11) = "Input 2"
            GetName(i + 12) = "Input 2"
            GetName(i + 13) = "Input 2"
            GetName(i + 14) = "Input 2"
            GetName(i + 15) = "Input 2"
            GetName(i + 16) = "Input 2"
            GetName(i + 17) = "Input 2"
            GetName(i + 18) = "Input 2"
            GetName(i + 19) = "Input 2"

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds GetActionName, the label for each of the 144 alarm bits, in the language set by
    ''' InitValue(1). The result lines up bit for bit with ActionType from HGM_Action_Init, so the
    ''' label and the action type for a bit share an index.
    ''' </summary>
    Public Sub AlarmName()
        Dim i As Integer = 0
        Dim j As Integer
        ' 144 slots make nine groups of 16, 0 to 143. Group g starts at 16 * g, which is the step
        ' both branches use.
        ReDim GetActionName(143)

        ' Chinese branch: only group 0 is written by hand. Groups 1 to 8 take their text from the
        ' member names of the JianKong enums.
        If InitValue(1) = 0 Then
            GetActionName(i + 0) = "公共报警"
            GetActionName(i + 1) = "公共警告报警"
            GetActionName(i + 2) = "公共跳闸报警"

            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"

            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i = 1
            ' For each value j from 0 to 15, enum k (1 to 8) supplies the name for index 16 * k +
            ' j. For example, j = 3 with JianKong2 writes index 35. Enum.GetName returns Nothing
            ' when no member has that value, and such a slot stays empty.
            For j = 0 To 15
                GetActionName(16 + j) = System.Enum.GetName(GetType(JianKong1), j)
                GetActionName(32 + j) = System.Enum.GetName(GetType(JianKong2), j)
                GetActionName(48 + j) = System.Enum.GetName(GetType(JianKong3), j)
                GetActionName(64 + j) = System.Enum.GetName(GetType(JianKong4), j)
                GetActionName(80 + j) = System.Enum.GetName(GetType(JianKong5), j)
                GetActionName(96 + j) = System.Enum.GetName(GetType(JianKong6), j)
                GetActionName(112 + j) = System.Enum.GetName(GetType(JianKong7), j)
                GetActionName(128 + j) = System.Enum.GetName(GetType(JianKong8), j)
            Next

            ' These overrides must come after the loop; otherwise the enum names would overwrite
            ' them. They replace indices 30, 31, 46 and 47 with the two configurable input texts
            ' plus a suffix.
            i = 16
            GetActionName(i + 14) = Config_string_define(0) & " 跳闸"
            GetActionName(i + 15) = Config_string_define(1) & " 跳闸"
            i = i + 16
            GetActionName(i + 14) = Config_string_define(0) & " 警告"
            GetActionName(i + 15) = Config_string_define(1) & " 警告"

        ElseIf InitValue(1) = 1 Then
            ' English branch: every group is written out explicitly, so all 144 slots get a label.
            GetActionName(i + 0) = "Common Alarm"
            GetActionName(i + 1) = "Common Warn"
            GetActionName(i + 2) = "Common Trip"

            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"

            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"


            ' Group 1, indices 16 to 31. The last two slots are built from Config_string_define so
            ' their text follows the configured input names.
            i = 16
            GetActionName(i + 0) = "Over Volt Trip"
            GetActionName(i + 1) = "Under Volt Trip"
            GetActionName(i + 2) = "Loss Of Phase Trip"
            GetActionName(i + 3) = "Phase Sequence Wrong"
            GetActionName(i + 4) = "Over Frequency Trip"
            GetActionName(i + 5) = "Under Frequency Trip"
            GetActionName(i + 6) = "Over Current Short Trip"
            GetActionName(i + 7) = "Non Essential Load1 Trip"
            GetActionName(i + 8) = "Over Power Trip"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reverse Power Trip"
            GetActionName(i + 11) = "Over Current Long Trip"
            GetActionName(i + 12) = "Non Essential Load2 Trip"
            GetActionName(i + 13) = "Non Essential Load3 Trip"


            GetActionName(i + 14) = Config_string_define(0) & " Trip"
            GetActionName(i + 15) = Config_string_define(1) & " Trip"

            ' i becomes 32, group 2, indices 32 to 47, with configurable labels at 46 and 47.
            i = i + 16
            GetActionName(i + 0) = "Over Volt Warn"
            GetActionName(i + 1) = "Under Volt Warn"
            GetActionName(i + 2) = "Volt. THu Over Warn"
            GetActionName(i + 3) = "Volt. THDu Over Warn"
            GetActionName(i + 4) = "Over Frequency Warn"
            GetActionName(i + 5) = "Under Frequency Warn"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Over Current Warn"
            GetActionName(i + 8) = "Volt. THi Over Warn"

            GetActionName(i + 9) = "Over Power Warn"
            GetActionName(i + 10) = "Volt. THDi Over Warn"
            GetActionName(i + 11) = "Reverse Power Warn"
            GetActionName(i + 12) = "Over Current Pre-alarm"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = Config_string_define(0) & " Warn"
            GetActionName(i + 15) = Config_string_define(1) & " Warn"


            ' i becomes 48, group 3. Per-phase entries occupy 48 to 59 in three-phase runs, and 60
            ' to 63 are reserved.
            i = i + 16
            GetActionName(i + 0) = "Volt. L1 THDi Over"
            GetActionName(i + 1) = "Volt. L2 THDi Over"
            GetActionName(i + 2) = "Volt. L3 THDi Over"

            GetActionName(i + 3) = "Current. L1 THDi Over"
            GetActionName(i + 4) = "Current. L2 THDi Over"
            GetActionName(i + 5) = "Current. L3 THDi Over"

            GetActionName(i + 6) = "Volt. L1 THi Over"
            GetActionName(i + 7) = "Volt. L2 THi Over"
            GetActionName(i + 8) = "Volt. L3 THi Over"

            GetActionName(i + 9) = "Current. L1 THi Over"
            GetActionName(i + 10) = "Current. L2 THi Over"
            GetActionName(i + 11) = "Current. L3 THi Over"

            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            ' i becomes 64, group 4, indices 64 to 79, all reserved.
            i = i + 16
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"


            ' i becomes 80, group 5. Only 80 and 81 name the two inputs.
            i = i + 16
            GetActionName(i + 0) = "Input 1"
            GetActionName(i + 1) = "Input 2"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            ' i becomes 96, group 6. Indices 96 to 99 name the four outputs.
            i = i + 16
            GetActionName(i + 0) = "Output 1"
            GetActionName(i + 1) = "Output 2"
            GetActionName(i + 2) = "Output 3"
            GetActionName(i + 3) = "Output 4"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            ' i becomes 112 and then 128 in the steps below. The last group therefore ends at 128
            ' + 15 = 143, the final slot allowed by the ReDim.
            i = i + 16
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"


        End If
    End Sub

    ''' <summary>
    ''' Gives every alarm bit an action type, using the same 0 to 143 index as GetActionName. The
    ''' four loops cover contiguous ranges that neither overlap nor leave gaps, so each index is set
    ''' exactly once.
    ''' </summary>
    Public Sub HGM_Action_Init()
        Dim i As Integer
        Dim j As Integer
        ' Without Preserve, any earlier types are dropped, which is why every range below is
        ' reassigned.
        ReDim ActionType(143)

        i = 0
        For j = i To 15
            ActionType(j) = GetAlarmType.Warn
        Next
        ' Bits 16 to 31, the second label group, are set to Trip.
        i = 16
        For j = i To 31
            ActionType(j) = GetAlarmType.Trip
        Next
        ' One loop covers two groups, bits 32 to 63, and sets them all to Trip_and_Stop.
        i = 32
        For j = i To 63
            ActionType(j) = GetAlarmType.Trip_and_Stop
        Next
        ' The remaining five groups, bits 64 to 143, return to Warn, the same as group 0.
        i = 64
        For j = i To 143
            ActionType(j) = GetAlarmType.Warn
        Next

    End Sub
    ''' <summary>
    ''' Loads the default value of every parameter into InitConfig, using the index layout of
    ''' GetName, so InitConfig(k) is the default for the parameter labelled GetName(k). The numbers
    ''' are the same in both languages; only the text passed to Set_Str_Name depends on
    ''' InitValue(1).
    ''' </summary>
    Public Sub InitConfig_Init()

        Dim i As Integer = 0
        ' A fresh 315-slot array, so any index not assigned below keeps the default that ReDim
        ' gives, such as 67 to 71 and 175 to 194.
        ReDim InitConfig(314)
        i = 0               '0-26
        InitConfig(i + 0) = 1
        InitConfig(i + 1) = 400
        InitConfig(i + 2) = 0
        InitConfig(i + 3) = 100
        InitConfig(i + 4) = 100
        InitConfig(i + 5) = 1
        InitConfig(i + 6) = 110
        InitConfig(i + 7) = 3
        InitConfig(i + 8) = 1
        InitConfig(i + 9) = 120
        InitConfig(i + 10) = 2
        InitConfig(i + 11) = 1
        InitConfig(i + 12) = 84
        InitConfig(i + 13) = 3
        InitConfig(i + 14) = 1
        InitConfig(i + 15) = 80
        InitConfig(i + 16) = 2
        InitConfig(i + 17) = 0
        InitConfig(i + 18) = 0
        InitConfig(i + 19) = 60
        InitConfig(i + 20) = 90
        InitConfig(i + 21) = 0
        InitConfig(i + 22) = 5
        InitConfig(i + 23) = 2
        InitConfig(i + 24) = 0
        InitConfig(i + 25) = 3
        InitConfig(i + 26) = 2

        ' Base 27: offsets 0 to 39 reach index 66 in the same order as the labels in
        ' Fun_Name_init.
        i = 27
        '27-31

        InitConfig(i + 0) = 500
        InitConfig(i + 1) = 500

        InitConfig(i + 2) = 276
        InitConfig(i + 3) = 200
        InitConfig(i + 4) = 0
        InitConfig(i + 5) = 1
        InitConfig(i + 6) = 110
        InitConfig(i + 7) = 0
        InitConfig(i + 8) = 100
        InitConfig(i + 9) = 36
        InitConfig(i + 10) = 1
        InitConfig(i + 11) = 114
        InitConfig(i + 12) = 0
        InitConfig(i + 13) = 20
        InitConfig(i + 14) = 36
        InitConfig(i + 15) = 1
        InitConfig(i + 16) = 110
        InitConfig(i + 17) = 3
        InitConfig(i + 18) = 1
        '46-49
        InitConfig(i + 19) = 114
        InitConfig(i + 20) = 2
        InitConfig(i + 21) = 1
        InitConfig(i + 22) = 20
        '50-53
        InitConfig(i + 23) = 3
        InitConfig(i + 24) = 1
        InitConfig(i + 25) = 30
        InitConfig(i + 26) = 2
        '54-58
        InitConfig(i + 27) = 1
        InitConfig(i + 28) = 100
        InitConfig(i + 29) = 0
        InitConfig(i + 30) = 30
        InitConfig(i + 31) = 36
        InitConfig(i + 32) = 0
        InitConfig(i + 33) = 0
        InitConfig(i + 34) = 5
        InitConfig(i + 35) = 2
        InitConfig(i + 36) = 0
        InitConfig(i + 37) = 3
        InitConfig(i + 38) = 2

        InitConfig(i + 39) = 5

        ' Offsets 45 to 53 land on indices 72 to 80, inside the range that Fun_Name_init leaves
        ' without labels. They are written out of order, and since no index repeats the order has
        ' no effect.
        InitConfig(i + 45) = 0
        InitConfig(i + 47) = 5
        InitConfig(i + 46) = 100
        InitConfig(i + 48) = 0
        InitConfig(i + 50) = 3
        InitConfig(i + 49) = 105
        InitConfig(i + 51) = 0
        InitConfig(i + 53) = 2
        InitConfig(i + 52) = 110

        ' Frequency defaults at 81 to 96. Unlike the voltage block, threshold values here are
        ' stored on a larger scale, such as 1100 against 110 for the matching voltage warning.
        i = 81              '81-97
        InitConfig(i + 0) = 500
        InitConfig(i + 1) = 1
        InitConfig(i + 2) = 1100
        InitConfig(i + 3) = 3
        InitConfig(i + 4) = 1
        InitConfig(i + 5) = 1140
        InitConfig(i + 6) = 2
        InitConfig(i + 7) = 1
        InitConfig(i + 8) = 840
        InitConfig(i + 9) = 3
        InitConfig(i + 10) = 1
        InitConfig(i + 11) = 800
        InitConfig(i + 12) = 2
        InitConfig(i + 13) = 90
        InitConfig(i + 14) = 60
        InitConfig(i + 15) = 0
        i = 97
        i = 97              '97-130

        ' j is set by hand instead of in a loop, but the arithmetic is the same as the label loop:
        ' output j starts at 97 + 4 * j.
        Dim j As Integer = 0
        InitConfig(i + 4 * j + 0) = 0               '97-100 output 1
        InitConfig(i + 4 * j + 1) = 0
        InitConfig(i + 4 * j + 2) = 0
        InitConfig(i + 4 * j + 3) = 0

        j = 1
        InitConfig(i + 4 * j + 0) = 0               '101-104 output2
        InitConfig(i + 4 * j + 1) = 0
        InitConfig(i + 4 * j + 2) = 0
        InitConfig(i + 4 * j + 3) = 0

        j = 2
        InitConfig(i + 4 * j + 0) = 0               '                 output3
        InitConfig(i + 4 * j + 1) = 0
        InitConfig(i + 4 * j + 2) = 0
        InitConfig(i + 4 * j + 3) = 0

        j = 3
        InitConfig(i + 4 * j + 0) = 0
        InitConfig(i + 4 * j + 1) = 0
        InitConfig(i + 4 * j + 2) = 0
        InitConfig(i + 4 * j + 3) = 0

        ' Offsets 16 to 33 extend the zeros to index 130, so 97 to 130 all start at 0.
        InitConfig(i + 16) = 0 '113-116
        InitConfig(i + 17) = 0
        InitConfig(i + 18) = 0
        InitConfig(i + 19) = 0
        InitConfig(i + 20) = 0
        InitConfig(i + 21) = 0
        InitConfig(i + 22) = 0
        InitConfig(i + 23) = 0
        InitConfig(i + 24) = 0
        InitConfig(i + 25) = 0
        InitConfig(i + 26) = 0
        InitConfig(i + 27) = 0
        InitConfig(i + 28) = 0
        InitConfig(i + 29) = 0
        InitConfig(i + 30) = 0
        InitConfig(i + 31) = 0
        InitConfig(i + 32) = 0
        InitConfig(i + 33) = 0

        ' System defaults at 131 to 142, following the label order of the system block.
        i = 131
        InitConfig(i + 0) = 0
        InitConfig(i + 1) = 1
        InitConfig(i + 2) = 0
        InitConfig(i + 4) = 0
        InitConfig(i + 3) = 318
        InitConfig(i + 5) = 50
        InitConfig(i + 6) = 0
        InitConfig(i + 8) = 60
        InitConfig(i + 9) = 0
        InitConfig(i + 10) = 2
        InitConfig(i + 11) = 0


        ' Input defaults: both inputs get 20 at offset 5, which is their delay slot (148 and 154).
        i = 143
        InitConfig(i + 0) = 0
        InitConfig(i + 1) = 0
        InitConfig(i + 2) = 0
        InitConfig(i + 3) = 0
        InitConfig(i + 4) = 0
        InitConfig(i + 5) = 20
        InitConfig(i + 6) = 0
        InitConfig(i + 7) = 0
        InitConfig(i + 8) = 0
        InitConfig(i + 9) = 0
        InitConfig(i + 10) = 0
        InitConfig(i + 11) = 20
        i = 155
        ' The base indices 155 and 165 match the first string slot of each input in GetName. The
        ' label text follows the language setting, and the final argument is 0 in both branches.
        If InitValue(1) = 0 Then
            Set_Str_Name(i + 0, "输入口1", 0)
            Set_Str_Name(i + 10, "输入口2", 0)

        ElseIf InitValue(1) = 1 Then
            Set_Str_Name(i + 0, "Input 1", 0)
            Set_Str_Name(i + 10, "Input 2", 0)

        End If
        ' The last block starts at 195, so 120 entries fill exactly 195 to 314, the top of the
        ' ReDim.
        i = 195

        ' Each slot takes its own offset from 195. For example, j = 0 stores 0 at 195, and j = 119
        ' stores 119 at 314.
        For j = 0 To 119
            If j >= 179 Then
                InitConfig(i + j) = j - 179
            Else
                InitConfig(i + j) = j
            End If
        Next


    End Sub
End Module
