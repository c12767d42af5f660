''' <summary>
''' Helpers for talking to a controller over a serial port or a USB HID link with Modbus-style
''' framing, plus helpers for register bits, text and settings. OpenCom picks the transport from
''' InitValue(2). ReadWriteData builds 8-byte requests, signs them with Calc_CRC/ShiftR, and waits
''' on Tmr_Rxd for a reply. It checks the reply CRC and unpacks big-endian words into InData.
''' ReadModConfig chains those reads to fetch the whole configuration. These routines share Com_Err,
''' USB_Com, Com_Hold, ComData_Err, CRCH/CRCL, YzCode and Tmr_Rxd_Flag. The display helpers test
''' bits in register words, and Get_Str_Name/Set_Str_Name convert names to and from ten-register
''' slots through the StrWord character table.
''' </summary>
Module Common
    ''' <summary>
    ''' A Windows Forms timer raises Tick only while messages are pumped, so the receive loops in
    ''' ReadWriteData call DoEvents while they wait for Tmr_Rxd_Tick to set Tmr_Rxd_Flag.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timer
#Region "串口初始化，打开串口"
    Function OpenCom() As Boolean
        ' Any exception, such as a port that is missing or busy, jumps to L0, which shows the
        ' message, sets Com_Err and returns False.
        On Error GoTo L0
        ' The value "USB" selects the HID transport: the serial port is closed and only USB_Com is
        ' set; no USB device is opened here.
        If InitValue(2) = "USB" Then
            If COM.IsOpen Then COM.Close()
            USB_Com = True
        Else
            USB_Com = False
            ' A port that is already open on the requested name is reused as is; a different name
            ' closes it so it can be reopened below on the new name.
            If COM.IsOpen Then
                If COM.PortName <> InitValue(2) Then
                    COM.Close()
                Else
                    Com_Err = False
                    Return True
                End If
            Else
                ' After a failed open, later calls with the same port name return False at once
                ' and stop retrying; choosing another name in InitValue(2) allows a new attempt.
                If Com_Err And COM.PortName = InitValue(2) Then Return False
            End If
            ' Only the port name is assigned here; COM keeps every other port setting it already
            ' holds.
            COM.PortName = InitValue(2)
            COM.Open()
        End If
        Com_Err = False
        Return True
L0:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Reads a 16-bit unsigned bit pattern as two's-complement signed: &amp;HFFFF (65535) gives
    ''' 65535 − 65536 = −1, and &amp;H8000 gives −32768.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        If Data >= &H8000& Then
            Return Data - &H10000
        Else
            Return CInt(Data)
        End If
    End Function
    ''' <summary>
    ''' The inverse of Cint16: −1 gives 65536 + (−1) = 65535, and non-negative values pass through
    ''' unchanged.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Return &H10000& + Data
        Else
            Return CUInt(Data)
        End If
    End Function
    ''' <summary>
    ''' Same reinterpretation at 32 bits using Long literals: &amp;HFFFFFFFF gives 4294967295 −
    ''' 4294967296 = −1.
    ''' </summary>
    Public Function Cint32(ByVal Data As UInt32) As Int32
        If Data >= &H80000000& Then
            Return Data - &H100000000
        Else
            Return CInt(Data)
        End If
    End Function
    ''' <summary>
    ''' Inverse of Cint32: −2 gives 4294967296 − 2 = 4294967294.
    ''' </summary>
    Public Function Cuint32(ByVal Data As Int32) As UInt32
        If Data < 0 Then
            Return &H100000000 + Data
        Else
            Return CUInt(Data)
        End If
    End Function
