''' <summary>
''' Covers the start-up path and the shared tables it builds. This includes the main window with its
''' settings, menus, page tree and first page. It also covers the settings round trip through
''' SaveConfig and ReadInitValue, and the alarm name and type tables.
''' </summary>
<Collection("Program")>
Public Class StartTests
    <Fact>
    Public Sub Start_ShowsMainWindowWithWorksDoneAndTheVoltagePage()
        ' The settings are set before ShowMain so that the start reads them into InitValue.
        HMP300.My.MySettings.Default.Bit = "19200"
        HMP300.My.MySettings.Default.COM = Port
        Using New MsgBoxAnswer()
            ShowMain()
            ' Upper bounds of 314 and 187 mean 315 configuration slots and 188 live values.
            Assert.Equal(314, IndataConfig.GetUpperBound(0))
            Assert.Equal(187, RealTimeData.GetUpperBound(0))
            Assert.Equal(Port, InitValue(2))
            Assert.Equal("19200", InitValue(3))
            ' These menu checks follow the language setting, which ShowMain sets to "0".
            Assert.True(Main.ToolStripMenuItem4.Checked)
            Assert.False(Main.ToolStripMenuItem3.Checked)
            Assert.Equal(5, Main.TreeView1.Nodes(0).Nodes.Count)
            Assert.IsType(Of Frm_Volt)(Main.fr)
            Assert.True(Main.fr.MdiParent Is Main)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SaveConfig_ValuesComeBackThroughReadInitValue()
        Dim Settings = HMP300.My.MySettings.Default
        InitValue(1) = "1" : InitValue(2) = "COM7" : InitValue(3) = "38400"
        SaveConfig()
        ' Reload reads the stored settings again, and clearing the slots proves that ReadInitValue
        ' refills them.
        Settings.Reload()
        InitValue(1) = Nothing : InitValue(2) = Nothing : InitValue(3) = Nothing
        ReadInitValue()
        Assert.Equal({"1", "COM7", "38400"}, {InitValue(1), InitValue(2), InitValue(3)})
        ' Empty settings give the defaults.
        Settings.Languange = "" : Settings.COM = "" : Settings.Bit = ""
        ReadInitValue()
        Assert.Equal({"0", "COM1", "9600"}, {InitValue(1), InitValue(2), InitValue(3)})
    End Sub

    <Fact>
    Public Sub AlarmName_ChineseFromJianKongAndEnglishAtTheSameSlots()
        Fresh()
        InitValue(1) = "0"
        AlarmName()
        Assert.Equal("过压跳闸报警", GetActionName(16))
        Assert.Equal("过压警告报警", GetActionName(32))
        Assert.Equal("电流L3分次谐波越限", GetActionName(59))
        Assert.Equal("输入口2", GetActionName(81))
        Assert.Equal("输出口4", GetActionName(99))
        Assert.Equal("保留", GetActionName(128))
        ' Slots without a name give Nothing: slot 45 in both languages, and slot 128 only in
        ' English.
        Assert.Null(GetActionName(45))
        InitValue(1) = "1"
        AlarmName()
        Assert.Equal({"Over Volt Trip", "Over Volt Warn", "Current. L3 THi Over", "Input 2", "Output 4"},
                     {GetActionName(16), GetActionName(32), GetActionName(59), GetActionName(81), GetActionName(99)})
        Assert.Null(GetActionName(128))
        InitValue(1) = "0"
    End Sub

    <Fact>
    Public Sub HGM_Action_Init_GivesEachRangeItsType()
        HGM_Action_Init()
        Dim Expected As New Dictionary(Of Integer, GetAlarmType) From {
            {0, GetAlarmType.Warn}, {15, GetAlarmType.Warn}, {16, GetAlarmType.Trip}, {31, GetAlarmType.Trip},
            {32, GetAlarmType.Trip_and_Stop}, {63, GetAlarmType.Trip_and_Stop}, {64, GetAlarmType.Warn}, {143, GetAlarmType.Warn}}
        ' Only the ends of each range are checked: 0–15 and 64–143 warn, 16–31 trip, and 32–63
        ' trip and stop, each stored as the enum's number in text.
        For Each Slot In Expected
            Assert.Equal(CInt(Slot.Value).ToString(), ActionType(Slot.Key))
        Next
        Assert.Equal("Warn", AlarmType_E(GetAlarmType.Warn))
        Assert.Equal("跳闸停机", AlarmType_C(GetAlarmType.Trip_and_Stop))
    End Sub
End Class
