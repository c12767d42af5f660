''' <summary>
''' Edits three non-essential load settings kept in the shared IndataConfig array. Each load is a
''' checkbox that enables its panel plus two track controls, mapped to slots 45 to 53 past
''' Start_Add. On load, labels are set and then values are pulled into the controls, and closing
''' pushes them back. An EnabledChanged event reads or writes according to the shared ReadWriteFlag.
''' </summary>
Public Class Frm_NonEssential

    Dim Start_Add As Integer = CONFIG_PY1

    Private Sub Frm_NonEssential_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = ReadWriteSub.Read Then
            ReadValue()
        ElseIf ReadWriteFlag = ReadWriteSub.write Then
            WriteValue()
        End If
        ' Clearing the flag means later enable toggles do nothing until another read or write is
        ' requested.
        ReadWriteFlag = 0

    End Sub
    Private Sub Frm_NonEssential_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always writes, so edits reach IndataConfig even without an explicit write
        ' request.
        WriteValue()
    End Sub

    Private Sub Frm_NonEssential_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language_Translate()
        ReadValue()
    End Sub
    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged, CheckBox2.CheckedChanged, CheckBox1.CheckedChanged

        Dim NowCheckBox As CheckBox = sender

        ' Dispatch is by control name, so renaming a checkbox in the designer silently stops its
        ' panel from following it.
        Select Case NowCheckBox.Name
            Case "CheckBox1"
                Panel1.Enabled = NowCheckBox.Checked
            Case "CheckBox2"
                Panel2.Enabled = NowCheckBox.Checked
            Case "CheckBox3"
                Panel3.Enabled = NowCheckBox.Checked
        End Select

    End Sub
    Private Sub ReadValue()
        Try
            ' Each load uses three consecutive slots: its checkbox first, then the second track
            ' control, then the first; load 2 thus uses 48, then 49 for MyControl4 and 50 for
            ' MyControl3.
            CheckBox1.Checked = IndataConfig(Start_Add + 45)
            MyControl1.CTrackValue = IndataConfig(Start_Add + 47)
            MyControl2.CTrackValue = IndataConfig(Start_Add + 46)
            CheckBox2.Checked = IndataConfig(Start_Add + 48)
            MyControl3.CTrackValue = IndataConfig(Start_Add + 50)
            MyControl4.CTrackValue = IndataConfig(Start_Add + 49)
            CheckBox3.Checked = IndataConfig(Start_Add + 51)
            MyControl5.CTrackValue = IndataConfig(Start_Add + 53)
            MyControl6.CTrackValue = IndataConfig(Start_Add + 52)

        Catch ex As Exception
            ' An exception skips the remaining assignments, while those already made stay in
            ' place.
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' Checked states are stored as 1 or 0, which ReadValue turns back into unchecked for
            ' 0.
            IndataConfig(Start_Add + 45) = IIf(CheckBox1.Checked, 1, 0)
            IndataConfig(Start_Add + 47) = MyControl1.CTrackValue
            IndataConfig(Start_Add + 46) = MyControl2.CTrackValue
            IndataConfig(Start_Add + 48) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig(Start_Add + 50) = MyControl3.CTrackValue
            IndataConfig(Start_Add + 49) = MyControl4.CTrackValue
            IndataConfig(Start_Add + 51) = IIf(CheckBox3.Checked, 1, 0)
            IndataConfig(Start_Add + 53) = MyControl5.CTrackValue
            IndataConfig(Start_Add + 52) = MyControl6.CTrackValue
        Catch ex As Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    Private Sub Language_Translate()

        ' Labels are replaced with English text only when InitValue(1) is 1; otherwise the
        ' designer text stays.
        If InitValue(1) = 1 Then
            MyControl1.CName = "Delay"
            MyControl2.CName = "Set Value"
            CheckBox1.Text = "Non Essential Load1"

            MyControl3.CName = "Delay"
            MyControl4.CName = "Set Value"
            CheckBox2.Text = "Non Essential Load2"

            MyControl5.CName = "Delay"
            MyControl6.CName = "Set Value"
            CheckBox3.Text = "Non Essential Load3"

        End If

    End Sub

End Class