#Region "读取设置值"
    '在通讯程序中使用
    '读取配置和模式配置
    Function ReadModConfig() As Boolean
        ' Reads the configuration as a fixed chain of function-3 block reads. Any failed block
        ' exits with False, so True means every block in the chain was read. The block lengths
        ' branch on RealTimeData(74) and RealTimeData(73), which must already hold current values.
        ' The progress bar moves only when ComCmd.WConfig is not set.
        ReadModConfig = False

        If OpenCom() = False Then Exit Function

        ' For any other InitValue(0) nothing is read and the result stays False.
        If InitValue(0) = MODULE_STR Or InitValue(0) = MODULE_EX Then
            If ReadWriteData(ModAddr, 3, 1000, 27) Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 20
                ' The length of the block at 1200 depends on RealTimeData(74): below 20 reads 39
                ' registers, otherwise 54; for example 19 reads 39.
                If RealTimeData(74) < 20 Then
                    If ReadWriteData(ModAddr, 3, 1200, 39) Then
                        If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 30
                    Else
                        Exit Function
                    End If
                Else
                    If ReadWriteData(ModAddr, 3, 1200, 54) Then
                        If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 30
                    Else
                        Exit Function
                    End If
                End If
                If ReadWriteData(ModAddr, 3, 1100, 16) Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 40
                Else
                    Exit Function
                End If
                ' Three-way choice for the block at 1400: below 18 reads 16 registers, 18 to 29
                ' reads 30, and 30 or more reads 34; for example 25 reads 30.
                If RealTimeData(74) < 18 Then
                    If ReadWriteData(ModAddr, 3, 1400, 16) Then
                        If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 60
                    Else
                        Exit Function
                    End If
                ElseIf RealTimeData(74) < 30 Then
                    If ReadWriteData(ModAddr, 3, 1400, 30) Then
                        If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 60
                    Else
                        Exit Function
                    End If
                Else
                    If ReadWriteData(ModAddr, 3, 1400, 34) Then
                        If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 60
                    Else
                        Exit Function
                    End If
                End If

                If ReadWriteData(ModAddr, 3, 1300, 12) Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 70
                Else
                    Exit Function
                End If

                If ReadWriteData(ModAddr, 3, 1600, 12) Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 80
                Else
                    Exit Function
                End If
                If ReadWriteData(ModAddr, 3, 3000, 40) Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 85

                Else
                    Exit Function
                End If

                ' The 120-register block at 4700 is read only for RealTimeData(74) of 14 or more,
                ' or for the MODULE_TYPE_EX type. On serial it fits one frame (MaxNum 120), while
                ' USB splits it into 93 + 27 registers.
                If (RealTimeData(74) >= 14) Or (RealTimeData(73) = MODULE_TYPE_EX) Then
                    If ReadWriteData(ModAddr, 3, 4700, 120) Then
                        If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 100

                    Else
                        Exit Function
                    End If
                End If

                ReadModConfig = True
            End If
        End If

    End Function
    '读取命令 
    '串口命令 地址  功能码 起始地址   读取长度 每包命令字节数
    '显示命令，如果信息是返回到InData[]中；如果是写设置值，则从原始设置值数值中返回失败
    Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        ' Sends one 8-byte request per chunk and waits up to one second for a reply of ByteNum
        ' bytes. It checks the reply CRC, then copies its data bytes as 16-bit words into InData.
        ' Com_Hold is held while the call runs. The return value and ComData_Err report whether
        ' the last attempt succeeded.
        Dim ComdData() As Byte = Nothing
        Dim DataStat As UInt16
        Dim Success As Boolean
        Dim Num1 As UInt16
        Dim j As UInt16
        Dim RetryNum As Byte
        Dim DataO As UInt16
        Dim BeForeData As UInt16
        Dim MaxNum As UInt16
        Dim BeforeLen As UInt16
        Dim Addr1 As Byte
        Num1 = 0
        BeForeData = 0
        ' RetryNum is set once for the whole call, so the attempts left carry over from one chunk
        ' to the next.
        RetryNum = 3
        DataO = 3
        BeforeLen = 0
        ' An exception, Com_Err, or a failed USB write all land at L1 with Success as last set.
        On Error GoTo L1
        ''RW占用标志
        Com_Hold = True

        Do
            ' Over USB the address byte becomes a rolling counter from 1 to 255, so Addr is not
            ' sent: 255 wraps to 0 and is then incremented to 1.
            If USB_Com Then
                MaxNum = 93
                If YzCode = 255 Then YzCode = 0
                YzCode += 1
                Addr1 = YzCode
            Else
                MaxNum = 120
                Addr1 = Addr
            End If

            If DataLeng > MaxNum And FunNum = 3 Then
                DataStat = MaxNum
            Else
                DataStat = DataLeng
            End If
            Do
                Success = False

                If Com_Err Then
                    GoTo L1
                End If
                ''命令字节数为0 自动计算长度 ，不为0不计算
                If ByteNum = 0 Then
                    If FunNum = 3 Then
                        ByteNum = DataStat * 2 + 5
                        BeForeData = ByteNum - 5
                        DataO = 3
                    ElseIf FunNum = 5 Then
                        ByteNum = 8
                        BeForeData = ByteNum - 6
                        DataO = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        BeForeData = ByteNum - 6
                        DataO = 3
                    Else
                    End If
                Else
                    ' With a ByteNum supplied by the caller, a function-12 reply has its data from
                    ' byte 2 with 4 bytes of overhead; other functions use the function-3 layout.
                    If (FunNum = 12) Then
                        BeForeData = ByteNum - 4
                        DataO = 2
                    Else
                        BeForeData = ByteNum - 5
                        DataO = 3
                    End If
                End If
                ' Bytes 4–5 carry DataStat, high byte first: the register count for reads, or the
                ' DataLeng value itself for functions 5 and 6. The start register is offset by
                ' Num1 for later chunks.
                ReDim ComdData(7)
                ComdData(0) = Addr1
                ComdData(1) = FunNum
                ComdData(2) = (StartAddr + Num1) >> 8
                ComdData(3) = (StartAddr + Num1) And &HFF

                ComdData(4) = DataStat >> 8
                ComdData(5) = DataStat And &HFF

                '计算CRC
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(ComdData(0))
                Calc_CRC(ComdData(1))
                Calc_CRC(ComdData(2))
                Calc_CRC(ComdData(3))
                Calc_CRC(ComdData(4))
                Calc_CRC(ComdData(5))
                ComdData(6) = CRCL
                ComdData(7) = CRCH

                '发送命令
                If USB_Com Then
                    ' A zero result from WriteReport is treated as a failed send and skips
                    ' straight to L1.
                    If USB_HID.WriteReport(ComdData) = 0 Then GoTo L1
                Else
                    ' SerialPort timeouts are in milliseconds. Both buffers are discarded so bytes
                    ' left from an earlier exchange are not counted toward this reply.
                    COM.WriteTimeout = 2
                    COM.ReadTimeout = 1
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(ComdData, 0, 8)

                End If

                If ByteNum = 0 Then Exit Function
                ReDim ComdData(0 To ByteNum - 1)  ''申请命令需要长度
                ' Arms the one-second receive timeout; the flag is cleared first so a Tick left
                ' from a previous wait cannot end this one.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                If USB_Com Then
                    ' The USB wait ends when ReadReport returns True or when the timer fires.
                    Do
                        If Tmr_Rxd_Flag Then Exit Do
                        If USB_HID.ReadReport(ComdData) Then
                            Exit Do
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                Else
                    Do
                        If Tmr_Rxd_Flag Then Exit Do
                        ' The wait ends only when exactly ByteNum bytes are buffered, so a longer
                        ' or shorter reply runs until the timeout. With nothing buffered, the Read
                        ' below throws TimeoutException after 1 ms, and On Error sends it to L1.
                        If COM.BytesToRead = ByteNum Then
                            Exit Do
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    COM.Read(ComdData, 0, ByteNum)
                    COM.DiscardInBuffer()
                End If

                '计算CRC，看接收数据是否正常
                CRCH = &HFF
                CRCL = &HFF
                For j = 0 To ByteNum - 3
                    Calc_CRC(ComdData(j))
                    System.Windows.Forms.Application.DoEvents()
                Next

                BeforeLen = 0

                If ComdData(ByteNum - 2) = CRCL And ComdData(ByteNum - 1) = CRCH Then
                    ' During configuration reads, InData holds 315 words. Each known start
                    ' register maps to a fixed CONFIG_PY base offset, so each block lands in its
                    ' own place whatever the read order. An unknown start register instead grows
                    ' InData to cover ByteNum + Num1.
                    If ComCmd.RConfig Or ComCmd.RModeConfig Then

                        ReDim Preserve InData(0 To 314)

                        Select Case StartAddr
                            Case 1000
                                BeforeLen = 0
                            Case 1200
                                BeforeLen = CONFIG_PY1
                            Case 1100
                                BeforeLen = CONFIG_PY2
                            Case 1400
                                BeforeLen = CONFIG_PY4
                            Case 1300
                                BeforeLen = CONFIG_PY5
                            Case 1600
                                BeforeLen = CONFIG_PY6
                            Case 3000
                                BeforeLen = CONFIG_PY7
                            Case 4700
                                BeforeLen = CONFIG_PY8
                            Case Else
                                ReDim Preserve InData(0 To ByteNum - 1 + Num1)
                                BeforeLen = 0
                        End Select
                    Else
                        ' Outside configuration reads, InData is resized to 398 words and filled
                        ' from offset 0; ReDim Preserve keeps words that are not overwritten.
                        ReDim Preserve InData(0 To 397)
                        BeforeLen = 0
                    End If
                    ' Each pair of data bytes becomes one word, high byte first: bytes &H12 and
                    ' &H34 give &H1234. Adding Num1 makes a second chunk continue at word 93 after
                    ' a 93-register first chunk.
                    For j = 0 To BeForeData - 1 Step 2
                        InData(BeforeLen + j \ 2 + Num1) = ComdData(j + DataO)
                        InData(BeforeLen + j \ 2 + Num1) = (InData(BeforeLen + j \ 2 + Num1) << 8) + ComdData(j + DataO + 1)
                    Next
                    Success = True
                End If
                If Success Then Exit Do
                ' An attempt that fails is repeated until RetryNum runs out; it is not reset per
                ' chunk.
                If RetryNum <= 1 Then Exit Do Else RetryNum -= 1
            Loop
            ' Only successful chunked reads continue; functions 1, 5 and 6 never loop. ByteNum is
            ' reset to 0 so the next chunk's reply size is recomputed.
            If Success And (DataLeng > MaxNum) And (FunNum <> 1) And (FunNum <> 5) And (FunNum <> 6) Then  ''大于最大寄存器个数，手动循环
                Num1 += MaxNum
                DataLeng -= MaxNum
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
' Reached by both normal completion and error jumps. Success decides ComData_Err, and Com_Hold is
' released on both paths.
L1:
        If Success = False Then
            ComData_Err = True

            ''RW结束 标志
            Com_Hold = False
        Else
            ComData_Err = False
            Com_Hold = False
        End If
        ReadWriteData = Success

    End Function

