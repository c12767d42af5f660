''' <summary>
''' Edits a block of fifteen consecutive words in the shared IndataConfig array, starting at
''' CONFIG_PY2. Three top-level track controls use offsets 0, 13 and 14, and four groups of enable
''' flag, set value and delay use offsets 1 to 12. ReadValue copies the words into the controls on
''' load, or on an Enabled change when ReadWriteFlag asks for a read. WriteValue copies them back on
''' close, or when the flag asks for a write. Whenever MyControl1 changes, its value divided by ten
''' is pushed to the init display of six other controls.
''' </summary>
Public Class Frm_Freq
    ''' <summary>
    ''' Base index for every offset used by ReadValue and WriteValue, so the whole block moves if
    ''' only this value changes.
    ''' </summary>
    Private Start_Add As Integer = CONFIG_PY2

    Private Sub Frm_Freq_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The direction comes from the shared ReadWriteFlag; any value other than Read or write
        ' does nothing except clear the flag.
        If ReadWriteFlag = ReadWriteSub.Read Then
            ReadValue()
        ElseIf ReadWriteFlag = ReadWriteSub.write Then
            WriteValue()
        End If
        ' Clearing the flag means a later Enabled change without a new request does not repeat the
        ' transfer.
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Freq_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always stores the current control values, even without a write request.
        WriteValue()
    End Sub

    Private Sub Frm_Freq_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before values are loaded.
        Language_Translate()
        ReadValue()
    End Sub

    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox101.CheckedChanged, CheckBox102.CheckedChanged, CheckBox103.CheckedChanged, CheckBox104.CheckedChanged
        ' Each panel is picked by control name, so renaming a check box means updating its Case
        ' string.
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
        End Select
    End Sub

    Private Sub ReadValue()
        Try
            MyControl1.CTrackValue = IndataConfig(Start_Add + 0)
            MyControl2.CTrackValue = IndataConfig(Start_Add + 13)
            MyControl3.CTrackValue = IndataConfig(Start_Add + 14)

            ' The init text is the MyControl1 value divided by ten to one decimal, e.g. raw 500
            ' gives "50.0". It must come after MyControl1 is loaded above.
            MyControl101.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
            MyControl2.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
            MyControl103.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
            MyControl105.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
            MyControl107.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
            MyControl3.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
            MyControl101.CTrackValue = IndataConfig(Start_Add + 2)
            MyControl102.CTrackValue = IndataConfig(Start_Add + 3)
            MyControl103.CTrackValue = IndataConfig(Start_Add + 5)
            MyControl104.CTrackValue = IndataConfig(Start_Add + 6)
            MyControl105.CTrackValue = IndataConfig(Start_Add + 8)
            MyControl106.CTrackValue = IndataConfig(Start_Add + 9)
            MyControl107.CTrackValue = IndataConfig(Start_Add + 11)
            MyControl108.CTrackValue = IndataConfig(Start_Add + 12)
            ' Any nonzero word checks the box. A state change fires CheckBoxNum_CheckedChanged,
            ' which enables or disables the matching panel.
            CheckBox101.Checked = IndataConfig(Start_Add + 1) <> 0
            CheckBox102.Checked = IndataConfig(Start_Add + 4) <> 0
            CheckBox103.Checked = IndataConfig(Start_Add + 7) <> 0
            CheckBox104.Checked = IndataConfig(Start_Add + 10) <> 0
        Catch ex As Exception
            ' An exception stops the loading, so controls after the failing step keep their
            ' previous values.
            MsgBox(Me.Text + "   " + Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' CUShort raises OverflowException for values outside 0 to 65535. Words assigned
            ' before the failure stay written.
            IndataConfig(Start_Add + 0) = CUShort(MyControl1.CTrackValue)
            IndataConfig(Start_Add + 13) = CUShort(MyControl2.CTrackValue)
            IndataConfig(Start_Add + 14) = CUShort(MyControl3.CTrackValue)

            IndataConfig(Start_Add + 2) = CUShort(MyControl101.CTrackValue)
            IndataConfig(Start_Add + 3) = CUShort(MyControl102.CTrackValue)
            IndataConfig(Start_Add + 5) = CUShort(MyControl103.CTrackValue)
            IndataConfig(Start_Add + 6) = CUShort(MyControl104.CTrackValue)
            IndataConfig(Start_Add + 8) = CUShort(MyControl105.CTrackValue)
            IndataConfig(Start_Add + 9) = CUShort(MyControl106.CTrackValue)
            IndataConfig(Start_Add + 11) = CUShort(MyControl107.CTrackValue)
            IndataConfig(Start_Add + 12) = CUShort(MyControl108.CTrackValue)
            ' Flags are stored as exactly 1 or 0, which the nonzero test in ReadValue reads back.
            IndataConfig(Start_Add + 1) = CUShort(IIf(CheckBox101.Checked, 1, 0))
            IndataConfig(Start_Add + 4) = CUShort(IIf(CheckBox102.Checked, 1, 0))
            IndataConfig(Start_Add + 7) = CUShort(IIf(CheckBox103.Checked, 1, 0))
            IndataConfig(Start_Add + 10) = CUShort(IIf(CheckBox104.Checked, 1, 0))
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub Language_Translate()
        ' English captions apply only when InitValue(1) is 1; otherwise the designer texts stay.
        If InitValue(1) = 1 Then
            MyControl1.CName = "Rated Frequency"
            MyControl2.CName = "Load Frequency"
            MyControl3.CName = "Under Freq. Threshold"
            MyControl101.CName = "Set Value"
            MyControl102.CName = "Delay"
            MyControl103.CName = "Set Value"
            MyControl104.CName = "Delay"
            MyControl105.CName = "Set Value"
            MyControl106.CName = "Delay"
            MyControl107.CName = "Set Value"
            MyControl108.CName = "Delay"
            CheckBox101.Text = "Over Frequency Warn"
            CheckBox102.Text = "Over Frequency Trip"
            CheckBox103.Text = "Under Frequency Warn"
            CheckBox104.Text = "Under Frequency Trip"
        End If
    End Sub

    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        ' Uses the same formula as ReadValue, so the derived displays follow MyControl1 as it is
        ' dragged.
        MyControl101.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
        MyControl103.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
        MyControl105.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
        MyControl107.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
        MyControl2.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
        MyControl3.CTrackValue_init = Format(MyControl1.CTrackValue / 10, "0.0")
    End Sub


End Class
