<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_NonEssential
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_NonEssential))
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MyControl5 = New HMP300.MyControl()
        Me.MyControl6 = New HMP300.MyControl()
        Me.MyControl3 = New HMP300.MyControl()
        Me.MyControl4 = New HMP300.MyControl()
        Me.MyControl1 = New HMP300.MyControl()
        Me.MyControl2 = New HMP300.MyControl()
        Me.Panel8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Controls.Add(Me.GroupBox3)
        Me.Panel8.Controls.Add(Me.GroupBox2)
        Me.Panel8.Controls.Add(Me.GroupBox1)
        Me.Panel8.Name = "Panel8"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.MyControl5)
        Me.Panel3.Controls.Add(Me.MyControl6)
        Me.Panel3.Name = "Panel3"
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.MyControl3)
        Me.Panel2.Controls.Add(Me.MyControl4)
        Me.Panel2.Name = "Panel2"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.MyControl1)
        Me.Panel1.Controls.Add(Me.MyControl2)
        Me.Panel1.Name = "Panel1"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MyControl5
        '
        resources.ApplyResources(Me.MyControl5, "MyControl5")
        Me.MyControl5.CName = "延时值"
        Me.MyControl5.CNTScale = CType(1, Long)
        Me.MyControl5.CNumIncrement = 1.0R
        Me.MyControl5.CNumMax = 3600.0R
        Me.MyControl5.CNumMin = 0.0R
        Me.MyControl5.CNumPoint = 0.0R
        Me.MyControl5.CNumRightMove = CType(0, Long)
        Me.MyControl5.CRange = "(0-3600)s"
        Me.MyControl5.CRangeRightMove = CType(5, Long)
        Me.MyControl5.CTrackBarRightMove = -18
        Me.MyControl5.CTrackValue = CType(0, Long)
        Me.MyControl5.CTrackValue_init = 0.0R
        Me.MyControl5.CUnit = "s"
        Me.MyControl5.CUnit_init = "V"
        Me.MyControl5.CView = "CView"
        Me.MyControl5.CViewStyle = HMP300.MyControl.CVType.显示时间
        Me.MyControl5.Name = "MyControl5"
        '
        'MyControl6
        '
        resources.ApplyResources(Me.MyControl6, "MyControl6")
        Me.MyControl6.CName = "阈值"
        Me.MyControl6.CNTScale = CType(1, Long)
        Me.MyControl6.CNumIncrement = 1.0R
        Me.MyControl6.CNumMax = 200.0R
        Me.MyControl6.CNumMin = 0.0R
        Me.MyControl6.CNumPoint = 0.0R
        Me.MyControl6.CNumRightMove = CType(0, Long)
        Me.MyControl6.CRange = "(0-200)%"
        Me.MyControl6.CRangeRightMove = CType(5, Long)
        Me.MyControl6.CTrackBarRightMove = -18
        Me.MyControl6.CTrackValue = CType(0, Long)
        Me.MyControl6.CTrackValue_init = 0.0R
        Me.MyControl6.CUnit = "%"
        Me.MyControl6.CUnit_init = ""
        Me.MyControl6.CView = "CView"
        Me.MyControl6.CViewStyle = HMP300.MyControl.CVType.正常显示
        Me.MyControl6.Name = "MyControl6"
        '
        'MyControl3
        '
        resources.ApplyResources(Me.MyControl3, "MyControl3")
        Me.MyControl3.CName = "延时值"
        Me.MyControl3.CNTScale = CType(1, Long)
        Me.MyControl3.CNumIncrement = 1.0R
        Me.MyControl3.CNumMax = 3600.0R
        Me.MyControl3.CNumMin = 0.0R
        Me.MyControl3.CNumPoint = 0.0R
        Me.MyControl3.CNumRightMove = CType(0, Long)
        Me.MyControl3.CRange = "(0-3600)s"
        Me.MyControl3.CRangeRightMove = CType(5, Long)
        Me.MyControl3.CTrackBarRightMove = -18
        Me.MyControl3.CTrackValue = CType(0, Long)
        Me.MyControl3.CTrackValue_init = 0.0R
        Me.MyControl3.CUnit = "s"
        Me.MyControl3.CUnit_init = "V"
        Me.MyControl3.CView = "CView"
        Me.MyControl3.CViewStyle = HMP300.MyControl.CVType.显示时间
        Me.MyControl3.Name = "MyControl3"
        '
        'MyControl4
        '
        resources.ApplyResources(Me.MyControl4, "MyControl4")
        Me.MyControl4.CName = "阈值"
        Me.MyControl4.CNTScale = CType(1, Long)
        Me.MyControl4.CNumIncrement = 1.0R
        Me.MyControl4.CNumMax = 200.0R
        Me.MyControl4.CNumMin = 0.0R
        Me.MyControl4.CNumPoint = 0.0R
        Me.MyControl4.CNumRightMove = CType(0, Long)
        Me.MyControl4.CRange = "(0-200)%"
        Me.MyControl4.CRangeRightMove = CType(5, Long)
        Me.MyControl4.CTrackBarRightMove = -18
        Me.MyControl4.CTrackValue = CType(0, Long)
        Me.MyControl4.CTrackValue_init = 0.0R
        Me.MyControl4.CUnit = "%"
        Me.MyControl4.CUnit_init = ""
        Me.MyControl4.CView = "CView"
        Me.MyControl4.CViewStyle = HMP300.MyControl.CVType.正常显示
        Me.MyControl4.Name = "MyControl4"
        '
        'MyControl1
        '
        resources.ApplyResources(Me.MyControl1, "MyControl1")
        Me.MyControl1.CName = "延时值"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1.0R
        Me.MyControl1.CNumMax = 3600.0R
        Me.MyControl1.CNumMin = 0.0R
        Me.MyControl1.CNumPoint = 0.0R
        Me.MyControl1.CNumRightMove = CType(0, Long)
        Me.MyControl1.CRange = "(0-3600)s"
        Me.MyControl1.CRangeRightMove = CType(5, Long)
        Me.MyControl1.CTrackBarRightMove = -18
        Me.MyControl1.CTrackValue = CType(0, Long)
        Me.MyControl1.CTrackValue_init = 0.0R
        Me.MyControl1.CUnit = "s"
        Me.MyControl1.CUnit_init = "V"
        Me.MyControl1.CView = "CView"
        Me.MyControl1.CViewStyle = HMP300.MyControl.CVType.显示时间
        Me.MyControl1.Name = "MyControl1"
        '
        'MyControl2
        '
        resources.ApplyResources(Me.MyControl2, "MyControl2")
        Me.MyControl2.CName = "阈值"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1.0R
        Me.MyControl2.CNumMax = 200.0R
        Me.MyControl2.CNumMin = 0.0R
        Me.MyControl2.CNumPoint = 0.0R
        Me.MyControl2.CNumRightMove = CType(0, Long)
        Me.MyControl2.CRange = "(0-200)%"
        Me.MyControl2.CRangeRightMove = CType(5, Long)
        Me.MyControl2.CTrackBarRightMove = -18
        Me.MyControl2.CTrackValue = CType(0, Long)
        Me.MyControl2.CTrackValue_init = 0.0R
        Me.MyControl2.CUnit = "%"
        Me.MyControl2.CUnit_init = ""
        Me.MyControl2.CView = "CView"
        Me.MyControl2.CViewStyle = HMP300.MyControl.CVType.正常显示
        Me.MyControl2.Name = "MyControl2"
        '
        'Frm_NonEssential
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel8)
        Me.Name = "Frm_NonEssential"
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MyControl1 As HMP300.MyControl
    Friend WithEvents MyControl2 As HMP300.MyControl
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MyControl5 As HMP300.MyControl
    Friend WithEvents MyControl6 As HMP300.MyControl
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MyControl3 As HMP300.MyControl
    Friend WithEvents MyControl4 As HMP300.MyControl
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
End Class