#End Region
#Region "CRC"
    '定时器事件
    '函数名称: Tmr_Rxd_Tick
    '函数功能: 如果在1秒内都没有接收到设备应答，认为通讯失败    
    Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr_Rxd.Tick
        ' Fires once per armed wait because the timer disables itself after setting the flag.
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    '计算CRCH、CRCL
    Sub Calc_CRC(ByVal Va As Byte)
        ' One byte step of Modbus CRC-16 on the CRCH:CRCL pair. The byte is XORed into the low
        ' half, then the pair is shifted right eight times, XORing &HA001 whenever the bit shifted
        ' out was 1. Callers must set both halves to &HFF before the first byte.
        CRCL = CRCL Xor Va
        For i As Integer = 0 To 7
            If (CRCL And 1) Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub
    '两个数右移
    Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        ' A 16-bit logical right shift spread over two bytes: VH's lowest bit moves into bit 7 of
        ' VL. For example, VH &H01 and VL &H00 become &H00 and &H80. VL must shift before VH so
        ' the old bit of VH is still there to test.
        VL = VL \ 2
        If VH Mod 2 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub

#End Region
#Region "界面"
    '信息获取
    Function Info(ByVal inftxt As info_Text) As String
        ' An InitValue(1) of 0 selects info_Text_C; any other value selects info_Text_E.
        If InitValue(1) = 0 Then Return info_Text_C(inftxt) Else Return info_Text_E(inftxt)
    End Function
