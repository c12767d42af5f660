Imports System.Drawing

''' <summary>
''' The shared helpers the pages and the module's data rest on.
''' </summary>
<Collection("Program")>
Public Class HelperTests
    <Fact>
    Public Sub LabelStrings_PackAndUnpack()
        Fresh()
        Set_Str_Name(155, "Pump 2", 2)
        Assert.Equal("Pump 2", Get_Str_Name(155, 2))
        Set_Str_Name(155, "输入口1", 2)
        Assert.Equal("输入口1", Get_Str_Name(155, 2))
        Set_Str_Name(165, "A油压低", 1)
        Assert.Equal("A油压低", Get_Str_Name(165, 1))
        Set_Str_Name(155, "", 2)
        ' An empty name still rewrites the whole block of ten words from 155, each to &H2020.
        Assert.All(Enumerable.Range(155, 10), Sub(i) Assert.Equal(&H2020US, IndataConfig(i)))
        ' A character with no encoding is dropped; False suppresses the message, while the default
        ' shows one box naming the character.
        Assert.Equal("AB", Str_sd("A€B", False))
        Using Boxes As New MsgBoxAnswer()
            Assert.Equal("AB", Str_sd("A€B"))
            Assert.Equal({" <€>" & Info(ParaSet.info_Text.字符不存在_请选用其它字符)}, Boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub DisTime_SecondsMinutesHoursDays()
        ' Zero parts are left out but a unit keeps its trailing space, as in "2min ". 90061 =
        ' 86400 + 3600 + 60 + 1 gives 1d 1h 1min 1s, and the second argument scales the count: 25
        ' * 0.1 = 2.5s.
        Assert.Equal({"45s", "1min 30s", "2min ", "1h ", "1h 1s", "1h 1min ", "1h 1min 1s", "1d 1h 1min 1s", "2.5s"},
                     {DisTime(45), DisTime(90), DisTime(120), DisTime(3600), DisTime(3601), DisTime(3660), DisTime(3661), DisTime(90061), DisTime(25, 0.1D)})
    End Sub

    <Fact>
    Public Sub SensorData_MarkersAndScales()
        ' &H7FFF and &H7FFE replace the number in every unit with their own marker. &HFFF6 is read
        ' as signed, -10 °C, and -10 * 9 / 5 + 32 = 14 °F.
        Assert.Equal({"++++°C,++++°F", "####°C,####°F", "25°C,77°F", "-10°C,14°F"},
                     {Get_Sensor_DisData(2, &H7FFF), Get_Sensor_DisData(2, &H7FFE), Get_Sensor_DisData(2, 25), Get_Sensor_DisData(2, &HFFF6)})
        ' Kind 1 converts kPa: 100 kPa is 1.00 Bar and 100 * 0.145 = 14.50 Psi.
        Assert.Equal({"100kPa,1.00Bar,14.50Psi", "++++kPa,++++Bar,++++Psi", "50%", "####%"},
                     {Get_Sensor_DisData(1, 100), Get_Sensor_DisData(1, &H7FFF), Get_Sensor_DisData(3, 50), Get_Sensor_DisData(3, &H7FFE)})
        ' Kinds 5 to 7 show 0, 1 and 2 decimals of the raw count, &HFFFF shows x x x, and an
        ' unknown kind gives an empty string.
        Assert.Equal({"x x x", "+ + +", "7", "12.3", "12.34", "x x x", ""},
                     {Get_Sensor_DisData(5, &HFFFF), Get_Sensor_DisData(6, &H7FFF), Get_Sensor_DisData(5, 7), Get_Sensor_DisData(6, 123), Get_Sensor_DisData(7, 1234), Get_Sensor_DisData(7, &HFFFF), Get_Sensor_DisData(9, 1)})
    End Sub

    <Fact>
    Public Sub Conversions_AtTheirEdges()
        ' The conversions reinterpret the bits instead of range-checking: &HFFFF becomes -1 and -1
        ' becomes &HFFFF.
        Assert.Equal({-1S, Short.MinValue, Short.MaxValue}, {Cint16(&HFFFFUS), Cint16(&H8000US), Cint16(&H7FFFUS)})
        Assert.Equal({UShort.MaxValue, 32768US, 0US}, {Cuint16(-1), Cuint16(Short.MinValue), Cuint16(0)})
        Assert.Equal({-1, Integer.MinValue, Integer.MaxValue}, {Cint32(UInteger.MaxValue), Cint32(&H80000000UI), Cint32(&H7FFFFFFFUI)})
        Assert.Equal({UInteger.MaxValue, 2147483648UI, 5UI}, {Cuint32(-1), Cuint32(Integer.MinValue), Cuint32(5)})
    End Sub

    <Fact>
    Public Sub Bits_ReadSetAndNibbles()
        ReDim BitData(8)
        BitData(0) = &H100 : BitData(1) = 1
        ' Within each 16-bit word the first eight bit numbers address the high byte: &H100 in word
        ' 0 sets bit 0, not bit 8, and 1 in word 1 sets bit 24.
        Assert.Equal({True, False, True}, {BitState(0), BitState(8), BitState(24)})
        ' The test expects bit 20 of &H10 to read like bit 4.
        Assert.Equal({True, True, False}, {BitDataN(&H10, 4), BitDataN(&H10, 20), BitDataN(&H10, 3)})
        Assert.Equal({8US, &HFEUS}, {BitSet(True, 0, 3), BitSet(False, &HFF, 0)})
        ' ValueSet writes 5 into the four-bit field starting at bit 4, so &H1234 becomes &H1254.
        Assert.Equal(&H1254US, ValueSet(&H1234, 5, 4))
    End Sub

    <Fact>
    Public Sub Names_InBothLanguages()
        Fresh()
        ' Unknown entries come back as a single space.
        Assert.Equal({"发电合闸", "非重要负载3脱扣", " "}, {EventLogName(0, 4), EventLogName(0, 11), EventLogName(1, 0)})
        Assert.Equal({GetActionName(16), " "}, {AlarmLogName(4, 0), AlarmLogName(3, 0)})
        Assert.Equal({"公共报警", "升速输入", "未使用"}, {OutItemStr(1), DInItemStr(2), DInItemStr(99)})
        ' With ModConfig(102) at 1 input 114 shows the custom text; passing False shows the
        ' numbered item name instead.
        ModConfig(102) = 1 : Config_string_define(0) = "油压"
        Assert.Equal({"油压", "01 自定义"}, {Get_Input_String(114, 0), Get_Input_String(114, 0, False)})
        ModConfig(102) = 2
        Assert.Equal("02 报警复位", Get_Input_String(114, 0))
        ' An empty custom text falls back to the item name, here in English.
        ModConfig(108) = 1 : Config_string_define(1) = ""
        InitValue(1) = "1"
        Assert.Equal({"01 User Defined", "Gen Closed", "Common Alarm", "Not Used"}, {Get_Input_String(134, 1), EventLogName(0, 4), OutItemStr(1), DInItemStr(99)})
        InitValue(1) = "0"
        ' The English and Chinese state tables must stay the same length.
        Assert.Equal(EngState_E.Length, EngState_C.Length)
        Assert.Equal("3 Reset Key", Key_Output_E(3))
    End Sub

    Private Shared Function Colour(ByVal Picture As Image) As Integer
        ' One pixel is read, so each lamp image is told apart by its colour there.
        Return CType(Picture, Bitmap).GetPixel(0, 0).ToArgb()
    End Function

    <Fact>
    Public Sub Lamps_ShowTheLitOrTheUnlitImage()
        Dim Red = Color.Red.ToArgb(), Green = Color.Lime.ToArgb(), Yellow = Color.Yellow.ToArgb(), Off = Color.FromArgb(128, 128, 128).ToArgb()
        Dim Box As New PictureBox()
        ReDim BitData(8)
        BitData(0) = &H100
        LedDisplay(Box, 0) : Assert.Equal(Red, Colour(Box.Image))
        LedDisplay(Box, 8) : Assert.Equal(Off, Colour(Box.Image))
        ' With the middle argument 1 the last one picks green, yellow or red; with 0 the lamp
        ' shows the unlit colour.
        LedDisplayN_3c(Box, 2, 1, 1) : Assert.Equal(Green, Colour(Box.Image))
        LedDisplayN_3c(Box, 2, 1, 2) : Assert.Equal(Yellow, Colour(Box.Image))
        LedDisplayN_3c(Box, 2, 1, 3) : Assert.Equal(Red, Colour(Box.Image))
        LedDisplayN_3c(Box, 2, 0, 1) : Assert.Equal(Off, Colour(Box.Image))
        LedDisplayN_Red(Box, 1, 0) : Assert.Equal(Red, Colour(Box.Image))
        LedDisplayN_Yellow(Box, 1, 0) : Assert.Equal(Yellow, Colour(Box.Image))
        LedDisplayN_Green(Box, 0, 0) : Assert.Equal(Off, Colour(Box.Image))
        LedDisplayN_Green_L(Box, 1, 0) : Assert.Equal(Green, Colour(Box.Image))
        ' DigitalDisplayN shows black for the pair (1, 0) and the unlit colour for (1, 1).
        DigitalDisplayN(Box, 1, 0) : Assert.Equal(Color.Black.ToArgb(), Colour(Box.Image))
        DigitalDisplayN(Box, 1, 1) : Assert.Equal(Off, Colour(Box.Image))
        Dim Lamp As New Button()
        ' A Button gets the image as its BackgroundImage instead.
        LedDisplayN_Green_L(Lamp, 1, 0) : Assert.Equal(Green, Colour(Lamp.BackgroundImage))
    End Sub

    <Fact>
    Public Sub Language_AppliesTheFormsResources()
        ' Saved because the language calls below may change the thread's cultures; restored at the
        ' end so later tests run under the old ones.
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture, UICulture = Threading.Thread.CurrentThread.CurrentUICulture
        Using New MsgBoxAnswer()
            Fresh("1")
            Dim Page As New Frm_Volt()
            Page.Show()
            Assert.Equal("Over Voltage Warn", Page.CheckBox101.Text)
            ' An unknown culture returns False and leaves the texts as they were.
            Assert.False(LanguageHelper.SetLanguage("no-such-culture", Page))
            Assert.Equal("Over Voltage Warn", Page.CheckBox101.Text)
            Assert.True(LanguageHelper.SetLanguage("zh-CN", Page))
            Assert.Equal("过压警告", Page.CheckBox101.Text)
            Page.Close()
            ShowMain("1")
            Assert.Equal("Over Voltage Warn", CType(Main.fr, Frm_Volt).CheckBox101.Text)
            changeLanguage("zh-CN", Main)
            Assert.Equal("过压警告", CType(Main.fr, Frm_Volt).CheckBox101.Text)
            Main.Close()
            Fresh()
        End Using
        Threading.Thread.CurrentThread.CurrentCulture = Culture
        Threading.Thread.CurrentThread.CurrentUICulture = UICulture
    End Sub
End Class
