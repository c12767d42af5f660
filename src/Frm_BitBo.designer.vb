Partial Class Frm_BitBo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_BitBo))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6_31 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label6_29 = New System.Windows.Forms.Label
        Me.Label6_27 = New System.Windows.Forms.Label
        Me.Label6_25 = New System.Windows.Forms.Label
        Me.Label6_23 = New System.Windows.Forms.Label
        Me.Label6_21 = New System.Windows.Forms.Label
        Me.Label6_19 = New System.Windows.Forms.Label
        Me.Label6_17 = New System.Windows.Forms.Label
        Me.Label6_15 = New System.Windows.Forms.Label
        Me.Label6_13 = New System.Windows.Forms.Label
        Me.Label6_11 = New System.Windows.Forms.Label
        Me.Label6_9 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label6_7 = New System.Windows.Forms.Label
        Me.Label6_5 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label6_3 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label5_31 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label5_29 = New System.Windows.Forms.Label
        Me.Label5_27 = New System.Windows.Forms.Label
        Me.Label5_25 = New System.Windows.Forms.Label
        Me.Label5_23 = New System.Windows.Forms.Label
        Me.Label5_21 = New System.Windows.Forms.Label
        Me.Label5_19 = New System.Windows.Forms.Label
        Me.Label5_17 = New System.Windows.Forms.Label
        Me.Label5_15 = New System.Windows.Forms.Label
        Me.Label5_13 = New System.Windows.Forms.Label
        Me.Label5_11 = New System.Windows.Forms.Label
        Me.Label5_9 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label5_7 = New System.Windows.Forms.Label
        Me.Label5_5 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label5_3 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4_31 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4_29 = New System.Windows.Forms.Label
        Me.Label4_27 = New System.Windows.Forms.Label
        Me.Label4_25 = New System.Windows.Forms.Label
        Me.Label4_23 = New System.Windows.Forms.Label
        Me.Label4_21 = New System.Windows.Forms.Label
        Me.Label4_19 = New System.Windows.Forms.Label
        Me.Label4_17 = New System.Windows.Forms.Label
        Me.Label4_15 = New System.Windows.Forms.Label
        Me.Label4_13 = New System.Windows.Forms.Label
        Me.Label4_11 = New System.Windows.Forms.Label
        Me.Label4_9 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label4_7 = New System.Windows.Forms.Label
        Me.Label4_5 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label4_3 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3_31 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label3_29 = New System.Windows.Forms.Label
        Me.Label3_27 = New System.Windows.Forms.Label
        Me.Label3_25 = New System.Windows.Forms.Label
        Me.Label3_23 = New System.Windows.Forms.Label
        Me.Label3_21 = New System.Windows.Forms.Label
        Me.Label3_19 = New System.Windows.Forms.Label
        Me.Label3_17 = New System.Windows.Forms.Label
        Me.Label3_15 = New System.Windows.Forms.Label
        Me.Label3_13 = New System.Windows.Forms.Label
        Me.Label3_11 = New System.Windows.Forms.Label
        Me.Label3_9 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label3_7 = New System.Windows.Forms.Label
        Me.Label3_5 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label3_3 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2_31 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label2_29 = New System.Windows.Forms.Label
        Me.Label2_27 = New System.Windows.Forms.Label
        Me.Label2_25 = New System.Windows.Forms.Label
        Me.Label2_23 = New System.Windows.Forms.Label
        Me.Label2_21 = New System.Windows.Forms.Label
        Me.Label2_19 = New System.Windows.Forms.Label
        Me.Label2_17 = New System.Windows.Forms.Label
        Me.Label2_15 = New System.Windows.Forms.Label
        Me.Label2_13 = New System.Windows.Forms.Label
        Me.Label2_11 = New System.Windows.Forms.Label
        Me.Label2_9 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label2_7 = New System.Windows.Forms.Label
        Me.Label2_5 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label2_3 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label1_31 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label1_29 = New System.Windows.Forms.Label
        Me.Label1_27 = New System.Windows.Forms.Label
        Me.Label1_25 = New System.Windows.Forms.Label
        Me.Label1_23 = New System.Windows.Forms.Label
        Me.Label1_21 = New System.Windows.Forms.Label
        Me.Label1_19 = New System.Windows.Forms.Label
        Me.Label1_17 = New System.Windows.Forms.Label
        Me.Label1_15 = New System.Windows.Forms.Label
        Me.Label1_13 = New System.Windows.Forms.Label
        Me.Label1_11 = New System.Windows.Forms.Label
        Me.Label1_9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label333 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label1_7 = New System.Windows.Forms.Label
        Me.Label1_5 = New System.Windows.Forms.Label
        Me.LblModule3 = New System.Windows.Forms.Label
        Me.LblModule2 = New System.Windows.Forms.Label
        Me.Label1_3 = New System.Windows.Forms.Label
        Me.LblModule1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox10
        '
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.Label49)
        Me.GroupBox10.Controls.Add(Me.Label64)
        Me.GroupBox10.Controls.Add(Me.Label79)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.Khaki
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.Khaki
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Name = "Label21"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label34.Name = "Label34"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.BackColor = System.Drawing.Color.Khaki
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Name = "Label49"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label64.Name = "Label64"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label79.Name = "Label79"
        '
        'GroupBox9
        '
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Controls.Add(Me.Label1)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Khaki
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Khaki
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.Khaki
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label19.Name = "Label19"
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.Label6_31)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label6_29)
        Me.GroupBox5.Controls.Add(Me.Label6_27)
        Me.GroupBox5.Controls.Add(Me.Label6_25)
        Me.GroupBox5.Controls.Add(Me.Label6_23)
        Me.GroupBox5.Controls.Add(Me.Label6_21)
        Me.GroupBox5.Controls.Add(Me.Label6_19)
        Me.GroupBox5.Controls.Add(Me.Label6_17)
        Me.GroupBox5.Controls.Add(Me.Label6_15)
        Me.GroupBox5.Controls.Add(Me.Label6_13)
        Me.GroupBox5.Controls.Add(Me.Label6_11)
        Me.GroupBox5.Controls.Add(Me.Label6_9)
        Me.GroupBox5.Controls.Add(Me.Label80)
        Me.GroupBox5.Controls.Add(Me.Label83)
        Me.GroupBox5.Controls.Add(Me.Label85)
        Me.GroupBox5.Controls.Add(Me.Label86)
        Me.GroupBox5.Controls.Add(Me.Label87)
        Me.GroupBox5.Controls.Add(Me.Label88)
        Me.GroupBox5.Controls.Add(Me.Label89)
        Me.GroupBox5.Controls.Add(Me.Label90)
        Me.GroupBox5.Controls.Add(Me.Label91)
        Me.GroupBox5.Controls.Add(Me.Label92)
        Me.GroupBox5.Controls.Add(Me.Label93)
        Me.GroupBox5.Controls.Add(Me.Label6_7)
        Me.GroupBox5.Controls.Add(Me.Label6_5)
        Me.GroupBox5.Controls.Add(Me.Label96)
        Me.GroupBox5.Controls.Add(Me.Label97)
        Me.GroupBox5.Controls.Add(Me.Label6_3)
        Me.GroupBox5.Controls.Add(Me.Label99)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Label6_31
        '
        resources.ApplyResources(Me.Label6_31, "Label6_31")
        Me.Label6_31.BackColor = System.Drawing.Color.Transparent
        Me.Label6_31.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_31.Name = "Label6_31"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        '
        'Label6_29
        '
        resources.ApplyResources(Me.Label6_29, "Label6_29")
        Me.Label6_29.BackColor = System.Drawing.Color.Transparent
        Me.Label6_29.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_29.Name = "Label6_29"
        '
        'Label6_27
        '
        resources.ApplyResources(Me.Label6_27, "Label6_27")
        Me.Label6_27.BackColor = System.Drawing.Color.Transparent
        Me.Label6_27.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_27.Name = "Label6_27"
        '
        'Label6_25
        '
        resources.ApplyResources(Me.Label6_25, "Label6_25")
        Me.Label6_25.BackColor = System.Drawing.Color.Transparent
        Me.Label6_25.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_25.Name = "Label6_25"
        '
        'Label6_23
        '
        resources.ApplyResources(Me.Label6_23, "Label6_23")
        Me.Label6_23.BackColor = System.Drawing.Color.Transparent
        Me.Label6_23.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_23.Name = "Label6_23"
        '
        'Label6_21
        '
        resources.ApplyResources(Me.Label6_21, "Label6_21")
        Me.Label6_21.BackColor = System.Drawing.Color.Transparent
        Me.Label6_21.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_21.Name = "Label6_21"
        '
        'Label6_19
        '
        resources.ApplyResources(Me.Label6_19, "Label6_19")
        Me.Label6_19.BackColor = System.Drawing.Color.Transparent
        Me.Label6_19.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_19.Name = "Label6_19"
        '
        'Label6_17
        '
        resources.ApplyResources(Me.Label6_17, "Label6_17")
        Me.Label6_17.BackColor = System.Drawing.Color.Transparent
        Me.Label6_17.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_17.Name = "Label6_17"
        '
        'Label6_15
        '
        resources.ApplyResources(Me.Label6_15, "Label6_15")
        Me.Label6_15.BackColor = System.Drawing.Color.Transparent
        Me.Label6_15.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_15.Name = "Label6_15"
        '
        'Label6_13
        '
        resources.ApplyResources(Me.Label6_13, "Label6_13")
        Me.Label6_13.BackColor = System.Drawing.Color.Transparent
        Me.Label6_13.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_13.Name = "Label6_13"
        '
        'Label6_11
        '
        resources.ApplyResources(Me.Label6_11, "Label6_11")
        Me.Label6_11.BackColor = System.Drawing.Color.Transparent
        Me.Label6_11.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_11.Name = "Label6_11"
        '
        'Label6_9
        '
        resources.ApplyResources(Me.Label6_9, "Label6_9")
        Me.Label6_9.BackColor = System.Drawing.Color.Transparent
        Me.Label6_9.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_9.Name = "Label6_9"
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Name = "Label80"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Name = "Label83"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Name = "Label85"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label86.Name = "Label86"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label87.Name = "Label87"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label88.Name = "Label88"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.Name = "Label89"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Name = "Label90"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Name = "Label91"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Name = "Label92"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Name = "Label93"
        '
        'Label6_7
        '
        resources.ApplyResources(Me.Label6_7, "Label6_7")
        Me.Label6_7.BackColor = System.Drawing.Color.Transparent
        Me.Label6_7.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_7.Name = "Label6_7"
        '
        'Label6_5
        '
        resources.ApplyResources(Me.Label6_5, "Label6_5")
        Me.Label6_5.BackColor = System.Drawing.Color.Transparent
        Me.Label6_5.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_5.Name = "Label6_5"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Name = "Label96"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.Name = "Label97"
        '
        'Label6_3
        '
        resources.ApplyResources(Me.Label6_3, "Label6_3")
        Me.Label6_3.BackColor = System.Drawing.Color.Transparent
        Me.Label6_3.ForeColor = System.Drawing.Color.Sienna
        Me.Label6_3.Name = "Label6_3"
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Name = "Label99"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.Label5_31)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label5_29)
        Me.GroupBox4.Controls.Add(Me.Label5_27)
        Me.GroupBox4.Controls.Add(Me.Label5_25)
        Me.GroupBox4.Controls.Add(Me.Label5_23)
        Me.GroupBox4.Controls.Add(Me.Label5_21)
        Me.GroupBox4.Controls.Add(Me.Label5_19)
        Me.GroupBox4.Controls.Add(Me.Label5_17)
        Me.GroupBox4.Controls.Add(Me.Label5_15)
        Me.GroupBox4.Controls.Add(Me.Label5_13)
        Me.GroupBox4.Controls.Add(Me.Label5_11)
        Me.GroupBox4.Controls.Add(Me.Label5_9)
        Me.GroupBox4.Controls.Add(Me.Label65)
        Me.GroupBox4.Controls.Add(Me.Label68)
        Me.GroupBox4.Controls.Add(Me.Label70)
        Me.GroupBox4.Controls.Add(Me.Label71)
        Me.GroupBox4.Controls.Add(Me.Label72)
        Me.GroupBox4.Controls.Add(Me.Label73)
        Me.GroupBox4.Controls.Add(Me.Label74)
        Me.GroupBox4.Controls.Add(Me.Label75)
        Me.GroupBox4.Controls.Add(Me.Label76)
        Me.GroupBox4.Controls.Add(Me.Label77)
        Me.GroupBox4.Controls.Add(Me.Label78)
        Me.GroupBox4.Controls.Add(Me.Label5_7)
        Me.GroupBox4.Controls.Add(Me.Label5_5)
        Me.GroupBox4.Controls.Add(Me.Label81)
        Me.GroupBox4.Controls.Add(Me.Label82)
        Me.GroupBox4.Controls.Add(Me.Label5_3)
        Me.GroupBox4.Controls.Add(Me.Label84)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label5_31
        '
        resources.ApplyResources(Me.Label5_31, "Label5_31")
        Me.Label5_31.BackColor = System.Drawing.Color.Transparent
        Me.Label5_31.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_31.Name = "Label5_31"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Name = "Label13"
        '
        'Label5_29
        '
        resources.ApplyResources(Me.Label5_29, "Label5_29")
        Me.Label5_29.BackColor = System.Drawing.Color.Transparent
        Me.Label5_29.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_29.Name = "Label5_29"
        '
        'Label5_27
        '
        resources.ApplyResources(Me.Label5_27, "Label5_27")
        Me.Label5_27.BackColor = System.Drawing.Color.Transparent
        Me.Label5_27.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_27.Name = "Label5_27"
        '
        'Label5_25
        '
        resources.ApplyResources(Me.Label5_25, "Label5_25")
        Me.Label5_25.BackColor = System.Drawing.Color.Transparent
        Me.Label5_25.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_25.Name = "Label5_25"
        '
        'Label5_23
        '
        resources.ApplyResources(Me.Label5_23, "Label5_23")
        Me.Label5_23.BackColor = System.Drawing.Color.Transparent
        Me.Label5_23.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_23.Name = "Label5_23"
        '
        'Label5_21
        '
        resources.ApplyResources(Me.Label5_21, "Label5_21")
        Me.Label5_21.BackColor = System.Drawing.Color.Transparent
        Me.Label5_21.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_21.Name = "Label5_21"
        '
        'Label5_19
        '
        resources.ApplyResources(Me.Label5_19, "Label5_19")
        Me.Label5_19.BackColor = System.Drawing.Color.Transparent
        Me.Label5_19.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_19.Name = "Label5_19"
        '
        'Label5_17
        '
        resources.ApplyResources(Me.Label5_17, "Label5_17")
        Me.Label5_17.BackColor = System.Drawing.Color.Transparent
        Me.Label5_17.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_17.Name = "Label5_17"
        '
        'Label5_15
        '
        resources.ApplyResources(Me.Label5_15, "Label5_15")
        Me.Label5_15.BackColor = System.Drawing.Color.Transparent
        Me.Label5_15.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_15.Name = "Label5_15"
        '
        'Label5_13
        '
        resources.ApplyResources(Me.Label5_13, "Label5_13")
        Me.Label5_13.BackColor = System.Drawing.Color.Transparent
        Me.Label5_13.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_13.Name = "Label5_13"
        '
        'Label5_11
        '
        resources.ApplyResources(Me.Label5_11, "Label5_11")
        Me.Label5_11.BackColor = System.Drawing.Color.Transparent
        Me.Label5_11.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_11.Name = "Label5_11"
        '
        'Label5_9
        '
        resources.ApplyResources(Me.Label5_9, "Label5_9")
        Me.Label5_9.BackColor = System.Drawing.Color.Transparent
        Me.Label5_9.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_9.Name = "Label5_9"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Name = "Label65"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Name = "Label68"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Name = "Label70"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Name = "Label71"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Name = "Label72"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Name = "Label73"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Name = "Label74"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Name = "Label75"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Name = "Label78"
        '
        'Label5_7
        '
        resources.ApplyResources(Me.Label5_7, "Label5_7")
        Me.Label5_7.BackColor = System.Drawing.Color.Transparent
        Me.Label5_7.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_7.Name = "Label5_7"
        '
        'Label5_5
        '
        resources.ApplyResources(Me.Label5_5, "Label5_5")
        Me.Label5_5.BackColor = System.Drawing.Color.Transparent
        Me.Label5_5.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_5.Name = "Label5_5"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Name = "Label81"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Name = "Label82"
        '
        'Label5_3
        '
        resources.ApplyResources(Me.Label5_3, "Label5_3")
        Me.Label5_3.BackColor = System.Drawing.Color.Transparent
        Me.Label5_3.ForeColor = System.Drawing.Color.Sienna
        Me.Label5_3.Name = "Label5_3"
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.Name = "Label84"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.Label4_31)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label4_29)
        Me.GroupBox3.Controls.Add(Me.Label4_27)
        Me.GroupBox3.Controls.Add(Me.Label4_25)
        Me.GroupBox3.Controls.Add(Me.Label4_23)
        Me.GroupBox3.Controls.Add(Me.Label4_21)
        Me.GroupBox3.Controls.Add(Me.Label4_19)
        Me.GroupBox3.Controls.Add(Me.Label4_17)
        Me.GroupBox3.Controls.Add(Me.Label4_15)
        Me.GroupBox3.Controls.Add(Me.Label4_13)
        Me.GroupBox3.Controls.Add(Me.Label4_11)
        Me.GroupBox3.Controls.Add(Me.Label4_9)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.Label60)
        Me.GroupBox3.Controls.Add(Me.Label61)
        Me.GroupBox3.Controls.Add(Me.Label62)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.Label4_7)
        Me.GroupBox3.Controls.Add(Me.Label4_5)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.Label4_3)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Label4_31
        '
        resources.ApplyResources(Me.Label4_31, "Label4_31")
        Me.Label4_31.BackColor = System.Drawing.Color.Transparent
        Me.Label4_31.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_31.Name = "Label4_31"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'Label4_29
        '
        resources.ApplyResources(Me.Label4_29, "Label4_29")
        Me.Label4_29.BackColor = System.Drawing.Color.Transparent
        Me.Label4_29.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_29.Name = "Label4_29"
        '
        'Label4_27
        '
        resources.ApplyResources(Me.Label4_27, "Label4_27")
        Me.Label4_27.BackColor = System.Drawing.Color.Transparent
        Me.Label4_27.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_27.Name = "Label4_27"
        '
        'Label4_25
        '
        resources.ApplyResources(Me.Label4_25, "Label4_25")
        Me.Label4_25.BackColor = System.Drawing.Color.Transparent
        Me.Label4_25.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_25.Name = "Label4_25"
        '
        'Label4_23
        '
        resources.ApplyResources(Me.Label4_23, "Label4_23")
        Me.Label4_23.BackColor = System.Drawing.Color.Transparent
        Me.Label4_23.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_23.Name = "Label4_23"
        '
        'Label4_21
        '
        resources.ApplyResources(Me.Label4_21, "Label4_21")
        Me.Label4_21.BackColor = System.Drawing.Color.Transparent
        Me.Label4_21.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_21.Name = "Label4_21"
        '
        'Label4_19
        '
        resources.ApplyResources(Me.Label4_19, "Label4_19")
        Me.Label4_19.BackColor = System.Drawing.Color.Transparent
        Me.Label4_19.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_19.Name = "Label4_19"
        '
        'Label4_17
        '
        resources.ApplyResources(Me.Label4_17, "Label4_17")
        Me.Label4_17.BackColor = System.Drawing.Color.Transparent
        Me.Label4_17.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_17.Name = "Label4_17"
        '
        'Label4_15
        '
        resources.ApplyResources(Me.Label4_15, "Label4_15")
        Me.Label4_15.BackColor = System.Drawing.Color.Transparent
        Me.Label4_15.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_15.Name = "Label4_15"
        '
        'Label4_13
        '
        resources.ApplyResources(Me.Label4_13, "Label4_13")
        Me.Label4_13.BackColor = System.Drawing.Color.Transparent
        Me.Label4_13.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_13.Name = "Label4_13"
        '
        'Label4_11
        '
        resources.ApplyResources(Me.Label4_11, "Label4_11")
        Me.Label4_11.BackColor = System.Drawing.Color.Transparent
        Me.Label4_11.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_11.Name = "Label4_11"
        '
        'Label4_9
        '
        resources.ApplyResources(Me.Label4_9, "Label4_9")
        Me.Label4_9.BackColor = System.Drawing.Color.Transparent
        Me.Label4_9.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_9.Name = "Label4_9"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Name = "Label50"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Name = "Label53"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Name = "Label58"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Name = "Label59"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Name = "Label60"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Name = "Label61"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Name = "Label62"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Name = "Label63"
        '
        'Label4_7
        '
        resources.ApplyResources(Me.Label4_7, "Label4_7")
        Me.Label4_7.BackColor = System.Drawing.Color.Transparent
        Me.Label4_7.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_7.Name = "Label4_7"
        '
        'Label4_5
        '
        resources.ApplyResources(Me.Label4_5, "Label4_5")
        Me.Label4_5.BackColor = System.Drawing.Color.Transparent
        Me.Label4_5.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_5.Name = "Label4_5"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Name = "Label66"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Name = "Label67"
        '
        'Label4_3
        '
        resources.ApplyResources(Me.Label4_3, "Label4_3")
        Me.Label4_3.BackColor = System.Drawing.Color.Transparent
        Me.Label4_3.ForeColor = System.Drawing.Color.Sienna
        Me.Label4_3.Name = "Label4_3"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Name = "Label69"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Label3_31)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label3_29)
        Me.GroupBox2.Controls.Add(Me.Label3_27)
        Me.GroupBox2.Controls.Add(Me.Label3_25)
        Me.GroupBox2.Controls.Add(Me.Label3_23)
        Me.GroupBox2.Controls.Add(Me.Label3_21)
        Me.GroupBox2.Controls.Add(Me.Label3_19)
        Me.GroupBox2.Controls.Add(Me.Label3_17)
        Me.GroupBox2.Controls.Add(Me.Label3_15)
        Me.GroupBox2.Controls.Add(Me.Label3_13)
        Me.GroupBox2.Controls.Add(Me.Label3_11)
        Me.GroupBox2.Controls.Add(Me.Label3_9)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label3_7)
        Me.GroupBox2.Controls.Add(Me.Label3_5)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Label3_3)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label3_31
        '
        resources.ApplyResources(Me.Label3_31, "Label3_31")
        Me.Label3_31.BackColor = System.Drawing.Color.Transparent
        Me.Label3_31.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_31.Name = "Label3_31"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'Label3_29
        '
        resources.ApplyResources(Me.Label3_29, "Label3_29")
        Me.Label3_29.BackColor = System.Drawing.Color.Transparent
        Me.Label3_29.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_29.Name = "Label3_29"
        '
        'Label3_27
        '
        resources.ApplyResources(Me.Label3_27, "Label3_27")
        Me.Label3_27.BackColor = System.Drawing.Color.Transparent
        Me.Label3_27.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_27.Name = "Label3_27"
        '
        'Label3_25
        '
        resources.ApplyResources(Me.Label3_25, "Label3_25")
        Me.Label3_25.BackColor = System.Drawing.Color.Transparent
        Me.Label3_25.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_25.Name = "Label3_25"
        '
        'Label3_23
        '
        resources.ApplyResources(Me.Label3_23, "Label3_23")
        Me.Label3_23.BackColor = System.Drawing.Color.Transparent
        Me.Label3_23.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_23.Name = "Label3_23"
        '
        'Label3_21
        '
        resources.ApplyResources(Me.Label3_21, "Label3_21")
        Me.Label3_21.BackColor = System.Drawing.Color.Transparent
        Me.Label3_21.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_21.Name = "Label3_21"
        '
        'Label3_19
        '
        resources.ApplyResources(Me.Label3_19, "Label3_19")
        Me.Label3_19.BackColor = System.Drawing.Color.Transparent
        Me.Label3_19.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_19.Name = "Label3_19"
        '
        'Label3_17
        '
        resources.ApplyResources(Me.Label3_17, "Label3_17")
        Me.Label3_17.BackColor = System.Drawing.Color.Transparent
        Me.Label3_17.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_17.Name = "Label3_17"
        '
        'Label3_15
        '
        resources.ApplyResources(Me.Label3_15, "Label3_15")
        Me.Label3_15.BackColor = System.Drawing.Color.Transparent
        Me.Label3_15.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_15.Name = "Label3_15"
        '
        'Label3_13
        '
        resources.ApplyResources(Me.Label3_13, "Label3_13")
        Me.Label3_13.BackColor = System.Drawing.Color.Transparent
        Me.Label3_13.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_13.Name = "Label3_13"
        '
        'Label3_11
        '
        resources.ApplyResources(Me.Label3_11, "Label3_11")
        Me.Label3_11.BackColor = System.Drawing.Color.Transparent
        Me.Label3_11.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_11.Name = "Label3_11"
        '
        'Label3_9
        '
        resources.ApplyResources(Me.Label3_9, "Label3_9")
        Me.Label3_9.BackColor = System.Drawing.Color.Transparent
        Me.Label3_9.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_9.Name = "Label3_9"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Name = "Label35"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Name = "Label38"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Name = "Label41"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Name = "Label42"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Name = "Label45"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Name = "Label46"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Name = "Label48"
        '
        'Label3_7
        '
        resources.ApplyResources(Me.Label3_7, "Label3_7")
        Me.Label3_7.BackColor = System.Drawing.Color.Transparent
        Me.Label3_7.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_7.Name = "Label3_7"
        '
        'Label3_5
        '
        resources.ApplyResources(Me.Label3_5, "Label3_5")
        Me.Label3_5.BackColor = System.Drawing.Color.Transparent
        Me.Label3_5.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_5.Name = "Label3_5"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Name = "Label52"
        '
        'Label3_3
        '
        resources.ApplyResources(Me.Label3_3, "Label3_3")
        Me.Label3_3.BackColor = System.Drawing.Color.Transparent
        Me.Label3_3.ForeColor = System.Drawing.Color.Sienna
        Me.Label3_3.Name = "Label3_3"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Name = "Label54"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label2_31)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label2_29)
        Me.GroupBox1.Controls.Add(Me.Label2_27)
        Me.GroupBox1.Controls.Add(Me.Label2_25)
        Me.GroupBox1.Controls.Add(Me.Label2_23)
        Me.GroupBox1.Controls.Add(Me.Label2_21)
        Me.GroupBox1.Controls.Add(Me.Label2_19)
        Me.GroupBox1.Controls.Add(Me.Label2_17)
        Me.GroupBox1.Controls.Add(Me.Label2_15)
        Me.GroupBox1.Controls.Add(Me.Label2_13)
        Me.GroupBox1.Controls.Add(Me.Label2_11)
        Me.GroupBox1.Controls.Add(Me.Label2_9)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label2_7)
        Me.GroupBox1.Controls.Add(Me.Label2_5)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label2_3)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label2_31
        '
        resources.ApplyResources(Me.Label2_31, "Label2_31")
        Me.Label2_31.BackColor = System.Drawing.Color.Transparent
        Me.Label2_31.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_31.Name = "Label2_31"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'Label2_29
        '
        resources.ApplyResources(Me.Label2_29, "Label2_29")
        Me.Label2_29.BackColor = System.Drawing.Color.Transparent
        Me.Label2_29.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_29.Name = "Label2_29"
        '
        'Label2_27
        '
        resources.ApplyResources(Me.Label2_27, "Label2_27")
        Me.Label2_27.BackColor = System.Drawing.Color.Transparent
        Me.Label2_27.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_27.Name = "Label2_27"
        '
        'Label2_25
        '
        resources.ApplyResources(Me.Label2_25, "Label2_25")
        Me.Label2_25.BackColor = System.Drawing.Color.Transparent
        Me.Label2_25.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_25.Name = "Label2_25"
        '
        'Label2_23
        '
        resources.ApplyResources(Me.Label2_23, "Label2_23")
        Me.Label2_23.BackColor = System.Drawing.Color.Transparent
        Me.Label2_23.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_23.Name = "Label2_23"
        '
        'Label2_21
        '
        resources.ApplyResources(Me.Label2_21, "Label2_21")
        Me.Label2_21.BackColor = System.Drawing.Color.Transparent
        Me.Label2_21.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_21.Name = "Label2_21"
        '
        'Label2_19
        '
        resources.ApplyResources(Me.Label2_19, "Label2_19")
        Me.Label2_19.BackColor = System.Drawing.Color.Transparent
        Me.Label2_19.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_19.Name = "Label2_19"
        '
        'Label2_17
        '
        resources.ApplyResources(Me.Label2_17, "Label2_17")
        Me.Label2_17.BackColor = System.Drawing.Color.Transparent
        Me.Label2_17.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_17.Name = "Label2_17"
        '
        'Label2_15
        '
        resources.ApplyResources(Me.Label2_15, "Label2_15")
        Me.Label2_15.BackColor = System.Drawing.Color.Transparent
        Me.Label2_15.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_15.Name = "Label2_15"
        '
        'Label2_13
        '
        resources.ApplyResources(Me.Label2_13, "Label2_13")
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_13.Name = "Label2_13"
        '
        'Label2_11
        '
        resources.ApplyResources(Me.Label2_11, "Label2_11")
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_11.Name = "Label2_11"
        '
        'Label2_9
        '
        resources.ApplyResources(Me.Label2_9, "Label2_9")
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_9.Name = "Label2_9"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Name = "Label22"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Name = "Label29"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Name = "Label30"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Name = "Label31"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Name = "Label32"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Name = "Label33"
        '
        'Label2_7
        '
        resources.ApplyResources(Me.Label2_7, "Label2_7")
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_7.Name = "Label2_7"
        '
        'Label2_5
        '
        resources.ApplyResources(Me.Label2_5, "Label2_5")
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_5.Name = "Label2_5"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Name = "Label36"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Name = "Label37"
        '
        'Label2_3
        '
        resources.ApplyResources(Me.Label2_3, "Label2_3")
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.ForeColor = System.Drawing.Color.Sienna
        Me.Label2_3.Name = "Label2_3"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Name = "Label39"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.Label1_31)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label1_29)
        Me.GroupBox6.Controls.Add(Me.Label1_27)
        Me.GroupBox6.Controls.Add(Me.Label1_25)
        Me.GroupBox6.Controls.Add(Me.Label1_23)
        Me.GroupBox6.Controls.Add(Me.Label1_21)
        Me.GroupBox6.Controls.Add(Me.Label1_19)
        Me.GroupBox6.Controls.Add(Me.Label1_17)
        Me.GroupBox6.Controls.Add(Me.Label1_15)
        Me.GroupBox6.Controls.Add(Me.Label1_13)
        Me.GroupBox6.Controls.Add(Me.Label1_11)
        Me.GroupBox6.Controls.Add(Me.Label1_9)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Label333)
        Me.GroupBox6.Controls.Add(Me.Label222)
        Me.GroupBox6.Controls.Add(Me.Label111)
        Me.GroupBox6.Controls.Add(Me.Label1_7)
        Me.GroupBox6.Controls.Add(Me.Label1_5)
        Me.GroupBox6.Controls.Add(Me.LblModule3)
        Me.GroupBox6.Controls.Add(Me.LblModule2)
        Me.GroupBox6.Controls.Add(Me.Label1_3)
        Me.GroupBox6.Controls.Add(Me.LblModule1)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label1_31
        '
        resources.ApplyResources(Me.Label1_31, "Label1_31")
        Me.Label1_31.BackColor = System.Drawing.Color.Transparent
        Me.Label1_31.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_31.Name = "Label1_31"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        '
        'Label1_29
        '
        resources.ApplyResources(Me.Label1_29, "Label1_29")
        Me.Label1_29.BackColor = System.Drawing.Color.Transparent
        Me.Label1_29.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_29.Name = "Label1_29"
        '
        'Label1_27
        '
        resources.ApplyResources(Me.Label1_27, "Label1_27")
        Me.Label1_27.BackColor = System.Drawing.Color.Transparent
        Me.Label1_27.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_27.Name = "Label1_27"
        '
        'Label1_25
        '
        resources.ApplyResources(Me.Label1_25, "Label1_25")
        Me.Label1_25.BackColor = System.Drawing.Color.Transparent
        Me.Label1_25.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_25.Name = "Label1_25"
        '
        'Label1_23
        '
        resources.ApplyResources(Me.Label1_23, "Label1_23")
        Me.Label1_23.BackColor = System.Drawing.Color.Transparent
        Me.Label1_23.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_23.Name = "Label1_23"
        '
        'Label1_21
        '
        resources.ApplyResources(Me.Label1_21, "Label1_21")
        Me.Label1_21.BackColor = System.Drawing.Color.Transparent
        Me.Label1_21.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_21.Name = "Label1_21"
        '
        'Label1_19
        '
        resources.ApplyResources(Me.Label1_19, "Label1_19")
        Me.Label1_19.BackColor = System.Drawing.Color.Transparent
        Me.Label1_19.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_19.Name = "Label1_19"
        '
        'Label1_17
        '
        resources.ApplyResources(Me.Label1_17, "Label1_17")
        Me.Label1_17.BackColor = System.Drawing.Color.Transparent
        Me.Label1_17.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_17.Name = "Label1_17"
        '
        'Label1_15
        '
        resources.ApplyResources(Me.Label1_15, "Label1_15")
        Me.Label1_15.BackColor = System.Drawing.Color.Transparent
        Me.Label1_15.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_15.Name = "Label1_15"
        '
        'Label1_13
        '
        resources.ApplyResources(Me.Label1_13, "Label1_13")
        Me.Label1_13.BackColor = System.Drawing.Color.Transparent
        Me.Label1_13.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_13.Name = "Label1_13"
        '
        'Label1_11
        '
        resources.ApplyResources(Me.Label1_11, "Label1_11")
        Me.Label1_11.BackColor = System.Drawing.Color.Transparent
        Me.Label1_11.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_11.Name = "Label1_11"
        '
        'Label1_9
        '
        resources.ApplyResources(Me.Label1_9, "Label1_9")
        Me.Label1_9.BackColor = System.Drawing.Color.Transparent
        Me.Label1_9.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_9.Name = "Label1_9"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'Label333
        '
        resources.ApplyResources(Me.Label333, "Label333")
        Me.Label333.BackColor = System.Drawing.Color.Transparent
        Me.Label333.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label333.Name = "Label333"
        '
        'Label222
        '
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.BackColor = System.Drawing.Color.Transparent
        Me.Label222.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label222.Name = "Label222"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label111.Name = "Label111"
        '
        'Label1_7
        '
        resources.ApplyResources(Me.Label1_7, "Label1_7")
        Me.Label1_7.BackColor = System.Drawing.Color.Transparent
        Me.Label1_7.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_7.Name = "Label1_7"
        '
        'Label1_5
        '
        resources.ApplyResources(Me.Label1_5, "Label1_5")
        Me.Label1_5.BackColor = System.Drawing.Color.Transparent
        Me.Label1_5.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_5.Name = "Label1_5"
        '
        'LblModule3
        '
        resources.ApplyResources(Me.LblModule3, "LblModule3")
        Me.LblModule3.BackColor = System.Drawing.Color.Transparent
        Me.LblModule3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblModule3.Name = "LblModule3"
        '
        'LblModule2
        '
        resources.ApplyResources(Me.LblModule2, "LblModule2")
        Me.LblModule2.BackColor = System.Drawing.Color.Transparent
        Me.LblModule2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblModule2.Name = "LblModule2"
        '
        'Label1_3
        '
        resources.ApplyResources(Me.Label1_3, "Label1_3")
        Me.Label1_3.BackColor = System.Drawing.Color.Transparent
        Me.Label1_3.ForeColor = System.Drawing.Color.Sienna
        Me.Label1_3.Name = "Label1_3"
        '
        'LblModule1
        '
        resources.ApplyResources(Me.LblModule1, "LblModule1")
        Me.LblModule1.BackColor = System.Drawing.Color.Transparent
        Me.LblModule1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblModule1.Name = "LblModule1"
        '
        'Frm_BitBo
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "Frm_BitBo"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
