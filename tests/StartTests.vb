<Collection("Program")>
Public Class StartTests
    <Fact>
    Public Sub Start_ShowsMainWindowWithWorksDone()
        HMP300.My.MySettings.Default.Bit = "19200"
        HMP300.My.MySettings.Default.COM = Port
        HMP300.My.MySettings.Default.Languange = "0"
        Using New MsgBoxAnswer()
            Main.Show()
            Main.TmrMain.Enabled = False
            Assert.Equal(314, IndataConfig.GetUpperBound(0))
            Assert.Equal(187, RealTimeData.GetUpperBound(0))
            Assert.Equal(Port, InitValue(2))
            Assert.Equal("19200", InitValue(3))
            Assert.True(Main.ToolStripMenuItem4.Checked)
            Assert.False(Main.ToolStripMenuItem3.Checked)
            Assert.IsType(Of Frm_Volt)(Main.fr)
            Main.Close()
        End Using
    End Sub
End Class
