''' <summary>
''' The communication jobs, driven as FrmMain's timer drives them (one Module_Main a tick), against
''' the module stand-ins that tests/run.sh serves.
''' </summary>
<Collection("Program")>
Public Class ModuleTests
    ''' <summary>Steps 1 to 3 against Port with the main window open, as after the start.</summary>
    Private Sub Connect()
        ' ShowMain stops the poll timer, so only the three calls below run, and step 1 opens the
        ' port set here.
        ShowMain()
        InitValue(2) = Port
        For i As Integer = 1 To 3
            Module_Main()
        Next
        Assert.Equal(2, WorkNum)
    End Sub

    ''' <summary>Read Config as the button asks for it: step 5 on the next poll.</summary>
    Private Sub ReadConfiguration()
        ComCmd.RConfig = True
        ' WorkNum sits one below the step to run, so this call runs step 5, the configuration
        ' read.
        WorkNum = 4
        Module_Main()
    End Sub

    <Fact>
    Public Sub ConnectAndPoll_FillsConfigurationLiveValuesAndTitle()
        Using New MsgBoxAnswer()
            ShowMain()
            InitValue(2) = Port
            ' The first call only opens the port; the next copies register 1001 into ModConfig(1),
            ' and the third reads live values such as register 150.
            Module_Main()
            Assert.True(COM.IsOpen)
            SetRegister(1001, 415)
            SetRegister(150, 77)
            Module_Main()
            Assert.Equal(415, ModConfig(1))
            Assert.Equal("9600", InitValue(3))
            Module_Main()
            Assert.Equal(77, RealTimeData(150))
            Assert.Equal(30, RealTimeData(74))
            ' The title follows register 73: at 0 it carries the HMP300-2 name, and at 360 it
            ' carries the other name after two more calls.
            Assert.StartsWith("HMP300-2  " & MODULE_VERSION, Main.Text)
            SetRegister(73, 360)
            Module_Main()
            Module_Main()
            Assert.StartsWith("JNPDJCA/JNPDJCB  " & MODULE_VERSION, Main.Text)
            SetRegister(73, 0)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReadConfiguration_ReachesIndataConfigAndThePage()
        Using Boxes As New MsgBoxAnswer()
            Connect()
            SetRegister(1001, 420)
            ReadConfiguration()
            Assert.Equal(420, IndataConfig(1))
            Assert.Equal(420, CType(Main.fr, Frm_Volt).MyControl1.CTrackValue)
            Assert.Contains(Info(ParaSet.info_Text.读取配置完成), Boxes.Texts)
            Assert.True(Main.ToolStripTextBox4.Visible)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WriteConfiguration_SendsOnlyChangedSlots()
        Using Boxes As New MsgBoxAnswer()
            Connect()
            SetRegister(1001, 400)
            ReadConfiguration()
            CType(Main.fr, Frm_Volt).MyControl1.CTrackValue = 430
            ' LogMark counts the log's lines now, so LogSince sees only this write; since slot 1
            ' alone differs from what was read, one register is sent.
            Dim Mark As Integer = LogMark(ModuleLog)
            ComCmd.WConfig = True
            WorkNum = 5
            Module_Main()
            Assert.Contains(Info(ParaSet.info_Text.模块配置写入完成), Boxes.Texts)
            Assert.Equal({"0: write 1001 = 430"}, LogSince(ModuleLog, Mark).Where(Function(l) l.Contains("write")))
            Assert.Equal(430, Register(1001))
            Assert.Equal(430, ModConfig(1))
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WriteConfig_FirmwareLevelRules()
        Using New MsgBoxAnswer()
            Connect()
            SetRegister(1429, 0)
            SetRegister(1430, 0)
            SetRegister(4705, 0)
            ModConfig(126) = 0 : ModConfig(127) = 0 : ModConfig(200) = 0
            ' After this copy only slots 126, 127 and 200 differ, and they map to registers 1429,
            ' 1430 and 4705.
            ModConfig.CopyTo(IndataConfig, 0)
            IndataConfig(126) = 6 : IndataConfig(127) = 7 : IndataConfig(200) = 8
            RealTimeData(73) = 0
            RealTimeData(74) = 20
            ' With live value 73 at 0 and 74 at 20, slots 126 and 200 are sent but slot 127 is
            ' held back.
            Assert.True(WriteConfig())
            Assert.Equal(6, Register(1429))
            Assert.Equal(0, Register(1430))
            Assert.Equal(8, Register(4705))
            ' Register 4705 is cleared so that a skipped write shows as 0: with 74 at 13, slot 200
            ' is held back.
            SetRegister(4705, 0)
            RealTimeData(74) = 13
            WriteConfig()
            Assert.Equal(0, Register(4705))
            ' Live value 73 at 360 sends slot 127, and slot 200 as well even though 74 is still
            ' 13.
            RealTimeData(73) = 360
            WriteConfig()
            Assert.Equal(7, Register(1430))
            Assert.Equal(8, Register(4705))
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CancelledWrite_LeavesTheModuleAlone()
        Using Boxes As New MsgBoxAnswer()
            Connect()
            SetRegister(1001, 400)
            ModConfig.CopyTo(IndataConfig, 0)
            ModConfig(1) = 400
            IndataConfig(1) = 450
            ' CancelFlag 0 makes WriteConfig refuse, leaving register 1001 at 400 although slot 1
            ' asks for 450; the write step then reports failure and sets CancelFlag back to 1.
            CancelFlag = 0
            Assert.False(WriteConfig())
            Assert.Equal(400, Register(1001))
            ComCmd.WConfig = True
            WorkNum = 5
            Module_Main()
            Assert.Contains(Info(ParaSet.info_Text.写入数据失败), Boxes.Texts)
            Assert.Equal(400, Register(1001))
            Assert.Equal(1, CancelFlag)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RemoteCommand_WritesCoilOneBelowTheCommand()
        Using New MsgBoxAnswer()
            Connect()
            Dim Mark As Integer = LogMark(ModuleLog)
            ComCmd.RemoteControl = 3
            Module_Main()
            Assert.Equal(3, WorkNum)
            Module_Main()
            Assert.Equal(0, ComCmd.RemoteControl)
            Assert.Equal(2, WorkNum)
            ' RemoteContorlFlag picks the coil value, 1 for 0xff00 and 0 for 0x0000; StopPolling
            ' does not reset it, hence the restore to 1.
            RemoteContorlFlag = 0
            ComCmd.RemoteControl = 5
            Module_Main()
            Module_Main()
            RemoteContorlFlag = 1
            Dim Coils = LogSince(ModuleLog, Mark).Where(Function(l) l.Contains("coil")).ToArray()
            ' Each coil is one below its command: command 3 writes coil 2, and command 5 writes
            ' coil 4.
            Assert.Equal({"0: coil 2 = 0xff00", "0: coil 4 = 0x0000"}, Coils)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CalibrationWrite_UsesConsecutiveRegistersAtAddressZero()
        Using New MsgBoxAnswer()
            Connect()
            ' Despite ModAddr 5, every write is expected at address 0, the log's "0:" prefix;
            ' ModAddr is reset afterwards because StopPolling leaves it alone.
            ModAddr = 5
            Dim Mark As Integer = LogMark(ModuleLog)
            JZDataBuf = New UShort() {11, 12, 13}
            ComCmd.WriteJZData = &H12328 ' the low 16 bits are 9000
            WorkNum = 8
            Module_Main()
            ModAddr = 0
            Assert.Equal(0UI, ComCmd.WriteJZData)
            Assert.Equal(2, WorkNum)
            ' The three buffer words go one per register, in order, to 9000, 9001 and 9002.
            Assert.Equal({"0: write 9000 = 11", "0: write 9001 = 12", "0: write 9002 = 13"}, LogSince(ModuleLog, Mark))
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SilentLine_SetsComDataErrAndRestartsAtStepOne()
        Using New MsgBoxAnswer()
            ShowMain()
            InitValue(2) = SilentPort
            Module_Main()
            Assert.True(COM.IsOpen)
            ' The port opens, but the second call's read is expected to fail, set ComData_Err and
            ' send WorkNum to 0, so the next call restarts at step 1.
            Module_Main()
            Assert.True(ComData_Err)
            Assert.Equal(0, WorkNum)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Usb_ReadsLiveValuesInPartsOf93()
        Using New MsgBoxAnswer()
            ShowMain()
            InitValue(2) = "USB"
            Module_Main()
            Assert.True(USB_Com)
            SetRegister(150, 66)
            Dim Mark As Integer = LogMark(UsbLog)
            WorkNum = 2
            Module_Main()
            Assert.Equal(66, RealTimeData(150))
            Dim Reads = LogSince(UsbLog, Mark).Select(Function(l) l.Substring(l.IndexOf(":") + 2)).ToArray()
            ' The 188 live registers, RealTimeData 0 to 187, are read as 93 + 93 + 2, starting at
            ' 0, 93 and 186.
            Assert.Equal({"read 0 count 93", "read 93 count 93", "read 186 count 2"}, Reads)
            Main.Close()
        End Using
    End Sub
End Class
