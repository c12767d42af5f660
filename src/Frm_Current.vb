''' <summary>
''' The form edits one block of the shared Define.IndataConfig array, starting at offset Start_Add.
''' ReadValue copies entries from that block into slider controls and check boxes, and WriteValue
''' copies them back to the same offsets. Loading the form translates the labels and then reads;
''' closing it writes. A change of Enabled reads or writes depending on Define.ReadWriteFlag, then
''' clears the flag. MyControl1's value is passed as CTrackValue_init to the set-value controls each
''' time it is read or changed.
''' </summary>
Public Class Frm_Current
#Region "定义变量"
    ''' <summary>
    ''' Base offset for every index in ReadValue and WriteValue, so changing it moves the whole
    ''' block at once.
    ''' </summary>
    Private Start_Add As Integer = CONFIG_PY1
#End Region
#Region "事件处理"
    ''' <summary>
    ''' EnabledChanged fires on both enabling and disabling, so the shared flag alone decides
    ''' whether the form pulls from or pushes to the array.
    ''' </summary>
    Private Sub Frm_Current_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = ReadWriteSub.Read Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = ReadWriteSub.write Then
            WriteValue()
        End If
        ' Clearing the flag stops a later Enabled change from repeating the same read or write. It
        ' is cleared even when it held neither value.
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Current_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Current_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Labels are set before ReadValue so that translated text is in place when values first
        ' appear.
        Language_Translate()
        ReadValue()
    End Sub
    ''' <summary>
    ''' One handler serves six boxes and dispatches by control name. Setting Checked in ReadValue
    ''' raises this event, so panel states follow the loaded flags.
    ''' </summary>
    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox104.CheckedChanged, CheckBox103.CheckedChanged, CheckBox102.CheckedChanged, CheckBox101.CheckedChanged, CheckBox2.CheckedChanged, CheckBox1.CheckedChanged
        Dim cb As CheckBox = CType(sender, CheckBox)
        Select Case cb.Name
            Case "CheckBox101"
                Panel101.Enabled = cb.Checked
            Case "CheckBox102"
                Panel102.Enabled = cb.Checked
            Case "CheckBox103"
                Panel103.Enabled = cb.Checked
            Case "CheckBox104"
                Panel104.Enabled = cb.Checked
            Case "CheckBox1"
                Panel3.Enabled = cb.Checked
            Case "CheckBox2"
                Panel5.Enabled = cb.Checked
        End Select
    End Sub
#End Region

