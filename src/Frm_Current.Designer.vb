<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Current
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Current))
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.CheckBox103 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel102 = New System.Windows.Forms.Panel()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.Pnl_Grop_1 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.CheckBox104 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.MyControl1 = New HMP300.MyControl()
        Me.MyControl2 = New HMP300.MyControl()
        Me.MyControl3 = New HMP300.MyControl()
        Me.MyControl4 = New HMP300.MyControl()
        Me.MyControl5 = New HMP300.MyControl()
        Me.MyControl6 = New HMP300.MyControl()
        Me.MyControl101 = New HMP300.MyControl()
        Me.MyControl102 = New HMP300.MyControl()
        Me.MyControl103 = New HMP300.MyControl()
        Me.MyControl104 = New HMP300.MyControl()
        Me.MyControl105 = New HMP300.MyControl()
        Me.MyControl106 = New HMP300.MyControl()
        Me.MyControl107 = New HMP300.MyControl()
        Me.MyControl108 = New HMP300.MyControl()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Pnl_Grop_1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Controls.Add(Me.Pnl_Grop_1)
        Me.Panel8.Controls.Add(Me.Panel1)
        Me.Panel8.Name = "Panel8"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MyControl3)
        Me.Panel3.Controls.Add(Me.MyControl4)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.GroupBox4)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel103)
        Me.GroupBox4.Controls.Add(Me.CheckBox103)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel103
        '
        Me.Panel103.Controls.Add(Me.MyControl106)
        Me.Panel103.Controls.Add(Me.MyControl105)
        resources.ApplyResources(Me.Panel103, "Panel103")
        Me.Panel103.Name = "Panel103"
        '
        'CheckBox103
        '
        resources.ApplyResources(Me.CheckBox103, "CheckBox103")
        Me.CheckBox103.Checked = True
        Me.CheckBox103.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox103.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel102)
        Me.GroupBox2.Controls.Add(Me.CheckBox102)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel102
        '
        Me.Panel102.Controls.Add(Me.MyControl104)
        Me.Panel102.Controls.Add(Me.MyControl103)
        resources.ApplyResources(Me.Panel102, "Panel102")
        Me.Panel102.Name = "Panel102"
        '
        'CheckBox102
        '
        resources.ApplyResources(Me.CheckBox102, "CheckBox102")
        Me.CheckBox102.Checked = True
        Me.CheckBox102.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox102.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.UseVisualStyleBackColor = True
        '
        'Pnl_Grop_1
        '
        Me.Pnl_Grop_1.Controls.Add(Me.GroupBox5)
        resources.ApplyResources(Me.Pnl_Grop_1, "Pnl_Grop_1")
        Me.Pnl_Grop_1.Name = "Pnl_Grop_1"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel101)
        Me.GroupBox5.Controls.Add(Me.CheckBox101)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel101
        '
        Me.Panel101.Controls.Add(Me.MyControl102)
        Me.Panel101.Controls.Add(Me.MyControl101)
        resources.ApplyResources(Me.Panel101, "Panel101")
        Me.Panel101.Name = "Panel101"
        '
        'CheckBox101
        '
        resources.ApplyResources(Me.CheckBox101, "CheckBox101")
        Me.CheckBox101.Checked = True
        Me.CheckBox101.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox101.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox6)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.MyControl2)
        Me.GroupBox6.Controls.Add(Me.MyControl1)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel104)
        Me.GroupBox3.Controls.Add(Me.CheckBox104)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel104
        '
        Me.Panel104.Controls.Add(Me.MyControl108)
        Me.Panel104.Controls.Add(Me.MyControl107)
        resources.ApplyResources(Me.Panel104, "Panel104")
        Me.Panel104.Name = "Panel104"
        '
        'CheckBox104
        '
        resources.ApplyResources(Me.CheckBox104, "CheckBox104")
        Me.CheckBox104.Checked = True
        Me.CheckBox104.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox104.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.Panel5)
        Me.GroupBox7.Controls.Add(Me.CheckBox2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.MyControl5)
        Me.Panel5.Controls.Add(Me.MyControl6)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'MyControl2
        '
        Me.MyControl2.CName = "电流互感器变比"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1.0R
        Me.MyControl2.CNumMax = 6000.0R
        Me.MyControl2.CNumMin = 5.0R
        Me.MyControl2.CNumPoint = 0.0R
        Me.MyControl2.CNumRightMove = CType(20, Long)
        Me.MyControl2.CRange = "(5-6000)/5"
        Me.MyControl2.CRangeRightMove = CType(-17, Long)
        Me.MyControl2.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl2.CTrackValue = CType(500, Long)
        Me.MyControl2.CTrackValue_init = 0R
        Me.MyControl2.CUnit = "/5"
        Me.MyControl2.CUnit_init = "CUnit_init"
        Me.MyControl2.CView = "CView"
        Me.MyControl2.CViewStyle = HMP300.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl2, "MyControl2")
        Me.MyControl2.Name = "MyControl2"
        '
        'MyControl3
        '
        Me.MyControl3.CName = "延时值"
        Me.MyControl3.CNTScale = CType(1, Long)
        Me.MyControl3.CNumIncrement = 1.0R
        Me.MyControl3.CNumMax = 3600.0R
        Me.MyControl3.CNumMin = 0.0R
        Me.MyControl3.CNumPoint = 0.0R
        Me.MyControl3.CNumRightMove = CType(20, Long)
        Me.MyControl3.CRange = "(0-3600)s"
        Me.MyControl3.CRangeRightMove = CType(-17, Long)
        Me.MyControl3.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl3.CTrackValue = CType(0, Long)
        Me.MyControl3.CTrackValue_init = 0R
        Me.MyControl3.CUnit = "s"
        Me.MyControl3.CUnit_init = "A"
        Me.MyControl3.CView = "CView"
        Me.MyControl3.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl3, "MyControl3")
        Me.MyControl3.Name = "MyControl3"
        '
        'MyControl4
        '
        Me.MyControl4.CName = "阈值"
        Me.MyControl4.CNTScale = CType(1, Long)
        Me.MyControl4.CNumIncrement = 1.0R
        Me.MyControl4.CNumMax = 100.0R
        Me.MyControl4.CNumMin = 0.0R
        Me.MyControl4.CNumPoint = 0.0R
        Me.MyControl4.CNumRightMove = CType(20, Long)
        Me.MyControl4.CRange = "(0-100)%"
        Me.MyControl4.CRangeRightMove = CType(-17, Long)
        Me.MyControl4.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl4.CTrackValue = CType(0, Long)
        Me.MyControl4.CTrackValue_init = 0R
        Me.MyControl4.CUnit = "%"
        Me.MyControl4.CUnit_init = "A"
        Me.MyControl4.CView = "CView"
        Me.MyControl4.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl4, "MyControl4")
        Me.MyControl4.Name = "MyControl4"
        '
        'MyControl5
        '
        Me.MyControl5.CName = "延时值"
        Me.MyControl5.CNTScale = CType(1, Long)
        Me.MyControl5.CNumIncrement = 1.0R
        Me.MyControl5.CNumMax = 3600.0R
        Me.MyControl5.CNumMin = 0.0R
        Me.MyControl5.CNumPoint = 0.0R
        Me.MyControl5.CNumRightMove = CType(20, Long)
        Me.MyControl5.CRange = "(0-3600)s"
        Me.MyControl5.CRangeRightMove = CType(-17, Long)
        Me.MyControl5.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl5.CTrackValue = CType(0, Long)
        Me.MyControl5.CTrackValue_init = 0R
        Me.MyControl5.CUnit = "s"
        Me.MyControl5.CUnit_init = "A"
        Me.MyControl5.CView = "CView"
        Me.MyControl5.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl5, "MyControl5")
        Me.MyControl5.Name = "MyControl5"
        '
        'MyControl6
        '
        Me.MyControl6.CName = "阈值"
        Me.MyControl6.CNTScale = CType(1, Long)
        Me.MyControl6.CNumIncrement = 1.0R
        Me.MyControl6.CNumMax = 100.0R
        Me.MyControl6.CNumMin = 0.0R
        Me.MyControl6.CNumPoint = 0.0R
        Me.MyControl6.CNumRightMove = CType(20, Long)
        Me.MyControl6.CRange = "(0-100)%"
        Me.MyControl6.CRangeRightMove = CType(-17, Long)
        Me.MyControl6.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl6.CTrackValue = CType(0, Long)
        Me.MyControl6.CTrackValue_init = 0R
        Me.MyControl6.CUnit = "%"
        Me.MyControl6.CUnit_init = "A"
        Me.MyControl6.CView = "CView"
        Me.MyControl6.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl6, "MyControl6")
        Me.MyControl6.Name = "MyControl6"
        '
        'MyControl101
        '
        Me.MyControl101.CName = "阈值"
        Me.MyControl101.CNTScale = CType(1, Long)
        Me.MyControl101.CNumIncrement = 1.0R
        Me.MyControl101.CNumMax = 200.0R
        Me.MyControl101.CNumMin = 0.0R
        Me.MyControl101.CNumPoint = 0.0R
        Me.MyControl101.CNumRightMove = CType(20, Long)
        Me.MyControl101.CRange = "(0-200)%"
        Me.MyControl101.CRangeRightMove = CType(-17, Long)
        Me.MyControl101.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl101.CTrackValue = CType(0, Long)
        Me.MyControl101.CTrackValue_init = 0R
        Me.MyControl101.CUnit = "%"
        Me.MyControl101.CUnit_init = "A"
        Me.MyControl101.CView = "CView"
        Me.MyControl101.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl101, "MyControl101")
        Me.MyControl101.Name = "MyControl101"
        '
        'MyControl102
        '
        Me.MyControl102.CName = "延时值"
        Me.MyControl102.CNTScale = CType(1, Long)
        Me.MyControl102.CNumIncrement = 1.0R
        Me.MyControl102.CNumMax = 3600.0R
        Me.MyControl102.CNumMin = 0.0R
        Me.MyControl102.CNumPoint = 0.0R
        Me.MyControl102.CNumRightMove = CType(20, Long)
        Me.MyControl102.CRange = "(0-3600)s"
        Me.MyControl102.CRangeRightMove = CType(-17, Long)
        Me.MyControl102.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl102.CTrackValue = CType(0, Long)
        Me.MyControl102.CTrackValue_init = 0R
        Me.MyControl102.CUnit = "s"
        Me.MyControl102.CUnit_init = "A"
        Me.MyControl102.CView = "CView"
        Me.MyControl102.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl102, "MyControl102")
        Me.MyControl102.Name = "MyControl102"
        '
        'MyControl103
        '
        Me.MyControl103.CName = "阈值"
        Me.MyControl103.CNTScale = CType(1, Long)
        Me.MyControl103.CNumIncrement = 1.0R
        Me.MyControl103.CNumMax = 200.0R
        Me.MyControl103.CNumMin = 0.0R
        Me.MyControl103.CNumPoint = 0.0R
        Me.MyControl103.CNumRightMove = CType(20, Long)
        Me.MyControl103.CRange = "(0-200)%"
        Me.MyControl103.CRangeRightMove = CType(-17, Long)
        Me.MyControl103.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl103.CTrackValue = CType(0, Long)
        Me.MyControl103.CTrackValue_init = 0R
        Me.MyControl103.CUnit = "%"
        Me.MyControl103.CUnit_init = "A"
        Me.MyControl103.CView = "CView"
        Me.MyControl103.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl103, "MyControl103")
        Me.MyControl103.Name = "MyControl103"
        '
        'MyControl104
        '
        Me.MyControl104.CName = "延时值"
        Me.MyControl104.CNTScale = CType(1, Long)
        Me.MyControl104.CNumIncrement = 1.0R
        Me.MyControl104.CNumMax = 3600.0R
        Me.MyControl104.CNumMin = 0.0R
        Me.MyControl104.CNumPoint = 0.0R
        Me.MyControl104.CNumRightMove = CType(20, Long)
        Me.MyControl104.CRange = "(0-3600)s"
        Me.MyControl104.CRangeRightMove = CType(-17, Long)
        Me.MyControl104.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl104.CTrackValue = CType(0, Long)
        Me.MyControl104.CTrackValue_init = 0R
        Me.MyControl104.CUnit = "s"
        Me.MyControl104.CUnit_init = "A"
        Me.MyControl104.CView = "CView"
        Me.MyControl104.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl104, "MyControl104")
        Me.MyControl104.Name = "MyControl104"
        '
        'MyControl105
        '
        Me.MyControl105.CName = "阈值"
        Me.MyControl105.CNTScale = CType(1, Long)
        Me.MyControl105.CNumIncrement = 1.0R
        Me.MyControl105.CNumMax = 200.0R
        Me.MyControl105.CNumMin = 0.0R
        Me.MyControl105.CNumPoint = 0.0R
        Me.MyControl105.CNumRightMove = CType(20, Long)
        Me.MyControl105.CRange = "(0-200)%"
        Me.MyControl105.CRangeRightMove = CType(-17, Long)
        Me.MyControl105.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl105.CTrackValue = CType(0, Long)
        Me.MyControl105.CTrackValue_init = 0R
        Me.MyControl105.CUnit = "%"
        Me.MyControl105.CUnit_init = "A"
        Me.MyControl105.CView = "CView"
        Me.MyControl105.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl105, "MyControl105")
        Me.MyControl105.Name = "MyControl105"
        '
        'MyControl106
        '
        Me.MyControl106.CName = "延时值"
        Me.MyControl106.CNTScale = CType(1, Long)
        Me.MyControl106.CNumIncrement = 1.0R
        Me.MyControl106.CNumMax = 3600.0R
        Me.MyControl106.CNumMin = 0.0R
        Me.MyControl106.CNumPoint = 0.0R
        Me.MyControl106.CNumRightMove = CType(20, Long)
        Me.MyControl106.CRange = "(0-3600)s"
        Me.MyControl106.CRangeRightMove = CType(-17, Long)
        Me.MyControl106.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl106.CTrackValue = CType(0, Long)
        Me.MyControl106.CTrackValue_init = 0R
        Me.MyControl106.CUnit = "s"
        Me.MyControl106.CUnit_init = "A"
        Me.MyControl106.CView = "CView"
        Me.MyControl106.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl106, "MyControl106")
        Me.MyControl106.Name = "MyControl106"
        '
        'MyControl107
        '
        Me.MyControl107.CName = "阈值"
        Me.MyControl107.CNTScale = CType(1, Long)
        Me.MyControl107.CNumIncrement = 1.0R
        Me.MyControl107.CNumMax = 200.0R
        Me.MyControl107.CNumMin = 0.0R
        Me.MyControl107.CNumPoint = 0.0R
        Me.MyControl107.CNumRightMove = CType(20, Long)
        Me.MyControl107.CRange = "(0-200)%"
        Me.MyControl107.CRangeRightMove = CType(-17, Long)
        Me.MyControl107.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl107.CTrackValue = CType(0, Long)
        Me.MyControl107.CTrackValue_init = 0R
        Me.MyControl107.CUnit = "%"
        Me.MyControl107.CUnit_init = "A"
        Me.MyControl107.CView = "CView"
        Me.MyControl107.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl107, "MyControl107")
        Me.MyControl107.Name = "MyControl107"
        '
        'MyControl108
        '
        Me.MyControl108.CName = "延时值"
        Me.MyControl108.CNTScale = CType(1, Long)
        Me.MyControl108.CNumIncrement = 1.0R
        Me.MyControl108.CNumMax = 3600.0R
        Me.MyControl108.CNumMin = 0.0R
        Me.MyControl108.CNumPoint = 0.0R
        Me.MyControl108.CNumRightMove = CType(20, Long)
        Me.MyControl108.CRange = "(0-3600)s"
        Me.MyControl108.CRangeRightMove = CType(-17, Long)
        Me.MyControl108.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl108.CTrackValue = CType(0, Long)
        Me.MyControl108.CTrackValue_init = 0R
        Me.MyControl108.CUnit = "s"
        Me.MyControl108.CUnit_init = "A"
        Me.MyControl108.CView = "CView"
        Me.MyControl108.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl108, "MyControl108")
        Me.MyControl108.Name = "MyControl108"
        '
        'MyControl1
        '
        Me.MyControl1.CName = "额定满载电流"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1.0R
        Me.MyControl1.CNumMax = 6000.0R
        Me.MyControl1.CNumMin = 1.0R
        Me.MyControl1.CNumPoint = 0.0R
        Me.MyControl1.CNumRightMove = CType(20, Long)
        Me.MyControl1.CRange = "(1-6000)A"
        Me.MyControl1.CRangeRightMove = CType(-17, Long)
        Me.MyControl1.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl1.CTrackValue = CType(500, Long)
        Me.MyControl1.CTrackValue_init = 0R
        Me.MyControl1.CUnit = "A"
        Me.MyControl1.CUnit_init = "CUnit_init"
        Me.MyControl1.CView = "CView"
        Me.MyControl1.CViewStyle = HMP300.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl1, "MyControl1")
        Me.MyControl1.Name = "MyControl1"
        '
        'Frm_Current
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel8)
        Me.Name = "Frm_Current"
        Me.Panel8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Pnl_Grop_1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel104 As System.Windows.Forms.Panel
    Friend WithEvents MyControl108 As MyControl
    Friend WithEvents MyControl107 As MyControl
    Friend WithEvents CheckBox104 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel103 As System.Windows.Forms.Panel
    Friend WithEvents MyControl106 As MyControl
    Friend WithEvents MyControl105 As MyControl
    Friend WithEvents CheckBox103 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel102 As System.Windows.Forms.Panel
    Friend WithEvents MyControl104 As MyControl
    Friend WithEvents MyControl103 As MyControl
    Friend WithEvents CheckBox102 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_Grop_1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents MyControl102 As MyControl
    Friend WithEvents MyControl101 As MyControl
    Friend WithEvents CheckBox101 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents MyControl1 As MyControl
    Friend WithEvents MyControl2 As MyControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MyControl3 As MyControl
    Friend WithEvents MyControl4 As MyControl
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MyControl5 As MyControl
    Friend WithEvents MyControl6 As MyControl
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
End Class
