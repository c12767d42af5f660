' Shows harmonic readings as percentages. On load it reads configuration values to choose which of
' six group boxes are enabled and how they are captioned. After that a timer keeps copying values
' out of RealTimeData into labels. The two handlers share no state of their own; both read values
' held elsewhere (ModConfig, InitValue, RealTimeData, ComData_Err, Com_Err). Every number shown is
' a stored value in tenths, turned into a percentage with one decimal place, and while either
' error flag is set the six summary labels show dashes.
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Frm_BitBo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The timer is enabled before the layout is chosen. The layout choices below only enable or
    ''' rename boxes and never change which RealTimeData indices the tick reads, so every label is
    ''' still written whatever the system type.
    ''' </summary>
    Private Sub Frm_BitBo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True

        ' GensACSystem takes ModConfig(0), and in this file it is read only by the Select that
        ' follows.
        GensACSystem = ModConfig(0)

        ' Values 0 and 1 give the same full six-box layout. Any value other than 0 to 3 matches no
        ' case, so the boxes keep whatever Enabled state they already had.
        Select Case GensACSystem
            Case 0
                GroupBox6.Enabled = True    'V1
                GroupBox1.Enabled = True    'V2
                GroupBox2.Enabled = True    'V3
                GroupBox3.Enabled = True    'I1
                GroupBox4.Enabled = True    'I2
                GroupBox5.Enabled = True    'I3
            Case 1
                GroupBox6.Enabled = True    'V1
                GroupBox1.Enabled = True    'V2
                GroupBox2.Enabled = True    'V3
                GroupBox3.Enabled = True    'I1
                GroupBox4.Enabled = True    'I2
                GroupBox5.Enabled = True    'I3
            ' Case 2 turns off only the third voltage box and the third current box, leaving two
            ' of each.
            Case 2

                GroupBox6.Enabled = True    'V1
                GroupBox1.Enabled = True    'V2
                GroupBox2.Enabled = False    'V3
                GroupBox3.Enabled = True    'I1
                GroupBox4.Enabled = True    'I2
                GroupBox5.Enabled = False    'I3

            ' Case 3 keeps only the first voltage box and the first current box enabled.
            Case 3

                GroupBox6.Enabled = True    'V1
                GroupBox1.Enabled = False    'V2
                GroupBox2.Enabled = False    'V3
                GroupBox3.Enabled = True    'I1
                GroupBox4.Enabled = False    'I2
                GroupBox5.Enabled = False    'I3
        End Select

        ' Captions change only when InitValue(1) is exactly 1; any other value leaves the existing
        ' captions. This check does not look at GensACSystem, so a box disabled above is still
        ' renamed.
        If InitValue(1) = 1 Then
            GroupBox6.Text = "Voltage THu L1"
            GroupBox1.Text = "Voltage THu L2"
            GroupBox2.Text = "Voltage THu L3"
            GroupBox3.Text = "Current THi L1"
            GroupBox4.Text = "Current THi L2"
            GroupBox5.Text = "Current THi L3"
            GroupBox9.Text = "Volt Harmonic(%)"
            GroupBox10.Text = "Current Harmonic(%)"
        Else
        End If

    End Sub

    ''' <summary>
    ''' Each tick either blanks the six summary labels or rewrites every label from RealTimeData.
    ''' Nothing is cached between ticks, so the screen shows RealTimeData as it stands at the moment
    ''' the tick runs.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' VB's Or evaluates both flags, and either one being True selects the dash branch. That
        ' branch writes only the six summary labels, so the per-order labels keep the text from
        ' the last tick that had no error.
        If (ComData_Err) Or (Com_Err) Then
            Label15.Text = "---"
            Label17.Text = "---"
            Label1.Text = "---"
            Label21.Text = "---"
            Label49.Text = "---"
            Label20.Text = "---"
        Else

            ' Values are stored in tenths, so 253 becomes 25.3 and shows as "25.3%", and 7 shows
            ' as "0.7%". Indices 63 to 68 feed the six summary labels in the order written here.
            Label15.Text = Format(RealTimeData(63) / 10, "0.0") & "%"
            Label17.Text = Format(RealTimeData(64) / 10, "0.0") & "%"
            Label1.Text = Format(RealTimeData(65) / 10, "0.0") & "%"
            Label21.Text = Format(RealTimeData(66) / 10, "0.0") & "%"
            Label49.Text = Format(RealTimeData(67) / 10, "0.0") & "%"
            ' This form reads no index from 69 to 89; after the summary block, the per-order grid
            ' starts at 90.
            Label20.Text = Format(RealTimeData(68) / 10, "0.0") & "%"

            ' Voltage **********************************

            Label1_3.Text = Format(RealTimeData(90) / 10, "0.0") & "%"
            ' Per-order values use the same tenths scaling. Each label series reads fifteen
            ' consecutive indices, with suffixes 3 to 31 in odd steps. The Label1_ series covers
            ' 90 to 104.
            Label1_5.Text = Format(RealTimeData(91) / 10, "0.0") & "%"
            Label1_7.Text = Format(RealTimeData(92) / 10, "0.0") & "%"
            Label1_9.Text = Format(RealTimeData(93) / 10, "0.0") & "%"
            Label1_11.Text = Format(RealTimeData(94) / 10, "0.0") & "%"
            Label1_13.Text = Format(RealTimeData(95) / 10, "0.0") & "%"
            Label1_15.Text = Format(RealTimeData(96) / 10, "0.0") & "%"
            Label1_17.Text = Format(RealTimeData(97) / 10, "0.0") & "%"
            Label1_19.Text = Format(RealTimeData(98) / 10, "0.0") & "%"
            Label1_21.Text = Format(RealTimeData(99) / 10, "0.0") & "%"
            Label1_23.Text = Format(RealTimeData(100) / 10, "0.0") & "%"
            Label1_25.Text = Format(RealTimeData(101) / 10, "0.0") & "%"
            Label1_27.Text = Format(RealTimeData(102) / 10, "0.0") & "%"
            Label1_29.Text = Format(RealTimeData(103) / 10, "0.0") & "%"
            Label1_31.Text = Format(RealTimeData(104) / 10, "0.0") & "%"

            ' Each series starts fifteen indices after the one before it: 105 = 90 + 15. Inserting
            ' or removing an entry shifts every later series.
            Label2_3.Text = Format(RealTimeData(105) / 10, "0.0") & "%"
            Label2_5.Text = Format(RealTimeData(106) / 10, "0.0") & "%"
            Label2_7.Text = Format(RealTimeData(107) / 10, "0.0") & "%"
            Label2_9.Text = Format(RealTimeData(108) / 10, "0.0") & "%"
            Label2_11.Text = Format(RealTimeData(109) / 10, "0.0") & "%"
            Label2_13.Text = Format(RealTimeData(110) / 10, "0.0") & "%"
            Label2_15.Text = Format(RealTimeData(111) / 10, "0.0") & "%"
            Label2_17.Text = Format(RealTimeData(112) / 10, "0.0") & "%"
            Label2_19.Text = Format(RealTimeData(113) / 10, "0.0") & "%"
            Label2_21.Text = Format(RealTimeData(114) / 10, "0.0") & "%"
            Label2_23.Text = Format(RealTimeData(115) / 10, "0.0") & "%"
            Label2_25.Text = Format(RealTimeData(116) / 10, "0.0") & "%"
            Label2_27.Text = Format(RealTimeData(117) / 10, "0.0") & "%"
            Label2_29.Text = Format(RealTimeData(118) / 10, "0.0") & "%"
            Label2_31.Text = Format(RealTimeData(119) / 10, "0.0") & "%"

            ' The third, fourth and fifth series cover 120 to 134, 135 to 149 and 150 to 164, each
            ' in the same order of suffixes 3 to 31.
            Label3_3.Text = Format(RealTimeData(120) / 10, "0.0") & "%"
            Label3_5.Text = Format(RealTimeData(121) / 10, "0.0") & "%"
            Label3_7.Text = Format(RealTimeData(122) / 10, "0.0") & "%"
            Label3_9.Text = Format(RealTimeData(123) / 10, "0.0") & "%"
            Label3_11.Text = Format(RealTimeData(124) / 10, "0.0") & "%"
            Label3_13.Text = Format(RealTimeData(125) / 10, "0.0") & "%"
            Label3_15.Text = Format(RealTimeData(126) / 10, "0.0") & "%"
            Label3_17.Text = Format(RealTimeData(127) / 10, "0.0") & "%"
            Label3_19.Text = Format(RealTimeData(128) / 10, "0.0") & "%"
            Label3_21.Text = Format(RealTimeData(129) / 10, "0.0") & "%"
            Label3_23.Text = Format(RealTimeData(130) / 10, "0.0") & "%"
            Label3_25.Text = Format(RealTimeData(131) / 10, "0.0") & "%"
            Label3_27.Text = Format(RealTimeData(132) / 10, "0.0") & "%"
            Label3_29.Text = Format(RealTimeData(133) / 10, "0.0") & "%"
            Label3_31.Text = Format(RealTimeData(134) / 10, "0.0") & "%"

            Label4_3.Text = Format(RealTimeData(135) / 10, "0.0") & "%"
            Label4_5.Text = Format(RealTimeData(136) / 10, "0.0") & "%"
            Label4_7.Text = Format(RealTimeData(137) / 10, "0.0") & "%"
            Label4_9.Text = Format(RealTimeData(138) / 10, "0.0") & "%"
            Label4_11.Text = Format(RealTimeData(139) / 10, "0.0") & "%"
            Label4_13.Text = Format(RealTimeData(140) / 10, "0.0") & "%"
            Label4_15.Text = Format(RealTimeData(141) / 10, "0.0") & "%"
            Label4_17.Text = Format(RealTimeData(142) / 10, "0.0") & "%"
            Label4_19.Text = Format(RealTimeData(143) / 10, "0.0") & "%"
            Label4_21.Text = Format(RealTimeData(144) / 10, "0.0") & "%"
            Label4_23.Text = Format(RealTimeData(145) / 10, "0.0") & "%"
            Label4_25.Text = Format(RealTimeData(146) / 10, "0.0") & "%"
            Label4_27.Text = Format(RealTimeData(147) / 10, "0.0") & "%"
            Label4_29.Text = Format(RealTimeData(148) / 10, "0.0") & "%"
            Label4_31.Text = Format(RealTimeData(149) / 10, "0.0") & "%"


            ' Inside a series the index is the series start plus (suffix − 3) / 2. For example,
            ' Label5_21 reads 150 + 9 = 159.
            Label5_3.Text = Format(RealTimeData(150) / 10, "0.0") & "%"
            Label5_5.Text = Format(RealTimeData(151) / 10, "0.0") & "%"
            Label5_7.Text = Format(RealTimeData(152) / 10, "0.0") & "%"
            Label5_9.Text = Format(RealTimeData(153) / 10, "0.0") & "%"
            Label5_11.Text = Format(RealTimeData(154) / 10, "0.0") & "%"
            Label5_13.Text = Format(RealTimeData(155) / 10, "0.0") & "%"
            Label5_15.Text = Format(RealTimeData(156) / 10, "0.0") & "%"
            Label5_17.Text = Format(RealTimeData(157) / 10, "0.0") & "%"
            Label5_19.Text = Format(RealTimeData(158) / 10, "0.0") & "%"
            Label5_21.Text = Format(RealTimeData(159) / 10, "0.0") & "%"
            Label5_23.Text = Format(RealTimeData(160) / 10, "0.0") & "%"
            Label5_25.Text = Format(RealTimeData(161) / 10, "0.0") & "%"
            Label5_27.Text = Format(RealTimeData(162) / 10, "0.0") & "%"
            Label5_29.Text = Format(RealTimeData(163) / 10, "0.0") & "%"
            Label5_31.Text = Format(RealTimeData(164) / 10, "0.0") & "%"


            ' The last series ends at 179 = 90 + 6 * 15 - 1. RealTimeData must have at least 180
            ' entries, or this line throws on the tick.
            Label6_3.Text = Format(RealTimeData(165) / 10, "0.0") & "%"
            Label6_5.Text = Format(RealTimeData(166) / 10, "0.0") & "%"
            Label6_7.Text = Format(RealTimeData(167) / 10, "0.0") & "%"
            Label6_9.Text = Format(RealTimeData(168) / 10, "0.0") & "%"
            Label6_11.Text = Format(RealTimeData(169) / 10, "0.0") & "%"
            Label6_13.Text = Format(RealTimeData(170) / 10, "0.0") & "%"
            Label6_15.Text = Format(RealTimeData(171) / 10, "0.0") & "%"
            Label6_17.Text = Format(RealTimeData(172) / 10, "0.0") & "%"
            Label6_19.Text = Format(RealTimeData(173) / 10, "0.0") & "%"
            Label6_21.Text = Format(RealTimeData(174) / 10, "0.0") & "%"
            Label6_23.Text = Format(RealTimeData(175) / 10, "0.0") & "%"
            Label6_25.Text = Format(RealTimeData(176) / 10, "0.0") & "%"
            Label6_27.Text = Format(RealTimeData(177) / 10, "0.0") & "%"
            Label6_29.Text = Format(RealTimeData(178) / 10, "0.0") & "%"
            ' This is the last write of a good tick. The Select in the load handler never limits
            ' it, so this label is refreshed even when its group box is disabled.
            Label6_31.Text = Format(RealTimeData(179) / 10, "0.0") & "%"

        End If

    End Sub

End Class
