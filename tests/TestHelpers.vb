Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers every message box the program shows while it lives (Mono's MsgBox is a modal form),
''' and keeps the texts it answered.
''' </summary>
Friend Class MsgBoxAnswer
    Implements IDisposable
    Private WithEvents Poll As New Timer With {.Interval = 20}
    Private ReadOnly Answer As DialogResult
    Public ReadOnly Texts As New List(Of String)

    Public Sub New(Optional ByVal Answer As DialogResult = DialogResult.OK)
        Me.Answer = Answer
        Poll.Start()
    End Sub

    Private Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.Modal AndAlso f.GetType().Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None Then
                Texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Poll.Dispose()
    End Sub
End Class

''' <summary>
''' The program's shared state as Works leaves it, with the poll timer stopped so that only the
''' test drives Module_Main. The module stand-ins of tests/run.sh serve Port and USB.
''' </summary>
Friend Module TestState
    Public Const Port As String = "/tmp/ttyHMP300T"
    Public Const SilentPort As String = "/tmp/ttyHMP300TS"
    Public Const ModuleLog As String = "/tmp/hmp300-test-module.log"
    Public Const UsbLog As String = "/tmp/hmp300-test-usb.log"

    Public ReadOnly Property Main() As FrmMain
        Get
            Return HMP300.My.MyProject.Forms.FrmMain
        End Get
    End Property

    Public Sub Fresh(Optional ByVal Language As String = "0")
        HMP300.My.MySettings.Default.Languange = Language
        Works()
        StopPolling()
    End Sub

    ''' <summary>Stops the poll timer and clears what an earlier test left of a command.</summary>
    Private Sub StopPolling()
        Main.TmrMain.Enabled = False
        ComCmd = New Cmd()
        WorkNum = 0
        CancelFlag = 1
        ReadWriteFlag = 0
        Com_Err = False
        ComData_Err = False
    End Sub

    ''' <summary>Lets the program's message loop run for a while.</summary>
    Public Sub Pump(ByVal Milliseconds As Integer)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>Opens the main window as the start does, with the poll timer stopped.</summary>
    Public Sub ShowMain(Optional ByVal Language As String = "0")
        HMP300.My.MySettings.Default.Languange = Language
        Main.Show()
        StopPolling()
    End Sub

    ''' <summary>A module register, read through the program's own ReadWriteData.</summary>
    Public Function Register(ByVal Address As UShort) As UShort
        Assert.True(ReadWriteData(0, 3, Address, 1))
        Return InData(0)
    End Function

    Public Sub SetRegister(ByVal Address As UShort, ByVal Value As UShort)
        Assert.True(ReadWriteData(0, 6, Address, Value))
    End Sub

    ''' <summary>The lines a module stand-in printed since Mark was taken.</summary>
    Public Function LogSince(ByVal Log As String, ByVal Mark As Integer) As String()
        Return IO.File.ReadAllLines(Log).Skip(Mark).ToArray()
    End Function

    Public Function LogMark(ByVal Log As String) As Integer
        Return IO.File.ReadAllLines(Log).Length
    End Function
End Module
