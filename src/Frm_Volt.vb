''' <summary>
''' Edits the voltage section of the shared configuration array Define.IndataConfig, a block of 27
''' slots starting at Start_Add. ReadValue copies those slots into the combo box, track-bar controls
''' and check boxes, and WriteValue copies them back as unsigned 16-bit values. Loading the form
''' reads, closing it writes, and an Enabled change reads or writes according to
''' Define.ReadWriteFlag. Each enabling check box switches its panel on or off. The rated voltage in
''' MyControl1 becomes the CTrackValue_init of the threshold controls, both on read and whenever it
''' changes.
''' </summary>
Public Class Frm_Volt
    ''' <summary>
    ''' Offset of slot 0 of this form's block inside Define.IndataConfig; every index below is
    ''' Start_Add plus a fixed offset from 0 to 26, so changing it moves the whole block.
    ''' </summary>
    Private Start_Add As Integer = 0
#Region "窗体  Frm_Volt"
    Private Sub Frm_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        ' Runs on both enabling and disabling; the flag alone picks the direction, and any other
        ' value, such as 0, transfers nothing.
        If Define.ReadWriteFlag = ReadWriteSub.Read Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = ReadWriteSub.write Then
            WriteValue()
        End If
        ' Clearing the flag makes one request serve a single Enabled change; later toggles do
        ' nothing until the flag is set again.
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing commits the edits back to the shared array, so they are kept without an explicit
        ' write request.
        WriteValue()
    End Sub

    Private Sub Frm_Volt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '电压
        Me.ComboBox1.Items.Clear()
        ' The item list depends on Define.InitValue(1): 0 picks MainsType_C, 1 picks MainsType_E,
        ' and any other value leaves the list empty after Clear.
        If Define.InitValue(1) = 0 Then
            Me.ComboBox1.Text = ParaSet.MainsType_C(0)
            Me.ComboBox1.Items.AddRange(ParaSet.MainsType_C)
        ElseIf Define.InitValue(1) = 1 Then
            Me.ComboBox1.Text = ParaSet.MainsType_E(0)
            Me.ComboBox1.Items.AddRange(ParaSet.MainsType_E)
        End If

        ' The list must be filled before ReadValue, because ReadValue sets SelectedIndex from slot
        ' 0, which throws when the index is outside the items.
        Language_Translate()
        ReadValue()
    End Sub
#End Region
    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox101.CheckedChanged, CheckBox102.CheckedChanged, CheckBox103.CheckedChanged, CheckBox104.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged
        Dim c As CheckBox = CType(sender, CheckBox)
        ' One handler serves seven check boxes and tells them apart by control name, so a renamed
        ' box stops toggling its panel; CheckBox2 and CheckBox3 are not wired here and only store
        ' flags.
        Select Case c.Name
            Case "CheckBox1"
                Panel7.Enabled = c.Checked
            Case "CheckBox101"
                Panel101.Enabled = c.Checked
            Case "CheckBox102"
                Panel102.Enabled = c.Checked
            Case "CheckBox103"
                Panel103.Enabled = c.Checked
            Case "CheckBox104"
                Panel104.Enabled = c.Checked
            Case "CheckBox4"
                Panel3.Enabled = c.Checked
            Case "CheckBox5"
                Panel5.Enabled = c.Checked
        End Select
    End Sub

#Region "读写数据"
    Private Sub ReadValue()
        Try
            ' All assignments share one Try, so an exception stops the copy at that point and
            ' leaves the later controls with their previous values.
            ComboBox1.SelectedIndex = Define.IndataConfig(Start_Add + 0)
            MyControl1.CTrackValue = Define.IndataConfig(Start_Add + 1)
            MyControl2.CTrackValue = Define.IndataConfig(Start_Add + 19)
            MyControl3.CTrackValue = Define.IndataConfig(Start_Add + 3)
            MyControl4.CTrackValue = Define.IndataConfig(Start_Add + 4)
            MyControl5.CTrackValue = Define.IndataConfig(Start_Add + 20)
            ' Flags are stored as 0 or 1, and any nonzero slot counts as checked. Setting Checked
            ' raises CheckedChanged when the value changes, which also enables or disables the
            ' matching panel.
            CheckBox1.Checked = Define.IndataConfig(Start_Add + 2) <> 0
            CheckBox2.Checked = Define.IndataConfig(Start_Add + 17) <> 0
            CheckBox3.Checked = Define.IndataConfig(Start_Add + 18) <> 0

            ' MyControl1 was just loaded from slot 1. Its value, rounded to a whole number (380.6
            ' becomes 381), becomes the init value of the threshold controls before they receive
            ' their own slots.
            MyControl101.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
            MyControl103.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
            MyControl105.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
            MyControl107.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))

            MyControl2.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
            MyControl5.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))


            MyControl101.CTrackValue = Define.IndataConfig(Start_Add + 6)
            MyControl102.CTrackValue = Define.IndataConfig(Start_Add + 7)
            MyControl103.CTrackValue = Define.IndataConfig(Start_Add + 9)
            MyControl104.CTrackValue = Define.IndataConfig(Start_Add + 10)
            MyControl105.CTrackValue = Define.IndataConfig(Start_Add + 12)
            MyControl106.CTrackValue = Define.IndataConfig(Start_Add + 13)
            MyControl107.CTrackValue = Define.IndataConfig(Start_Add + 15)
            MyControl108.CTrackValue = Define.IndataConfig(Start_Add + 16)
            ' Each alarm group keeps its flag, set value and delay in three consecutive slots:
            ' 5-7, 8-10, 11-13 and 14-16 here, and 21-23 and 24-26 below.
            CheckBox101.Checked = Define.IndataConfig(Start_Add + 5) <> 0
            CheckBox102.Checked = Define.IndataConfig(Start_Add + 8) <> 0
            CheckBox103.Checked = Define.IndataConfig(Start_Add + 11) <> 0
            CheckBox104.Checked = Define.IndataConfig(Start_Add + 14) <> 0

            MyControl7.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
            MyControl7.CTrackValue = Define.IndataConfig(Start_Add + 22)
            MyControl6.CTrackValue = Define.IndataConfig(Start_Add + 23)
            CheckBox4.Checked = Define.IndataConfig(Start_Add + 21) <> 0

            CheckBox5.Checked = Define.IndataConfig(Start_Add + 24) <> 0
            MyControl9.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
            MyControl9.CTrackValue = Define.IndataConfig(Start_Add + 25)
            MyControl8.CTrackValue = Define.IndataConfig(Start_Add + 26)
        Catch Ex As Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' CUShort throws an OverflowException for negative values, so a SelectedIndex of -1
            ' aborts the write at the first slot; fractional track values are rounded to an
            ' integer.
            Define.IndataConfig(Start_Add + 0) = CUShort(ComboBox1.SelectedIndex)
            Define.IndataConfig(Start_Add + 1) = CUShort(MyControl1.CTrackValue)
            Define.IndataConfig(Start_Add + 19) = CUShort(MyControl2.CTrackValue)
            Define.IndataConfig(Start_Add + 3) = CUShort(MyControl3.CTrackValue)
            Define.IndataConfig(Start_Add + 4) = CUShort(MyControl4.CTrackValue)
            Define.IndataConfig(Start_Add + 20) = CUShort(MyControl5.CTrackValue)
            ' IIf returns Object, so the 1 or 0 is converted back to an unsigned slot value.
            Define.IndataConfig(Start_Add + 2) = CUShort(IIf(CheckBox1.Checked, 1, 0))
            Define.IndataConfig(Start_Add + 17) = CUShort(IIf(CheckBox2.Checked, 1, 0))
            Define.IndataConfig(Start_Add + 18) = CUShort(IIf(CheckBox3.Checked, 1, 0))
            Define.IndataConfig(Start_Add + 6) = CUShort(MyControl101.CTrackValue)
            Define.IndataConfig(Start_Add + 7) = CUShort(MyControl102.CTrackValue)
            Define.IndataConfig(Start_Add + 9) = CUShort(MyControl103.CTrackValue)
            Define.IndataConfig(Start_Add + 10) = CUShort(MyControl104.CTrackValue)
            Define.IndataConfig(Start_Add + 12) = CUShort(MyControl105.CTrackValue)
            Define.IndataConfig(Start_Add + 13) = CUShort(MyControl106.CTrackValue)
            Define.IndataConfig(Start_Add + 15) = CUShort(MyControl107.CTrackValue)
            Define.IndataConfig(Start_Add + 16) = CUShort(MyControl108.CTrackValue)
            Define.IndataConfig(Start_Add + 5) = CUShort(IIf(CheckBox101.Checked, 1, 0))
            Define.IndataConfig(Start_Add + 8) = CUShort(IIf(CheckBox102.Checked, 1, 0))
            Define.IndataConfig(Start_Add + 11) = CUShort(IIf(CheckBox103.Checked, 1, 0))
            Define.IndataConfig(Start_Add + 14) = CUShort(IIf(CheckBox104.Checked, 1, 0))

            ' These offsets mirror ReadValue exactly; a slot added to one method must be added to
            ' the other, or it is lost on the round trip.
            Define.IndataConfig(Start_Add + 22) = CUShort(MyControl7.CTrackValue)
            Define.IndataConfig(Start_Add + 23) = CUShort(MyControl6.CTrackValue)
            Define.IndataConfig(Start_Add + 21) = CUShort(IIf(CheckBox4.Checked, 1, 0))
            Define.IndataConfig(Start_Add + 25) = CUShort(MyControl9.CTrackValue)
            Define.IndataConfig(Start_Add + 26) = CUShort(MyControl8.CTrackValue)
            Define.IndataConfig(Start_Add + 24) = CUShort(IIf(CheckBox5.Checked, 1, 0))
        Catch Ex As Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
#End Region

    Private Sub Language_Translate()
        ' Only InitValue(1) = 1 applies English labels and sets the number offset of three
        ' controls; any other value keeps the designer text.
        If Define.InitValue(1) = 1 Then
            MyControl1.CNumRightMove = 20
            MyControl2.CNumRightMove = 20
            MyControl5.CNumRightMove = 20

            MyControl1.CName = "Rated Voltage"
            MyControl2.CName = "Under Volt. Threshold"
            MyControl3.CName = "PT Primary"
            MyControl4.CName = "PT Secondary"
            MyControl5.CName = "Load Voltage"

            MyControl101.CName = "Set Value"
            MyControl102.CName = "Delay"

            MyControl103.CName = "Set Value"
            MyControl104.CName = "Delay"

            MyControl105.CName = "Set Value"
            MyControl106.CName = "Delay"

            MyControl107.CName = "Set Value"
            MyControl108.CName = "Delay"

            MyControl6.CName = "Delay"
            MyControl7.CName = "Set Value"
            MyControl9.CName = "Set Value"
            MyControl8.CName = "Delay"

            CheckBox4.Text = "Volt.THDu Warn"
            CheckBox5.Text = "Volt.THu Warn"
            CheckBox1.Text = "Volt. Transformer"
            CheckBox101.Text = "Over Voltage Warn"
            CheckBox102.Text = "Over Voltage Trip"
            CheckBox103.Text = "Under Voltage Warn"
            CheckBox104.Text = "Under Voltage Trip"

        End If
    End Sub

    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        ' Keeps the threshold controls tied to the rated voltage while it changes, making the same
        ' eight assignments as ReadValue (MyControl101, 103, 105, 107, 2, 5, 7 and 9).
        MyControl101.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
        MyControl103.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
        MyControl105.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
        MyControl107.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))

        MyControl2.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
        MyControl5.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))

        MyControl7.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
        MyControl9.CTrackValue_init = CDbl(Format(MyControl1.CTrackValue, "0"))
    End Sub
End Class