#End Region

    ''' <summary>
    ''' Replaces the 4-bit field at bit c of a with b. The field is cleared by And &amp;HFFF0 after
    ''' shifting down, b is added, then the low c bits of a are restored through Mod 2^c. For
    ''' example, a &amp;H1234, b 5, c 4 gives &amp;H120 + 5 = &amp;H125, shifted up to &amp;H1250,
    ''' plus 4, for &amp;H1254. A b of 16 or more carries into the next field.
    ''' </summary>
    Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        '获取对应值寄存器
        Dim a1 As UInt16 = &HF
        a1 = Not a1
        Return ((((a >> c And a1) + b) << c) + a Mod 2 ^ (c))
    End Function
    Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        ' Sets or clears bit (b And 15) of a; for example, Checked with a 0 and b 3 gives 8, and b
        ' 19 also targets bit 3.
        Return IIf(Checked, a Or 1 << (b And &HF), a And Not (1 << (b And &HF)))
    End Function
    '数字量显示
    Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' Shows the closed or open switch image according to bit bit1 of the word Bit.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If

    End Sub
    '总线LED显示
    Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)
        ' Lights the red lamp when the bus state numbered Bit is set in BitData.
        If BitState(Bit) Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub
    '总线状态
    '函数名称：BitState
    '有两个总线，每条100个状态
    '状态0~7 为总线一；状态 8~15为总路二
    '函数功能: 返回单个状态
    '调用过程：计算配置编号 + 目标数据寄存器
    '          获取目整数，第总线次数
    '          获取该目标不同编号的状态位
    Function BitState(ByVal D As UInt16) As Boolean
        '获取整数，第总线次数
        If (D Mod &H10) < &H8 Then
            ' D \ 16 picks the BitData word, and D Mod 16 picks the bit with the two bytes
            ' swapped: states 0–7 read bits 8–15 and states 8–15 read bits 0–7. For example, D 18
            ' reads bit 10 of word 1, and D 29 reads bit 5 of word 1.
            Return IIf((BitData(D \ &H10) >> (D Mod &H10 + &H8) And 1) = 1, True, False)
        Else
            Return IIf((BitData(D \ &H10) >> (D Mod &H10 - &H8) And 1) = 1, True, False)
        End If
    End Function
    '三色灯表示：编号 状态  颜色
    Sub LedDisplayN_3c(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16, ByVal Color As UInt16)
        ' Color 1 gives green, 2 gives yellow and any other value gives red; the bit only chooses
        ' lit or unlit.
        If BitDataN(Bit, bit1) Then
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Light
            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Light
            Else
                Pbox.Image = My.Resources.Red_Light
            End If
        Else
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Ulight
            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Ulight
            Else
                Pbox.Image = My.Resources.Red_Ulight
            End If
        End If
    End Sub
    '单色灯表示：编号 状态          
    Sub LedDisplayN_Red(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub
    Sub LedDisplayN_Yellow(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Yellow_Light
        Else
            Pbox.Image = My.Resources.Yellow_Ulight
        End If
    End Sub
    Sub LedDisplayN_Green(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Green_Light
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    Sub LedDisplayN_Green_L(ByRef Pbox As Button, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' This Button overload sets BackgroundImage, while the PictureBox overload below sets
        ' Image.
        If BitDataN(Bit, bit1) Then
            Pbox.BackgroundImage = My.Resources.LED_Light_G
        Else
            Pbox.BackgroundImage = My.Resources.LED_Ulight_G
        End If
    End Sub
    '单色灯表示：编号 状态

    Sub LedDisplayN_Green_L(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED_Light_G
        Else
            Pbox.Image = My.Resources.LED_Ulight_G
        End If
    End Sub
    Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        ' Tests bit (d1 And 15) of D, so d1 17 tests bit 1.
        Return IIf((D >> (d1 And &HF) And 1) = 1, True, False)
    End Function
    Function AlarmLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        ' Only event type &H4 gives a name, taken from GetActionName with Num1 offset by &H10:
        ' Num1 2 gives GetActionName(18). Other types give a single space.
        AlarmLogName = ""
        Select Case num
            Case &H4
                Return GetActionName(Num1 + &H10)
            Case Else
                Return " "

        End Select
    End Function
    Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        ' Type 0 with Num1 from 0 to 11 gives a name in the language chosen by InitValue(1) of 0
        ' or 1. Other Num1 or language values keep the empty string, and other types give a single
        ' space.
        EventLogName = ""
        Select Case num
            Case 0
                If InitValue(1) = 0 Then
                    Select Case Num1
                        Case 0
                            EventLogName = "半自动开机"
                        Case 1
                            EventLogName = "半自动停机"
                        Case 2
                            EventLogName = "自动开机"
                        Case 3
                            EventLogName = "自动停机"
                        Case 4
                            EventLogName = "发电合闸"
                        Case 5
                            EventLogName = "发电分闸"
                        Case 6
                            EventLogName = "重载1询问"
                        Case 7
                            EventLogName = "重载2询问"
                        Case 8
                            EventLogName = "重载3询问"
                        Case 9
                            EventLogName = "非重要负载1脱扣"
                        Case 10
                            EventLogName = "非重要负载2脱扣"
                        Case 11
                            EventLogName = "非重要负载3脱扣"
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case Num1
                        Case 0
                            EventLogName = "Semi Auto Start"
                        Case 1
                            EventLogName = "Semi Auto Stop"
                        Case 2
                            EventLogName = "Auto Start"
                        Case 3
                            EventLogName = "Auto Stop"
                        Case 4
                            EventLogName = "Gen Closed"
                        Case 5
                            EventLogName = "Gen Opened"
                        Case 6
                            EventLogName = "HC 1 Inquirer"
                        Case 7
                            EventLogName = "HC 2 Inquirer"
                        Case 8
                            EventLogName = "HC 3 Inquirer"
                        Case 9
                            EventLogName = "Not Important 1 Trip"
                        Case 10
                            EventLogName = "Not Important 2 Trip"
                        Case 11
                            EventLogName = "Not Important 3 Trip"
                    End Select
                End If
            Case Else
                Return " "

        End Select
    End Function


#Region "初始化配置"
    '软件初始化
    '函数名称: ReadWords
    '函数功能: 从字库配置文件中读出可显示字库      
    Sub ReadWords()
        Dim FileName As String
        Dim FNum As Short
        Dim TstRecData As String = ""
        Dim Succeed As Boolean = False
        Dim NoteCome As Boolean = False
        Try
            FileName = Application.StartupPath + "\fonts.h"
            FNum = FreeFile()
            FileOpen(FNum, FileName, OpenMode.Input)
            StrWord = ""

            ' DoEvents keeps the window responsive while the file is scanned.
            Do While Not EOF(FNum)
                My.Application.DoEvents()
                Input(FNum, TstRecData)
                If Not Succeed Then
                    ''如果接收到/*,注释开始， 直到接到 */为止
                    If InStr(TstRecData, "/*") > 0 Then
                        NoteCome = True
                        Continue Do
                    ElseIf NoteCome = True Then
                        If InStr(TstRecData, "*/") > 0 Then
                            NoteCome = False
                            Succeed = True
                            Exit Do
                        Else
                            StrWord = StrWord + Trim(TstRecData)
                        End If
                    End If
                Else
                    Exit Do
                End If
            Loop
            ' StrWord is the character table used by Get_Str_Name, Set_Str_Name and Str_sd: a
            ' character's 1-based position minus one is its code.
            StrWord = "公共报警跳闸告保留过压欠缺相逆序频流功率返回电设置输出模块使能值延时监测交供式三四线两单二互感器变比额定满载口配通信失败发位有总无视在因数平均控制型号软件版本硬布年月日请入密码不用类语言选择简体中文英波特地址常开闭恢复厂标准门限期累计清除初级次自义未允许带预合百分据送机组状态源关主备远越停程待热燃油起动间隔安全怠速高暖正运行散得等稳负断转可编传池充温度力进气排涡轮冷却液消耗记录历史其他于紧急超丢低路指示默认参令检齿成滑周扩展效按键段修阻校秒遥旁翻左右确页音目最新条马达离后联阈作切换调方上下心点范围反向水加泵润事曲量第个列表始一直从帯项户静升降禁止灯试面板端辅助应答手垂快风响继叶窗车完毕脉冲故障名称滤前海淡空增轴承子绕当普循环颜色红绿黄异到盘连锁工泄漏箱馈雾浓偶采集缸金属颗粒探扫喷减阀飞差大扭矩境赖内外倒露剂含火防罩护谐畸背光倍固五六七八九十零甲乙丙丁戊己庚辛壬癸丑寅卯辰巳午申酉戌亥柴屏仪及站管理部接图励磁同步络绝缘脱扣系统拟艏艉侧推拖缆岸问询照明漆极赤橙青蓝紫舱室优先元瞬给对柜汇操装蒸汽救艇架顺启藏央杂舵套摇鳍废厨房折臂克吊伸缩绞锚底台楼驾驶居住航首灾实验生物恒放就移取投灭纵储船提错误抑黑卸绪非重要是激活节半蜂鸣已并释施原边桩腿荷求衡网由框长短区解收泊港产"
            FileClose(FNum)

        Catch ex As Exception
            ' A missing or unreadable file shows this message, and the handle is still closed.
            MsgBox(Info(info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)
            FileClose(FNum)
        End Try
    End Sub

    '全局变量  数据  配置类
    '软件初始化时要读取
    '硬件端口：  USB  COM1 COM2...
    '硬件波特率: 
    '语言
    '密码设置
    '  版本

#End Region
    '获取config 中 输出ITem1中文
    Public Function OutItemStr(ByVal data As UInt16) As String
        ' Drops the first four characters of the table entry; InitValue(1) of 0 selects Output_C.
        If InitValue(1) = 0 Then       '0低位   '1 高位
            Return Output_C(data).Substring(4)
        Else
            Return Output_E(data).Substring(4)
        End If
    End Function
    ''' <summary>
    ''' Drops the first three characters of the entry. An out-of-range index or an entry shorter
    ''' than three characters throws, and entry 0 is returned instead.
    ''' </summary>
    Public Function DInItemStr(ByVal data As UInt16) As String
        If InitValue(1) = 0 Then       '0低位   '1 高位

            Try
                Return Input_C(data).Substring(3)
            Catch ex As Exception
                Return Input_C(0).Substring(3)
            End Try

        Else
            Try
                Return Input_E(data).Substring(3)
            Catch ex As Exception
                Return Input_E(0).Substring(3)
            End Try

        End If

    End Function
    '显示时间比如多少天多少时多少分多少秒
    Public Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        ' Scales Sec by multiple, then names units only as large as needed. For example, 90 gives
        ' "1min 30s", 3605 gives "1h 5s", and 3661 gives "1h 1min 1s". From one day up every unit
        ' is shown: 86400 gives "1d 0h 0min 0s". Int truncates before whole-unit division while
        ' Mod keeps fractions in the seconds, so a multiple of 0.1 with Sec 655 gives "1min 5.5s".
        Dim Tmp_time As Decimal
        Tmp_time = multiple * Sec
        If Tmp_time < 60 Then
            Return Tmp_time & "s"
        ElseIf Tmp_time < 3600 Then
            If (Tmp_time Mod 60) = 0 Then
                Return Int(Tmp_time) \ 60 & "min "
            Else
                Return Int(Tmp_time) \ 60 & "min " & Tmp_time Mod 60 & "s"
            End If
        ElseIf Tmp_time < 86400 Then
            If (Int(Tmp_time Mod 3600) \ 60) = 0 Then
                If ((Tmp_time Mod 3600) Mod 60) = 0 Then
                    Return Int(Tmp_time) \ 3600 & "h "
                Else
                    Return Int(Tmp_time) \ 3600 & "h " & (Tmp_time Mod 3600) Mod 60 & "s"
                End If
            Else
                If ((Tmp_time Mod 3600) Mod 60) = 0 Then
                    Return Int(Tmp_time) \ 3600 & "h " & Int(Tmp_time Mod 3600) \ 60 & "min "
                Else
                    Return Int(Tmp_time) \ 3600 & "h " & Int(Tmp_time Mod 3600) \ 60 & "min " & (Tmp_time Mod 3600) Mod 60 & "s"
                End If
            End If
        Else
            Return Int(Tmp_time) \ 86400 & "d " & Int(Tmp_time Mod 86400) \ 3600 & "h " & Int((Tmp_time Mod 86400) Mod 3600) \ 60 & "min " & ((Tmp_time Mod 86400) Mod 3600) Mod 60 & "s"
        End If
    End Function
    '改变语言
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        ' The language is applied to the form first and then to each MDI child; any failure is
        ' passed to the caller.
        Try
            Call LanguageHelper.SetLanguage(languageName, frm)

            For Each x As Form In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, x)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    '连接时候将数据读回贯穿整个软件的值
    Sub ReadInitValue()


        '软件名称
        InitValue(0) = MODULE_STR
        '语言
        InitValue(1) = IIf(My.Settings.Languange = "", "0", My.Settings.Languange)
        '端口
        InitValue(2) = IIf(My.Settings.COM = "", "COM1", My.Settings.COM)
        '波特率
        InitValue(3) = IIf(My.Settings.Bit = "", "9600", My.Settings.Bit)


        ' Nothing entries in OperatePW become empty strings; slots already holding a value are
        ' left unchanged.
        If OperatePW(0, 0) Is Nothing Then OperatePW(0, 0) = ""
        If OperatePW(0, 1) Is Nothing Then OperatePW(0, 1) = "" ''技术人员密码
        If OperatePW(1, 0) Is Nothing Then OperatePW(1, 0) = ""


    End Sub

    ''保存配置值到XML文件
    '函数名称: SaveConfig
    '函数功能: 将键盘和波特率的设置保存到配置文件中
    Sub SaveConfig()
        ' Stores InitValue(1) to InitValue(6) and the module name, then persists them with Save.
        ' ReadInitValue reads language, port and baud back with their defaults.
        My.Settings.ModName = MODULE_STR
        '保存语言
        My.Settings.Languange = InitValue(1)
        '保存端口
        My.Settings.COM = InitValue(2)
        '保存波特率
        My.Settings.Bit = InitValue(3)
        '技术员密码1储存
        My.Settings.Technician1 = InitValue(4)

        '技术员密码2储存
        My.Settings.Technician2 = InitValue(5)
        '工程师密码保存
        My.Settings.Engineer = InitValue(6)

        '保存数据
        My.Settings.Save()
    End Sub
#Region ""
    '名称显示
    '获取字符串名字
    '函数名称: Get_Str_Name(int a，byte d)
    '函数功能: 获取字符串
    '入口参数：int 字符串编号  d  字符串类型
    '调用过程：得到输入类型寄存器的对应值
    '          得到不同汉字对应字库的编号
    Function Get_Str_Name(ByVal str_Num As Integer, Optional ByVal Config_flag As Byte = 0) As String
        ' Decodes a name kept in ten consecutive registers from InitConfig (flag 0), ModConfig
        ' (flag 1) or IndataConfig (any other flag). Each register holds two bytes, first
        ' character in the low byte. A byte below 250 is one ANSI character. A byte of 250 or more
        ' is a lead byte: (lead − 250) * 256 + next byte is a 0-based StrWord index. StrIndex
        ' carries a lead byte into the next register when a reference is split across two
        ' registers.
        Dim i As Byte
        Dim StrNum0 As UInt16     '字库值
        Dim StrIndex As UInt16    '字库值
        Dim str_Data As UInt16    '数据寄存器值
        Get_Str_Name = ""
        i = 0
        While i < 10
            Select Case Config_flag.ToString
                Case "0"
                    str_Data = InitConfig(str_Num + i)
                Case "1"
                    str_Data = ModConfig(str_Num + i)
                Case Else
                    str_Data = IndataConfig(str_Num + i)
            End Select

            'StrNum0 与StrNum1 为配置寄存器高低位置互换
            StrNum0 = (str_Data And &HFFs) * 256 + (str_Data >> 8)
            If StrIndex = 0 Then
                '如果是常表里面中文，直接写
                If StrNum0 >= 64000 Then
                    str_Data = ((StrNum0 >> 8) - 250) * 256 + (StrNum0 And &HFFS)
                    Get_Str_Name = Get_Str_Name + Mid(StrWord, str_Data + 1, 1)
                Else
                    ' The first byte is a plain character; the second is either a plain character
                    ' or a lead byte that completes in the next register.
                    Get_Str_Name = Get_Str_Name + Chr(StrNum0 >> 8)
                    If (StrNum0 And &HFFs) >= 250 Then
                        StrIndex = StrNum0 And &HFFs
                    Else
                        Get_Str_Name = Get_Str_Name + Chr(StrNum0 And &HFFs)
                        StrIndex = 0
                    End If
                End If
            Else
                ' Completes a split reference from the lead byte held in StrIndex and this
                ' register's first byte.
                StrIndex = (StrIndex - 250) * 256 + (StrNum0 >> 8)
                Get_Str_Name = Get_Str_Name + Mid(StrWord, StrIndex + 1, 1)
                If (StrNum0 And &HFFs) >= 250 Then
                    StrIndex = StrNum0 And &HFFs

                Else
                    Get_Str_Name = Get_Str_Name + Chr(StrNum0 And &HFFs)
                    StrIndex = 0
                End If
            End If

            i += 1
        End While
        Get_Str_Name = Trim(Get_Str_Name)
    End Function
    '设置字符串名字
    '函数名称: Set_Str_Name(Int str_Num, String str, Byte Indata_fig)
    '函数功能: 设置ModConfig中的字符串配置值
    '入口参数：Int str_Num 设置字符串的起始配置地址 str 将要设置的字符串  Indata_fig 是否为接收的数据寄存器中的配置
    '是否加入一个关于参数
    '调用过程：确定要设置的字符串为中文或ANSI字符
    '          将将要设置的字符串转化为配置寄存器得对应值
    Sub Set_Str_Name(ByVal str_Num As Integer, ByVal str As String, Optional ByVal Indata_fig As Byte = 0)
        ' Encodes str into ten registers using the byte scheme Get_Str_Name decodes. NoNum (&H1FF,
        ' outside the byte range) marks an empty pending slot. Bytes are queued through Low_num,
        ' F_num and L_num and written two per register. The first byte goes in the low half, so a
        ' table reference can straddle two registers.
        Const NoNum As UInt16 = &H1FF
        Dim i As UInt16
        Dim single_str As String = ""
        Dim num As UInt16
        Dim Low_num As UInt16 = NoNum
        Dim F_num As UInt16 = NoNum
        Dim L_num As UInt16 = NoNum
        num = 0
        If Len(str) > 0 Then
            str = Trim(str)
            For i = 1 To Len(str)
                '如果是中文或ansi扩展码
                single_str = Mid(str, i, 1)
                ' A non-ASCII character found in StrWord (compared as text) becomes a lead byte
                ' ((pos − 1) >> 8) + 250 plus a low byte. For example, position 6 gives 250 and 5,
                ' written as &H05FA. A character that is not found becomes two spaces.
                If AscW(single_str) >= 128 Or AscW(single_str) < 0 Then
                    F_num = InStr(StrWord, single_str, CompareMethod.Text)
                    If F_num = 0 Then
                        F_num = &H20
                        L_num = &H20
                    Else
                        F_num = F_num - 1
                        L_num = F_num And &HFFS
                        F_num = (F_num >> 8) + 250
                    End If
                Else
                    F_num = AscW(single_str)
                    L_num = NoNum
                End If
                ' With no byte pending, this character's first byte becomes the register's low
                ' half, and its second byte, if any, moves up to wait for the high half.
                If Low_num = NoNum Then
                    Low_num = F_num
                    F_num = L_num
                    L_num = NoNum
                End If
                If NoNum <> F_num Then
                    ' In the tenth register, a high byte of 250 or more is written as a space.
                    If num = 9 Then
                        If F_num >= 250 Then F_num = &H20
                    End If
                    '如果是开机界面，则存在配置区
                    Select Case Indata_fig.ToString
                        Case "0"
                            InitConfig(str_Num + num) = (F_num << 8) + Low_num
                        Case "1"
                            ModConfig(str_Num + num) = (F_num << 8) + Low_num
                        Case Else
                            IndataConfig(str_Num + num) = (F_num << 8) + Low_num
                    End Select
                    '以上是赋值，以下是判断
                    If num >= 9 Then
                        Exit Sub
                    End If
                    Low_num = L_num
                    F_num = NoNum
                    L_num = NoNum
                    num += 1
                End If
            Next
            ' A pending byte stays as the low half of the next register; every remaining register
            ' through the tenth is padded with spaces (&H2020).
            If Low_num = NoNum Then Low_num = &H20           '如果只取到第一个数
            F_num = &H20
            L_num = &H20

            For i = num To 9
                '如果是开机界面，则存在配置区
                Select Case Indata_fig.ToString
                    Case "0"
                        InitConfig(str_Num + i) = (F_num << 8) + Low_num
                    Case "1"
                        ModConfig(str_Num + i) = (F_num << 8) + Low_num
                    Case Else
                        IndataConfig(str_Num + i) = (F_num << 8) + Low_num
                End Select

                Low_num = &H20
            Next
        Else
            ' An empty string clears all ten registers to two spaces each.
            For i = 0 To 9                     '如果为空（清空）
                '如果是开机界面，则存在配置区
                Select Case Indata_fig.ToString
                    Case "0"
                        InitConfig(str_Num + i) = &H2020
                    Case "1"
                        ModConfig(str_Num + i) = &H2020
                    Case Else
                        IndataConfig(str_Num + i) = &H2020
                End Select
            Next
        End If
    End Sub

    '字符在字库中是否存在
    '函数名称: Str_sd(byval Name_Costom as string，silent as boolean)
    '函数功能: 判断字符是否存在
    '入口参数：String 要判断的字符串  silent 不存在时是否显示
    '返回值  ：要显示的字符串
    Function Str_sd(ByVal Name_Costom As String, Optional ByVal Display_Bool As Boolean = True) As String
        ' Keeps ASCII characters and those found in StrWord, and drops the rest. Characters with
        ' AscW above 128 or negative must be in StrWord. Dropped characters are listed in one
        ' message when Display_Bool is True.
        Dim i As Integer
        Dim full_Str As String = ""
        Dim single_Str As String = ""
        Dim error_Str As String = ""
        For i = 1 To Len(Name_Costom)
            single_Str = Mid(Name_Costom, i, 1)
            If single_Str = "" Then
            ElseIf AscW(single_Str) < 0 Or AscW(single_Str) > 128 Then
                If InStr(StrWord, single_Str, CompareMethod.Text) = 0 Then
                    error_Str = error_Str + single_Str
                Else
                    full_Str += single_Str
                End If
            Else
                full_Str += single_Str
            End If
        Next i
        If Len(error_Str) > 0 And Display_Bool Then
            MsgBox(" <" + error_Str + ">" + Info(info_Text.字符不存在_请选用其它字符), MsgBoxStyle.Information)
        End If
        Return full_Str
    End Function
    Function Get_Sensor_DisData(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16) As String
        ' The sensor kind selects the units. &H7FFF and &H7FFE (&HFFFF for kinds 5–7) are shown as
        ' "+", "#" or "x" placeholders instead of a number; an unknown kind gives "".
        Select Case Config_Sensor_Num
            Case 2 '温度
                If Data_Num = &H7FFF Then
                    Return "++++°C,++++°F"
                ElseIf Data_Num = &H7FFE Then
                    Return "####°C,####°F"
                Else
                    ' Celsius is read as signed: &HFFF6 gives −10, and 32 + (−10) * 1.8 = 14, so
                    ' "-10°C,14°F".
                    Return CInt(Cint16(Data_Num)) & "°C," & Format(32 + Cint16(Data_Num) * 1.8, "###") & "°F"
                End If

            Case 1 '压力
                If Data_Num = &H7FFF Then
                    Return "++++kPa,++++Bar,++++Psi"
                ElseIf Data_Num = &H7FFE Then
                    Return "####kPa,####Bar,####Psi"
                Else
                    ' Raw kPa, with Bar at kPa / 100 and Psi at kPa * 0.145: 250 gives
                    ' "250kPa,2.50Bar,36.25Psi".
                    Return Data_Num & "kPa," & Format(Data_Num / 100, "0.00") & "Bar," & Format(Data_Num * 0.145, "0.00") & "Psi"
                End If
            Case 3 '百分比
                If Data_Num = &H7FFF Then
                    Return "++++%"
                ElseIf Data_Num = &H7FFE Then
                    Return "####%"
                Else
                    Return Data_Num & "%"
                End If
            Case 5 '打开关闭
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    Return Data_Num
                End If
            Case 6
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    ' One implied decimal: 123 gives "12.3"; kind 7 below uses two, so 123 gives
                    ' "1.23".
                    Return Format(Data_Num / 10, "#0.0")
                End If
            Case 7
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    Return Format(Data_Num / 100, "#0.00")
                End If
            Case Else
                Return ""
        End Select
    End Function
    '数字量输入名称获取
    '函数名称	Public Function Get_Input_String (Config_I0_Num as short,)
    '函数功能 ：获取开关输入名称
    '参数：as short 要获取的输入名称的汉字图片索引
    Public Function Get_Input_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        '        112-123,136,369...242   数字量的输入名字号保存到config的112号地址开始
        '136号地址保存到config寄存器的8号地址位置
        '136- 12 = 124   不需要配置的点的索引号从124开始存
        Try
            ' Only config indices 114 and 134 are handled, mapping to ModConfig(102) and
            ' ModConfig(108); any other index returns Nothing. When that register is 1, Dis_str is
            ' True and Config_string_define(Data_Num) is non-empty, the custom text is returned.
            ' Otherwise the register value indexes Inputs_C or Inputs_E. Any exception gives
            ' "Err".
            If Config_I0_Num = 114 Then
                If (ModConfig(Config_I0_Num - 12) = 1) And (Len(Config_string_define(Data_Num)) <> 0) And (Dis_str) Then
                    Return Config_string_define(Data_Num)
                Else
                    If Config_I0_Num = 114 Then Config_I0_Num = Config_I0_Num - 12
                    If InitValue(1) = 0 Then '0低位   '1 高位
                        Return Inputs_C(ModConfig(Config_I0_Num))
                    Else
                        Return Inputs_E(ModConfig(Config_I0_Num))
                    End If
                End If
            ElseIf Config_I0_Num = 134 Then
                If (ModConfig(Config_I0_Num - 26) = 1) And (Len(Config_string_define(Data_Num)) <> 0) And (Dis_str) Then
                    Return Config_string_define(Data_Num)
                Else
                    If Config_I0_Num = 134 Then Config_I0_Num = Config_I0_Num - 26
                    If InitValue(1) = 0 Then '0低位   '1 高位
                        Return Inputs_C(ModConfig(Config_I0_Num))
                    Else
                        Return Inputs_E(ModConfig(Config_I0_Num))
                    End If
                End If
            End If
        Catch ex As Exception
            Return "Err"
        End Try

    End Function
    Sub SetCombobox_DroplistWidth(ByVal Com As System.Windows.Forms.ComboBox)
        ' Widens the drop-down list to the widest trimmed item text. The scrollbar width is added
        ' when the items exceed MaxDropDownItems. The list is never narrowed below its current
        ' DropDownWidth.
        Dim DropDownWidth As Int16 = Com.DropDownWidth
        Dim CurrentStrDisWidth As Int16 = 0
        Dim cboFont As Font = Com.Font
        Dim cboGraphics As Graphics = Com.CreateGraphics()
        Dim iVerticalBarWidth As Integer = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Dim Str As String
        Try
            For Each Str In Com.Items
                If Not Str Is Nothing Then
                    Dim iItemTxtWid As SizeF = cboGraphics.MeasureString(Str.ToString.Trim, cboFont)
                    CurrentStrDisWidth = CInt(iItemTxtWid.Width + iVerticalBarWidth)
                    If DropDownWidth < CurrentStrDisWidth Then
                        DropDownWidth = CurrentStrDisWidth
                    End If
                End If
            Next
            ' If measuring throws, the Catch still applies the widest width found so far, and the
            ' Graphics object is disposed on both paths.
            Com.DropDownWidth = DropDownWidth
        Catch
            Com.DropDownWidth = DropDownWidth
        End Try
        cboGraphics.Dispose()
    End Sub
#End Region
End Module
