''' <summary>
''' The main window: an MDI container with the page tree on the left and the page shown (fr) beside
''' it. Its timer drives Module_Main, which talks to the module.
''' </summary>
Public Class FrmMain
    ''' <summary>
    ''' The page shown. Showing another page closes this one, whose FormClosed stores its values.
    ''' </summary>
    Public fr As Form
    ' Module_Main pumps messages while it waits for the module, so a tick must not start it again.
    Private Polling As Boolean

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Works()
        Me.Text = InitValue(0) & "  " & MODULE_VERSION
        PortComboBox.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        PortComboBox.Items.Add("USB")
        PortComboBox.Text = InitValue(2)
        TreeView1.Nodes.Add(New TreeNode() With {.Tag = &H100000})
        For Each PageTag As Integer In New Integer() {&H101000, &H102000, &H103000, &H104000, &H105000}
            TreeView1.Nodes(0).Nodes.Add(New TreeNode() With {.Tag = PageTag})
        Next
        TreeLanguage()
        TreeView1.ExpandAll()
        TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub

    ''' <summary>
    ''' Writes the tree's node texts and the window's captions in the language of InitValue(1).
    ''' </summary>
    Public Sub TreeLanguage()
        Dim English As Boolean = (InitValue(1) = 1)
        Dim Names() As String = IIf(English, New String() {"Settings", "Voltage", "Current", "Frequency", "Non Essential Loads", "Harmonics"}, _
                                             New String() {"参数设置", "电压保护", "电流保护", "频率保护", "非重要负载", "谐波监测"})
        TreeView1.Nodes(0).Text = Names(0)
        For i As Integer = 0 To TreeView1.Nodes(0).Nodes.Count - 1
            TreeView1.Nodes(0).Nodes(i).Text = Names(i + 1)
        Next
        SpeedMenuItem.Text = IIf(English, "Baud Rate", "波特率")
        ModuleMenuItem.Text = IIf(English, "Module", "模块")
        LanguageMenuItem.Text = IIf(English, "Language", "语言")
        ReadButton.Text = IIf(English, "Read Config", "读取配置")
        WriteButton.Text = IIf(English, "Write Config", "写入配置")
        PortLabel.Text = IIf(English, "Port:", "端口：")
        ToolStripLabel4.Text = IIf(English, "Current Module:", "当前模块：")
        Button1.Text = IIf(English, "Cancel", "取消")
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Tag_treeview = e.Node.Tag
        ShowPage()
    End Sub

    ''' <summary>
    ''' Shows the page of Tag_treeview in place of fr; the root shows the voltage page.
    ''' </summary>
    Private Sub ShowPage()
        If fr IsNot Nothing Then fr.Close()
        Select Case Tag_treeview
            Case &H102000
                fr = New Frm_Current
            Case &H103000
                fr = New Frm_Freq
            Case &H104000
                fr = New Frm_NonEssential
            Case &H105000
                fr = New Frm_BitBo
            Case Else
                fr = New Frm_Volt
        End Select
        fr.MdiParent = Me
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Private Sub TmrMain_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        If Polling Then Exit Sub
        Polling = True
        Try
            Module_Main()
        Finally
            Polling = False
        End Try
    End Sub

    Private Sub ReadButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReadButton.Click
        ComCmd.RConfig = True
        WorkNum = 4
    End Sub

    Private Sub WriteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteButton.Click
        If MsgBox(Info(ParaSet.info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.YesNo + MsgBoxStyle.Question, Info(ParaSet.info_Text.提示)) = MsgBoxResult.Yes Then
            ComCmd.WConfig = True
            WorkNum = 5
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MsgBox(Info(ParaSet.info_Text.确定要取消), MsgBoxStyle.YesNo + MsgBoxStyle.Question, Info(ParaSet.info_Text.提示)) = MsgBoxResult.Yes Then
            CancelFlag = 0
        End If
    End Sub

    Private Sub SpeedMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click
        For Each Item As ToolStripMenuItem In SpeedMenuItem.DropDownItems
            Item.Checked = (Item Is sender)
        Next
        InitValue(3) = CType(sender, ToolStripMenuItem).Text
        COM.BaudRate = CInt(InitValue(3))
        SaveConfig()
    End Sub

    Private Sub ModuleMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HSM300MenuItem.Click, RPU560MenuItem.Click
        HSM300MenuItem.Checked = (sender Is HSM300MenuItem)
        RPU560MenuItem.Checked = (sender Is RPU560MenuItem)
        InitValue(0) = IIf(sender Is HSM300MenuItem, MODULE_EX, MODULE_STR)
    End Sub

    Private Sub PortComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PortComboBox.SelectedIndexChanged
        SetPort()
    End Sub

    Private Sub PortComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PortComboBox.KeyDown
        If e.KeyCode = Keys.Enter Then SetPort()
    End Sub

    ''' <summary>
    ''' Takes the port box's text as the port and starts the poll again from step 1.
    ''' </summary>
    Private Sub SetPort()
        InitValue(2) = PortComboBox.Text
        Com_Err = False
        WorkNum = 0
        SaveConfig()
    End Sub

    Private Sub LanguageMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChineseMenuItem.Click, EnglishMenuItem.Click
        InitValue(1) = IIf(sender Is EnglishMenuItem, "1", "0")
        SaveConfig()
        AlarmName()
        TreeLanguage()
        ShowPage()
    End Sub
End Class
