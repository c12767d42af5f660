''' <summary>
''' Drives FrmMain through its own controls and checks the shared state its handlers write: the page
''' the tree swaps in, the baud rate, module and port choices, the language switch and the read,
''' write and cancel commands. Each test opens the window with ShowMain inside a MsgBoxAnswer scope
''' that answers the confirmation boxes with the given result, and closes it at the end. The Program
''' collection makes xUnit run these tests one after another together with HelperTests, since all of
''' them touch the same module-level variables.
''' </summary>
<Collection("Program")>
Public Class FrmMainTests
    <Fact>
    Public Sub TreeClick_SwapsThePageAndThePageLeftStoresItsValues()
        Using New MsgBoxAnswer()
            ShowMain()
            Dim Volt = CType(Main.fr, Frm_Volt)
            ' Set before leaving the page; closing the voltage page is what copies 415 into
            ' IndataConfig(1).
            Volt.MyControl1.CTrackValue = 415
            ' Child 1 carries tag &H102000 and child 4 tag &H105000, so ShowPage builds
            ' Frm_Current and then Frm_BitBo.
            Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0).Nodes(1)
            Assert.IsType(Of Frm_Current)(Main.fr)
            Assert.True(Volt.IsDisposed)
            Assert.Equal(415, IndataConfig(1))
            Assert.Equal(&H102000, Tag_treeview)
            Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0).Nodes(4)
            Assert.IsType(Of Frm_BitBo)(Main.fr)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BaudItem_TicksAloneAndIsSaved()
        Using New MsgBoxAnswer()
            ShowMain()
            ' Item 4's text is the rate: the click unchecks the other items, sets COM.BaudRate
            ' from that text and saves; Reload rereads the stored settings to prove the save.
            Main.ToolStripMenuItem4.PerformClick()
            Assert.Equal({False, False, False, True, False},
                         {Main.ToolStripMenuItem1.Checked, Main.ToolStripMenuItem2.Checked, Main.ToolStripMenuItem3.Checked, Main.ToolStripMenuItem4.Checked, Main.ToolStripMenuItem5.Checked})
            Assert.Equal(19200, COM.BaudRate)
            HMP300.My.MySettings.Default.Reload()
            Assert.Equal("19200", HMP300.My.MySettings.Default.Bit)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ModuleItem_TicksAloneAndSetsTheModule()
        Using New MsgBoxAnswer()
            ShowMain()
            Main.HSM300MenuItem.PerformClick()
            Assert.True(Main.HSM300MenuItem.Checked)
            Assert.False(Main.RPU560MenuItem.Checked)
            Assert.Equal(MODULE_EX, InitValue(0))
            Main.RPU560MenuItem.PerformClick()
            Assert.Equal(MODULE_STR, InitValue(0))
            Assert.False(Main.HSM300MenuItem.Checked)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PortBox_SetsThePortClearsComErrAndSaves()
        Using New MsgBoxAnswer()
            ShowMain()
            Com_Err = True
            WorkNum = 3
            ' Setting SelectedItem raises SelectedIndexChanged, which runs SetPort.
            Main.PortComboBox.SelectedItem = "USB"
            Assert.Equal("USB", InitValue(2))
            Assert.False(Com_Err)
            Assert.Equal(0, WorkNum)
            HMP300.My.MySettings.Default.Reload()
            Assert.Equal("USB", HMP300.My.MySettings.Default.COM)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EnglishItem_SwitchesTheTreeAndThePageCaptions()
        Using New MsgBoxAnswer()
            ShowMain()
            Main.EnglishMenuItem.PerformClick()
            Assert.Equal("1", InitValue(1))
            Assert.Equal("Voltage", Main.TreeView1.Nodes(0).Nodes(0).Text)
            Assert.Equal("Read Config", Main.ReadButton.Text)
            Assert.Equal("Over Voltage Warn", CType(Main.fr, Frm_Volt).CheckBox101.Text)
            Assert.Equal("Over Volt Trip", GetActionName(16))
            Main.ChineseMenuItem.PerformClick()
            Assert.Equal("电压保护", Main.TreeView1.Nodes(0).Nodes(0).Text)
            Assert.Equal("过压警告", CType(Main.fr, Frm_Volt).CheckBox101.Text)
            HMP300.My.MySettings.Default.Reload()
            Assert.Equal("0", HMP300.My.MySettings.Default.Languange)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReadAndWrite_SetTheCommandAndTheStep()
        ' With No the write is refused and WConfig stays false; Read asks nothing, so it sets step
        ' 4 regardless.
        Using New MsgBoxAnswer(DialogResult.No)
            ShowMain()
            Main.WriteButton.PerformClick()
            Assert.False(ComCmd.WConfig)
            Main.ReadButton.PerformClick()
            Assert.True(ComCmd.RConfig)
            Assert.Equal(4, WorkNum)
        End Using
        Using New MsgBoxAnswer(DialogResult.Yes)
            Main.WriteButton.PerformClick()
            Assert.True(ComCmd.WConfig)
            Assert.Equal(5, WorkNum)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CancelButton_StopsTheWriteOnlyAfterYes()
        Using New MsgBoxAnswer(DialogResult.No)
            ShowMain()
            Main.Button1.Visible = True ' as step 6 shows it during a write
            Main.Button1.PerformClick()
            ' Answering No leaves CancelFlag at 1; only Yes clears it to 0, after exactly one box.
            Assert.Equal(1, CancelFlag)
        End Using
        Using Boxes As New MsgBoxAnswer(DialogResult.Yes)
            Main.Button1.PerformClick()
            Assert.Equal(0, CancelFlag)
            Assert.Equal({Info(ParaSet.info_Text.确定要取消)}, Boxes.Texts)
            ' Put back to 1 so later tests start from the value the No case found.
            CancelFlag = 1
            Main.Close()
        End Using
    End Sub
End Class
