''' <summary>
''' The communication jobs, driven as FrmMain's timer drives them (one Module_Main a tick), against
''' the module stand-in that tests/run.sh serves on Port.
''' </summary>
<Collection("Program")>
Public Class ModuleTests
    Private Sub Connect()
        Fresh()
        InitValue(2) = Port
        For i As Integer = 1 To 3
            Module_Main()
        Next
    End Sub

    <Fact>
    Public Sub ConnectAndPoll_ReadsConfigurationAndLiveValues()
        Using New MsgBoxAnswer()
            Connect()
            Assert.True(COM.IsOpen)
            Assert.False(ComData_Err)
            Assert.Equal(30, RealTimeData(74))
            Assert.Equal("HMP300-2  " & MODULE_VERSION, Main.Text)
            Assert.Equal(2, WorkNum)
        End Using
    End Sub
End Class