#Region "参数设置"

    Private Sub ReadValue()
        Try
            ' MyControl1 must be loaded first because the next lines copy its value as the initial
            ' value of the dependent controls, before their own values are assigned.
            MyControl1.CTrackValue = Define.IndataConfig(Start_Add + 1)
            MyControl2.CTrackValue = Define.IndataConfig(Start_Add + 0)
            MyControl101.CTrackValue_init = MyControl1.CTrackValue
            MyControl103.CTrackValue_init = MyControl1.CTrackValue
            MyControl105.CTrackValue_init = MyControl1.CTrackValue
            MyControl107.CTrackValue_init = MyControl1.CTrackValue
            MyControl101.CTrackValue = Define.IndataConfig(Start_Add + 6)
            MyControl102.CTrackValue = Define.IndataConfig(Start_Add + 8)
            MyControl103.CTrackValue = Define.IndataConfig(Start_Add + 11)
            MyControl104.CTrackValue = Define.IndataConfig(Start_Add + 13)
            MyControl105.CTrackValue = Define.IndataConfig(Start_Add + 28)
            MyControl106.CTrackValue = Define.IndataConfig(Start_Add + 30)
            ' Any nonzero entry counts as checked. For example, a stored 2 shows as checked but is
            ' written back as 1 by WriteValue.
            CheckBox101.Checked = (Define.IndataConfig(Start_Add + 5) <> 0)
            CheckBox102.Checked = (Define.IndataConfig(Start_Add + 10) <> 0)
            CheckBox103.Checked = (Define.IndataConfig(Start_Add + 27) <> 0)

            MyControl4.CTrackValue_init = MyControl1.CTrackValue
            MyControl4.CTrackValue = Define.IndataConfig(Start_Add + 34)
            MyControl3.CTrackValue = Define.IndataConfig(Start_Add + 35)
            CheckBox1.Checked = (Define.IndataConfig(Start_Add + 33) <> 0)

            CheckBox2.Checked = (Define.IndataConfig(Start_Add + 36) <> 0)
            MyControl6.CTrackValue_init = MyControl1.CTrackValue
            MyControl6.CTrackValue = Define.IndataConfig(Start_Add + 37)
            MyControl5.CTrackValue = Define.IndataConfig(Start_Add + 38)


        Catch ex As Exception

            ' An exception, such as an index past the array end, stops the remaining assignments.
            ' Controls filled before the failure keep their new values.
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' These writes mirror ReadValue offset for offset. Adding a setting means adding a
            ' matching line in both methods.
            Define.IndataConfig(Start_Add + 1) = MyControl1.CTrackValue
            Define.IndataConfig(Start_Add + 0) = MyControl2.CTrackValue
            Define.IndataConfig(Start_Add + 6) = MyControl101.CTrackValue
            Define.IndataConfig(Start_Add + 8) = MyControl102.CTrackValue
            Define.IndataConfig(Start_Add + 11) = MyControl103.CTrackValue
            Define.IndataConfig(Start_Add + 13) = MyControl104.CTrackValue
            Define.IndataConfig(Start_Add + 28) = MyControl105.CTrackValue
            Define.IndataConfig(Start_Add + 30) = MyControl106.CTrackValue
            ' IIf returns Object, which is converted to the array's element type on store. Checked
            ' stores 1 and unchecked stores 0.
            Define.IndataConfig(Start_Add + 5) = IIf(CheckBox101.Checked, 1, 0)
            Define.IndataConfig(Start_Add + 10) = IIf(CheckBox102.Checked, 1, 0)
            Define.IndataConfig(Start_Add + 27) = IIf(CheckBox103.Checked, 1, 0)

            Define.IndataConfig(Start_Add + 34) = MyControl4.CTrackValue
            Define.IndataConfig(Start_Add + 35) = MyControl3.CTrackValue
            Define.IndataConfig(Start_Add + 33) = IIf(CheckBox1.Checked, 1, 0)

            Define.IndataConfig(Start_Add + 37) = MyControl6.CTrackValue
            Define.IndataConfig(Start_Add + 38) = MyControl5.CTrackValue
            Define.IndataConfig(Start_Add + 36) = IIf(CheckBox2.Checked, 1, 0)
        Catch ex As Exception
            ' A write failure reports the same message text as a read failure.
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
#End Region
    Private Sub Language_Translate()
        ' Only when InitValue(1) equals 1 are the English captions applied. Otherwise the designer
        ' text stays.
        If Define.InitValue(1) = 1 Then
            MyControl1.CName = "Rated Current"
            MyControl2.CName = "CT Transformer"

            MyControl101.CName = "Set Value"
            MyControl102.CName = "Delay"
            MyControl103.CName = "Set Value"
            MyControl104.CName = "Delay"
            MyControl105.CName = "Set Value"
            MyControl106.CName = "Delay"
            MyControl107.CName = "Set Value"
            MyControl108.CName = "Delay"

            MyControl4.CName = "Set Value"
            MyControl3.CName = "Delay"
            CheckBox1.Text = "Current THDi Alarm"
            MyControl6.CName = "Set Value"
            MyControl5.CName = "Delay"
            CheckBox2.Text = "Current THi Alarm"
            CheckBox101.Text = "Over Current Warn"
            CheckBox102.Text = "Over Current Trip"
            CheckBox103.Text = "Current Pre-alarm"

        End If
    End Sub

    ''' <summary>
    ''' Moving MyControl1 refreshes the initial value of the dependent controls, the same six that
    ''' ReadValue updates, so they stay in line with it without re-reading the array.
    ''' </summary>
    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        MyControl101.CTrackValue_init = MyControl1.CTrackValue
        MyControl103.CTrackValue_init = MyControl1.CTrackValue
        MyControl105.CTrackValue_init = MyControl1.CTrackValue
        MyControl107.CTrackValue_init = MyControl1.CTrackValue
        MyControl4.CTrackValue_init = MyControl1.CTrackValue

        MyControl6.CTrackValue_init = MyControl1.CTrackValue
    End Sub
End Class
