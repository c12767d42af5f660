''' <summary>
''' Drives communication with the connected module over the serial port COM and keeps several
''' 315-word configuration arrays in step. InitConfig is the starting set, ModConfig holds the
''' values last read from the module, and IndataConfig holds the values to be written. Works sizes
''' the shared arrays, copies InitConfig into both working copies and enables the main timer.
''' Module_Main is a state machine keyed on WorkNum that runs one step per call: it opens the port,
''' probes the baud rate, polls live data and services the read, write, remote-control and JZ
''' requests flagged in ComCmd. WriteConfig sends only the words where IndataConfig differs from
''' ModConfig, and each successful read copies fresh data back so the two arrays agree again.
''' </summary>
Module MainF
    Public Sub Works()
        ' Each array is sized to its highest index: 315 configuration words (0 to 314), 9 bit
        ' words, 188 live-data words and 23 JZSJ words, matching the loops in Module_Main and
        ' WriteConfig.
        ReDim IndataConfig(314)
        ReDim ModConfig(314)
        ReDim BitData(8)
        ReDim RealTimeData(187)
        ReDim JZSJData(22)
        ReDim GetName(314)
        ReDim InitConfig(314)
        ReadInitValue()
        ReadWords()
        InitConfig_Init()
        AlarmName()
        ' Both working copies start equal to InitConfig, so WriteConfig finds no differing word
        ' until IndataConfig is edited or a read refreshes ModConfig.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)
        Config_To_String()
        ' CInt throws if InitValue(3) is not numeric. Only the five listed rates tick a menu item;
        ' any other rate leaves all five unchecked.
        COM.BaudRate = CInt(InitValue(3))
        COM.DataBits = 8
        COM.StopBits = IO.Ports.StopBits.Two
        FrmMain.ToolStripMenuItem1.Checked = False
        FrmMain.ToolStripMenuItem2.Checked = False
        FrmMain.ToolStripMenuItem3.Checked = False
        FrmMain.ToolStripMenuItem4.Checked = False
        FrmMain.ToolStripMenuItem5.Checked = False
        Select Case InitValue(3)
            Case "2400"
                FrmMain.ToolStripMenuItem1.Checked = True
            Case "4800"
                FrmMain.ToolStripMenuItem2.Checked = True
            Case "9600"
                FrmMain.ToolStripMenuItem3.Checked = True
            Case "19200"
                FrmMain.ToolStripMenuItem4.Checked = True
            Case "38400"
                FrmMain.ToolStripMenuItem5.Checked = True
        End Select
        FrmMain.TmrMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Inverse of Config_To_String: the two text settings pass through Str_sd and are handed to
    ''' Set_Str_Name with configuration indexes 155 and 165 before a write.
    ''' </summary>
    Public Sub String_To_IndataConfig()
        Config_string_define(0) = Str_sd(Config_string_define(0), False)
        Set_Str_Name(155, Config_string_define(0), 2)
        Config_string_define(1) = Str_sd(Config_string_define(1), False)
        Set_Str_Name(165, Config_string_define(1), 2)
    End Sub

    '根据ModConfig中相应的变量赋值相关字符型变量
    Public Sub Config_To_String(Optional ByVal Config_flag As Byte = 0)
        ' Config_flag is 0 by default, as in Works, and 1 after a successful read from the module.
        ' It is passed unchanged to Get_Str_Name.
        Config_string_define(0) = Get_Str_Name(155, Config_flag)
        Config_string_define(1) = Get_Str_Name(165, Config_flag)
    End Sub


    ''' <summary>
    ''' Returns False at once, without touching the port, while Com_Hold is set. On success the
    ''' freshly read InData becomes ModConfig, and the two text settings are rebuilt from it.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        ReadConfig = False
        If Com_Hold Then Exit Function
        ReadWriteFlag = ReadWriteSub.Read
        If Not ReadModConfig() Then
            MsgBox(Info(ParaSet.info_Text.读取数据失败), MsgBoxStyle.Critical)
        Else
            InData.CopyTo(ModConfig, 0)
            Config_To_String(1)
            ReadConfig = True
        End If

    End Function

    ''' <summary>
    ''' WriteConfig calls this first, so words 155 and 165 are taken from IndataConfig, the array
    ''' whose values are about to be written.
    ''' </summary>
    Private Sub Config_string_addr_init()
        Config_string_addr(0) = IndataConfig(155)
        Config_string_addr(1) = IndataConfig(165)

    End Sub

    ''' <summary>
    ''' Maps each index i to a register address by band and writes that word only when it differs.
    ''' For example, an index below CONFIG_PY1 goes to 1000 + i, so index 5 is written to 1005.
    ''' Returns True only when the progress bar reads 100 afterwards, which happens once the loop
    ''' reaches i = 314.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        Dim addr As UShort = 0
        Dim hx As Boolean = False
        WriteConfig = False
        Dim compare As Boolean = False

        If Com_Hold Then Exit Function
        If InitValue(0) = MODULE_STR Or InitValue(0) = MODULE_EX Then
            Config_string_addr_init() '字符数据的写入字地址
            Dim i As Integer
            ' 0 ~ 26 写单个数据 27 ~ 80 写多个数据 常规数据
            ' 81 ~ 96 写单个数据 97 ~ 130 写多个数据 遥测数据
            ' 131 ~ 142 写单个数据 143 ~ 154 写多个数据 报警数据
            ' 155 ~ 194写单个数据 遥信设置
            ' 195 ~ 314写多个数据 辅助设置
            For i = 0 To 314
                ' A zero CancelFlag ends the method at the next index, whether or not that word
                ' differs. Equal words are skipped but still advance the progress bar.
                If ModConfig(i) <> IndataConfig(i) And CancelFlag <> 0 Then
                    If i < CONFIG_PY1 Then
                        addr = 1000 + i
                    ElseIf i < CONFIG_PY2 Then
                        addr = 1200 + i - CONFIG_PY1
                    ElseIf i < CONFIG_PY3 Then
                        addr = 1100 + i - CONFIG_PY2
                    ElseIf i < CONFIG_PY5 Then
                        addr = 1400 + i - CONFIG_PY4
                        ' hx marks the word to be skipped. Here that happens when RealTimeData(73)
                        ' equals MODULE_TYPE, RealTimeData(74) is below 30 and i is above 126.
                        If RealTimeData(74) < 30 And RealTimeData(73) = MODULE_TYPE Then
                            If i > 126 Then
                                hx = True
                            End If
                        End If
                    ElseIf i < CONFIG_PY6 Then
                        addr = 1300 + i - CONFIG_PY5
                    ElseIf i < CONFIG_PY7 Then
                        addr = 1600 + i - CONFIG_PY6
                    ElseIf i < CONFIG_PY8 Then
                        addr = 3000 + i - CONFIG_PY7
                    ElseIf i < CONFIG_PY9 Then
                        addr = 4700 + i - CONFIG_PY8
                        ' Every word in this band is skipped for MODULE_TYPE modules whose
                        ' RealTimeData(74) is below 14.
                        If RealTimeData(74) < 14 And RealTimeData(73) = MODULE_TYPE Then
                            hx = True
                        End If

                    Else
                        ' Indexes at or beyond CONFIG_PY9 are never written.
                        hx = True
                    End If


                    If Not hx Then
                        If Not ReadWriteData(ModAddr, 6, addr, IndataConfig(i)) Then
                            If MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.Retry Then
                                ' Decrementing i makes Next return to the same index, so Retry
                                ' re-sends the same word. Cancel leaves the loop early, and the
                                ' bar stays below 100.
                                i -= 1
                            Else

                                Exit For
                            End If

                        End If
                    Else
                        ' Clearing hx here limits each skip to the single index that set it.
                        hx = False
                    End If

                ElseIf CancelFlag = 0 Then
                    compare = False
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.Button1.Visible = False
                    Exit Function

                End If
                ' Integer division maps i from 0 to 314 onto 30 to 100. For example, i = 157 gives
                ' 30 + 10990 \ 314 = 30 + 35 = 65.
                FrmMain.ToolStripProgressBar1.Value = 30 + i * 70 \ 314
            Next
        Else
        End If
        If FrmMain.ToolStripProgressBar1.Value = 100 Then
            compare = True
        End If
        FrmMain.ToolStripProgressBar1.Visible = False
        FrmMain.Button1.Visible = False
        Return compare
    End Function

    ''' <summary>
    ''' WorkNum is incremented first, so a step that sets it to 2 makes the next call run step 3,
    ''' and setting it to 0 restarts at step 1. Step 3 is the repeating poll. Each step moves on to
    ''' the following step only when that step's request flag is pending; otherwise it returns to
    ''' the poll.
    ''' </summary>
    Public Sub Module_Main()
        WorkNum = WorkNum + 1
        Select Case WorkNum
            Case 1
                ' Step 1 clears the request flags and arms the probe in step 2. The port is opened
                ' only while Com_Err is clear, and a failed open sends the next call back to step
                ' 1.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = True
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                If Not Com_Err Then
                    If Not OpenCom() Then
                        WorkNum = 0
                    End If
                End If
            Case 2
                If Not ComCmd.RModeConfig Then
                    Exit Select
                Else


                    Try
                        ' Tries 9600, then 19200, then 38400 baud, each with 8 data bits and two
                        ' stop bits. It stops at the first rate where a one-word read of register
                        ' 1000 succeeds, and InitValue(3) records the rate being tried. An
                        ' exception, such as a failed Open, abandons the remaining rates.
                        For m As Integer = 0 To 2
                            '关闭串口  
                            If COM.IsOpen Then COM.Close()

                            If m = 0 Then
                                COM.BaudRate = 9600
                                InitValue(3) = "9600"
                                COM.DataBits = 8
                                COM.StopBits = IO.Ports.StopBits.Two

                                COM.Open()
                                If (ReadWriteData(ModAddr, 3, 1000, 1)) Then Exit For
                            ElseIf m = 1 Then
                                COM.BaudRate = 19200
                                InitValue(3) = "19200"
                                COM.DataBits = 8
                                COM.StopBits = IO.Ports.StopBits.Two

                                COM.Open()
                                If (ReadWriteData(ModAddr, 3, 1000, 1)) Then Exit For
                            ElseIf m = 2 Then
                                COM.BaudRate = 38400
                                InitValue(3) = "38400"
                                COM.DataBits = 8
                                COM.StopBits = IO.Ports.StopBits.Two

                                COM.Open()
                                If (ReadWriteData(ModAddr, 3, 1000, 1)) Then Exit For
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                    ' The read is repeated at whatever rate was left set, and a failure sends the
                    ' next call to step 1. On success the module's configuration is loaded into
                    ' ModConfig, and step 3 follows.
                    If Not (ReadWriteData(ModAddr, 3, 1000, 1)) Then
                        WorkNum = 0
                    Else
                        If Not ReadModConfig() Then
                            WorkNum = 0
                        Else
                            InData.CopyTo(ModConfig, 0)
                            Config_To_String(1)
                        End If
                    End If

                End If

            Case 3
                ' RealData_PY1 words are read from address 0. The first 9 fill BitData and the
                ' first 188 fill RealTimeData; word 73 of RealTimeData selects InitValue(0) and
                ' the window title.
                If Not ReadWriteData(ModAddr, 3, 0, RealData_PY1) Then
                    WorkNum = 0
                Else
                    ReDim BitData(8)
                    For i As Integer = 0 To 8
                        BitData(i) = InData(i)
                    Next
                    For i As Integer = 0 To 187
                        RealTimeData(i) = InData(i)
                    Next
                    ContorlType = RealTimeData(73)
                    If RealTimeData(73) = MODULE_TYPE Then
                        InitValue(0) = MODULE_STR
                        FrmMain.Text = MODULE_STR & "  " & MODULE_VERSION
                    ElseIf RealTimeData(73) = MODULE_TYPE_EX Then
                        InitValue(0) = MODULE_EX
                        FrmMain.Text = MODULE_EX & "  " & MODULE_VERSION
                    End If
                    ' Only the tree nodes tagged &H120000 and &H121000 need the extra read from
                    ' register 9000, which is copied into the 23 JZSJData words.
                    Select Case Tag_treeview
                        Case &H110000
                        Case &H120000, &H121000
                            If Not ReadWriteData(ModAddr, 3, 9000, JZ_PY1) Then
                                WorkNum = 0
                            Else
                                For i As Integer = 0 To 22
                                    JZSJData(i) = InData(i)
                                Next

                            End If
                        Case Else

                    End Select
                    ' A failed JZ read has already set WorkNum to 0, and this check keeps that
                    ' restart. Otherwise the poll repeats unless a remote command is pending.
                    If WorkNum = 3 And ComCmd.RemoteControl = 0 Then WorkNum = 2
                End If

            Case 4
                If ComCmd.RemoteControl = 0 Then
                    WorkNum = 2
                Else
                    ' ComCmd.RemoteControl is 1-based, so a value of 3 writes to address 2. The
                    ' value written is 0 while RemoteContorlFlag is 0, and &HFF00 otherwise.
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0) Then
                            WorkNum = 0
                            Exit Select
                        End If
                    Else
                        If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00) Then
                            WorkNum = 0
                            Exit Select
                        End If
                    End If
                    ' Reached only after a successful write. Clearing RemoteControl stops step 3
                    ' from routing here again.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                    If WorkNum = 4 And Not ComCmd.RConfig Then WorkNum = 2
                End If

            Case 5
                If ComCmd.RConfig = False Then
                    WorkNum = 2
                Else
                    '更新变量都置1，第一次读数据完成以后置0
                    Display_Output_Costom = True
                    ContorlType = RealTimeData(73)
                    ' For MODULE_STR modules whose RealTimeData(73) is below 20, InitConfig words
                    ' 72 to 80 get fixed values; below 18, words 113 to 126 are also zeroed. Each
                    ' block then replaces InData with a fresh 315-word copy of InitConfig before
                    ' ReadConfig runs.
                    If InitValue(0) = MODULE_STR And RealTimeData(73) < 20 Then
                        ReDim InData(314)
                        InitConfig(72) = 0
                        InitConfig(74) = 5
                        InitConfig(73) = 100
                        InitConfig(75) = 0
                        InitConfig(77) = 3
                        InitConfig(76) = 105
                        InitConfig(78) = 0
                        InitConfig(80) = 2
                        InitConfig(79) = 110
                        InitConfig.CopyTo(InData, 0)
                    End If
                    If InitValue(0) = MODULE_STR And RealTimeData(73) < 18 Then
                        ReDim InData(314)
                        InitConfig(113) = 0
                        InitConfig(114) = 0
                        InitConfig(115) = 0
                        InitConfig(116) = 0
                        InitConfig(117) = 0
                        InitConfig(118) = 0
                        InitConfig(119) = 0
                        InitConfig(120) = 0
                        InitConfig(121) = 0
                        InitConfig(122) = 0
                        InitConfig(123) = 0
                        InitConfig(124) = 0
                        InitConfig(125) = 0
                        InitConfig(126) = 0
                        InitConfig.CopyTo(InData, 0)
                    End If

                    If ReadConfig() Then
                        FrmMain.ToolStripProgressBar1.Value = 100
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.ToolStripProgressBar1.Value = 0
                        ' ReadConfig has already copied InData to ModConfig, so both working
                        ' copies now match and a later write sends nothing until values are
                        ' edited.
                        InData.CopyTo(IndataConfig, 0)
                        ReadWriteFlag = ReadWriteSub.Read
                        FrmMain.fr.Enabled = False
                        FrmMain.fr.Enabled = True
                        FrmMain.TreeLanguage()
                        FrmMain.TreeView1.Nodes(0).Expand()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes(0)
                        ' An InitValue(1) of 1 selects the English captions here and in the rest
                        ' of this step.
                        FrmMain.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Current Module:", "当前模块：")
                        FrmMain.ToolStripLabel4.Visible = True
                        ' For models other than MODULE_STR, the HSM300 menu item is checked and
                        ' then clicked, so its handler runs.
                        If InitValue(0) <> MODULE_STR Then
                            FrmMain.HSM300MenuItem.Checked = True
                            FrmMain.RPU560MenuItem.Checked = False
                            FrmMain.HSM300MenuItem.PerformClick()

                        End If
                        If RealTimeData(73) = MODULE_TYPE Then
                            InitValue(0) = MODULE_STR
                            FrmMain.Text = MODULE_STR & "  " & MODULE_VERSION
                        ElseIf RealTimeData(73) = MODULE_TYPE_EX Then
                            InitValue(0) = MODULE_EX
                            FrmMain.Text = MODULE_EX & "  " & MODULE_VERSION
                        End If
                        If RealTimeData(73) = MODULE_TYPE Then
                            FrmMain.ToolStripTextBox4.Text = IIf(InitValue(1) = 1, "HMP300-2 Module", "HMP300-2模块")
                        ElseIf RealTimeData(73) = MODULE_TYPE_EX Then
                            FrmMain.ToolStripTextBox4.Text = IIf(InitValue(1) = 1, "JNPDJCA/JNPDJCB", "JNPDJCA/JNPDJCB")
                        End If

                        FrmMain.ToolStripTextBox4.Visible = True
                        MsgBox(Info(ParaSet.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Else
                        MsgBox(Info(ParaSet.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    End If

                    ' Both values are reset whether or not the read worked, so a failed read is
                    ' not repeated by this step.
                    ComCmd.RConfig = False
                    Display_Output_Costom = False
                    If WorkNum = 5 And ComCmd.WConfig = False Then WorkNum = 2
                End If
            Case 6
                If ComCmd.WConfig = False Then
                    WorkNum = 2
                Else
                    ' Only OperatePower values 0 to 5 may write. Any other value shows the
                    ' permission message and hides the progress controls.
                    If OperatePower = 0 Or OperatePower = 3 Or OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then
                        FrmMain.ToolStripProgressBar1.Value = 0
                        FrmMain.ToolStripProgressBar1.Visible = True
                        FrmMain.Button1.Text = IIf(InitValue(1) = 1, "Cancel", "取消")
                        FrmMain.Button1.Visible = True
                        ReadWriteFlag = ReadWriteSub.write
                        FrmMain.fr.Enabled = False
                        FrmMain.fr.Enabled = True
                        ' Text settings go through Set_Str_Name before WriteConfig compares the
                        ' arrays. After a successful write, the module is read back so that
                        ' ModConfig holds what the module now reports.
                        String_To_IndataConfig()
                        If WriteConfig() Then
                            If ReadModConfig() = False Then
                            Else
                                InData.CopyTo(ModConfig, 0)
                                Config_To_String(1)
                            End If
                            MsgBox(Info(ParaSet.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        Else
                            MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        End If
                    Else
                        MsgBox(Info(ParaSet.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        FrmMain.ToolStripProgressBar1.Value = 0
                    End If

                    ' CancelFlag returns to 1 after every write attempt, so a cancel affects only
                    ' the write in progress.
                    CancelFlag = 1
                    ComCmd.WConfig = False
                    If WorkNum = 6 And ComCmd.ReadEventLog = False Then WorkNum = 2
                End If

            Case 9
                If ComCmd.WriteJZData = 0 Then
                    WorkNum = 2
                Else
                    ' The same OperatePower rule of 0 to 5 applies; for any other value the
                    ' request is simply dropped.
                    If OperatePower = 0 Or OperatePower = 2 Or OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then

                        For j As Integer = 0 To JZDataBuf.Length - 1
                            ' Words go to device address 0 rather than ModAddr, one register each,
                            ' starting at the low 16 bits of WriteJZData. For example, 70000 And
                            ' 65535 gives 4464, so JZDataBuf(0) goes to 4464 and JZDataBuf(1) to
                            ' 4465.
                            If Not ReadWriteData(0, 6, (ComCmd.WriteJZData And 65535) + j, JZDataBuf(j)) Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit For
                            End If
                        Next
                    End If
                    ComCmd.WriteJZData = 0
                    If WorkNum = 9 Then WorkNum = 2
                End If
            ' Any other value, including 7 and 8, sets WorkNum to 1, so the next call runs step 2.
            Case Else
                WorkNum = 1
        End Select


    End Sub

End Module
