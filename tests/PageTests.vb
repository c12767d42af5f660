''' <summary>
''' Each page shows the values of its slots in IndataConfig and stores them back when it closes.
''' </summary>
<Collection("Program")>
Public Class PageTests
    ''' <summary>
    ''' Fresh runs before the page is built, so its captions come from the language chosen here, "0"
    ''' or "1" as the tests use them.
    ''' </summary>
    Private Function Open(Of T As {Form, New})(Optional ByVal Language As String = "0") As T
        Fresh(Language)
        Dim Page As New T()
        Page.Show()
        Return Page
    End Function

    <Fact>
    Public Sub VoltPage_ShowsAndStoresItsSlots()
        Using New MsgBoxAnswer()
            Fresh()
            ' Slot 0 chooses the wiring entry, slot 1 holds the rated voltage, and slot 6 holds
            ' the percentage shown against it.
            IndataConfig(1) = 415 : IndataConfig(5) = 0 : IndataConfig(6) = 112 : IndataConfig(0) = 3
            Dim Page As New Frm_Volt()
            Page.Show()
            Assert.Equal(415, Page.MyControl1.CTrackValue)
            Assert.Equal(112, Page.MyControl101.CTrackValue)
            ' 112% of the rated 415 is 464.8 V.
            Assert.Equal("464.8V", Page.MyControl101.CView)
            Assert.False(Page.CheckBox101.Checked)
            Assert.Equal("单相两线", Page.ComboBox1.Text)
            Page.MyControl102.CTrackValue = 9
            Page.CheckBox3.Checked = True
            ' Closing stores the values back: MyControl102 into slot 7, and the ticked CheckBox3
            ' as 1 in slot 18.
            Page.Close()
            Assert.Equal(9, IndataConfig(7))
            Assert.Equal(1, IndataConfig(18))
            ' A rated voltage equal to the control's start value raises no change.
            IndataConfig(1) = 30 : IndataConfig(25) = 50
            Page = New Frm_Volt()
            Page.Show()
            ' 30 × 50% = 15 V, so the base must be applied even when no change event fires.
            Assert.Equal("15V", Page.MyControl9.CView)
            Page.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CurrentPage_ShowsAndStoresItsSlotsAndRebasesOnRatedCurrent()
        Using New MsgBoxAnswer()
            Fresh()
            IndataConfig(28) = 800 : IndataConfig(27) = 600 : IndataConfig(33) = 120
            Dim Page As New Frm_Current()
            Page.Show()
            Assert.Equal(800, Page.MyControl1.CTrackValue)
            Assert.Equal(600, Page.MyControl2.CTrackValue)
            ' 800 × 120% = 960 A; a new rated current of 1000 rebases this to 1200 A and becomes
            ' MyControl6's base.
            Assert.Equal("960A", Page.MyControl101.CView)
            Page.MyControl1.CTrackValue = 1000
            Assert.Equal("1200A", Page.MyControl101.CView)
            Assert.Equal(1000, Page.MyControl6.CTrackValue_init)
            Page.MyControl5.CTrackValue = 7
            Page.Close()
            ' Closing stores the new rated current in slot 28 and MyControl5 in slot 65.
            Assert.Equal(1000, IndataConfig(28))
            Assert.Equal(7, IndataConfig(65))
        End Using
    End Sub

    <Fact>
    Public Sub FreqPage_ShowsAndStoresItsSlots()
        Using New MsgBoxAnswer()
            Fresh()
            IndataConfig(81) = 600 : IndataConfig(83) = 1100
            Dim Page As New Frm_Freq()
            Page.Show()
            ' Slot 81 at 600 shows as 60 in the number box, and slot 83 at 1100, which is 110%,
            ' gives 66 Hz against it.
            Assert.Equal(60D, Page.MyControl1.NumericUpDown1.Value)
            Assert.Equal("66Hz", Page.MyControl101.CView)
            Page.MyControl108.CTrackValue = 4
            Page.Close()
            Assert.Equal(4, IndataConfig(93))
            ' An untouched slot keeps its value through the store on close.
            Assert.Equal(600, IndataConfig(81))
        End Using
    End Sub

    <Fact>
    Public Sub NonEssentialPage_ShowsAndStoresItsSlots()
        Using New MsgBoxAnswer()
            Fresh()
            IndataConfig(72) = 0 : IndataConfig(73) = 90 : IndataConfig(74) = 6
            Dim Page As New Frm_NonEssential()
            Page.Show()
            Assert.False(Page.CheckBox1.Checked)
            ' Slot 72 at 0 unticks CheckBox1, and an unticked box disables its panel.
            Assert.False(Page.Panel1.Enabled)
            Assert.Equal(90, Page.MyControl2.CTrackValue)
            Assert.Equal(6, Page.MyControl1.CTrackValue)
            Page.MyControl5.CTrackValue = 12
            Page.Close()
            Assert.Equal(12, IndataConfig(80))
        End Using
    End Sub

    <Fact>
    Public Sub HarmonicsPage_ShowsLiveValuesAndFollowsTheWiring()
        Fresh()
        RealTimeData(63) = 31 : RealTimeData(68) = 60 : RealTimeData(90) = 44 : RealTimeData(179) = 12
        ModConfig(0) = 2
        Dim Page As New Frm_BitBo()
        Page.Show()
        ' The labels are read after the message loop has run, and each shows its live value in
        ' tenths, so 31 appears as 3.1%.
        Pump(700)
        Assert.Equal({"3.1%", "6.0%", "4.4%", "1.2%"}, {Page.Label15.Text, Page.Label20.Text, Page.Label1_3.Text, Page.Label6_31.Text})
        ' Wiring value 2 in ModConfig(0) leaves GroupBox2 and GroupBox5 disabled.
        Assert.Equal({True, True, False, True, True, False},
                     {Page.GroupBox6.Enabled, Page.GroupBox1.Enabled, Page.GroupBox2.Enabled, Page.GroupBox3.Enabled, Page.GroupBox4.Enabled, Page.GroupBox5.Enabled})
        Com_Err = True
        Pump(700)
        ' With Com_Err set, the labels show dashes instead of values.
        Assert.Equal("---", Page.Label15.Text)
        Com_Err = False
        Page.Close()
        ModConfig(0) = 3
        Page = New Frm_BitBo()
        Page.Show()
        ' Wiring value 3 leaves only GroupBox6 and GroupBox3 enabled.
        Assert.Equal({True, False, False, True, False, False},
                     {Page.GroupBox6.Enabled, Page.GroupBox1.Enabled, Page.GroupBox2.Enabled, Page.GroupBox3.Enabled, Page.GroupBox4.Enabled, Page.GroupBox5.Enabled})
        Page.Close()
    End Sub

    <Fact>
    Public Sub Pages_TakeEnglishCaptions()
        Using New MsgBoxAnswer()
            Dim Volt = Open(Of Frm_Volt)("1")
            ' Language "1" gives English texts on every page, the wiring list included.
            Assert.Equal({"Over Voltage Warn", "Rated Voltage"}, {Volt.CheckBox101.Text, Volt.MyControl1.CName})
            Assert.Equal("3 phase,4 wire", Volt.ComboBox1.Items(0))
            Volt.Close()
            Dim Current = Open(Of Frm_Current)("1")
            Assert.Equal("Over Current Warn", Current.CheckBox101.Text)
            Current.Close()
            Dim Freq = Open(Of Frm_Freq)("1")
            Assert.Equal("Over Frequency Warn", Freq.CheckBox101.Text)
            Freq.Close()
            Dim Loads = Open(Of Frm_NonEssential)("1")
            Assert.Equal("Non Essential Load1", Loads.CheckBox1.Text)
            Loads.Close()
            Dim Harmonics = Open(Of Frm_BitBo)("1")
            Assert.Equal("Volt Harmonic(%)", Harmonics.GroupBox9.Text)
            Harmonics.Close()
            ' Fresh with no argument goes back to language "0" for the tests that follow.
            Fresh()
        End Using
    End Sub

    <Fact>
    Public Sub Pages_UntickingACheckBoxDisablesItsPanel()
        Using New MsgBoxAnswer()
            Dim Volt = Open(Of Frm_Volt)()
            ' Each page's checkbox governs its own panel, which is disabled as soon as the box is
            ' unticked.
            Volt.CheckBox101.Checked = False
            Assert.False(Volt.Panel101.Enabled)
            Volt.Close()
            Dim Current = Open(Of Frm_Current)()
            ' CheckBox1 is ticked first so that unticking it is a real change, whatever state the
            ' page opened with.
            Current.CheckBox1.Checked = True
            Assert.True(Current.Panel3.Enabled)
            Current.CheckBox1.Checked = False
            Assert.False(Current.Panel3.Enabled)
            Current.Close()
            Dim Freq = Open(Of Frm_Freq)()
            Freq.CheckBox104.Checked = False
            Assert.False(Freq.Panel104.Enabled)
            Freq.Close()
            Dim Loads = Open(Of Frm_NonEssential)()
            Loads.CheckBox3.Checked = False
            Assert.False(Loads.Panel3.Enabled)
            Loads.Close()
        End Using
    End Sub
End Class
