<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyControl
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.LblName = New System.Windows.Forms.Label()
        Me.myTrackBar1 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.LblView = New System.Windows.Forms.Label()
        CType(Me.myTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblName
        '
        Me.LblName.Location = New System.Drawing.Point(2, 7)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(140, 18)
        Me.LblName.TabIndex = 0
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'myTrackBar1
        '
        Me.myTrackBar1.AutoSize = False
        Me.myTrackBar1.Location = New System.Drawing.Point(160, 2)
        Me.myTrackBar1.Name = "myTrackBar1"
        Me.myTrackBar1.Size = New System.Drawing.Size(86, 26)
        Me.myTrackBar1.TabIndex = 1
        Me.myTrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(232, 5)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(62, 21)
        Me.NumericUpDown1.TabIndex = 2
        '
        'LblUnit
        '
        Me.LblUnit.Location = New System.Drawing.Point(296, 7)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(26, 18)
        Me.LblUnit.TabIndex = 3
        '
        'LblRange
        '
        Me.LblRange.Location = New System.Drawing.Point(362, 7)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(80, 18)
        Me.LblRange.TabIndex = 4
        '
        'LblView
        '
        Me.LblView.ForeColor = System.Drawing.Color.Sienna
        Me.LblView.Location = New System.Drawing.Point(434, 7)
        Me.LblView.Name = "LblView"
        Me.LblView.Size = New System.Drawing.Size(78, 18)
        Me.LblView.TabIndex = 5
        '
        'MyControl
        '
        Me.Controls.Add(Me.LblView)
        Me.Controls.Add(Me.LblRange)
        Me.Controls.Add(Me.LblUnit)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.myTrackBar1)
        Me.Controls.Add(Me.LblName)
        Me.Name = "MyControl"
        Me.Size = New System.Drawing.Size(514, 30)
        CType(Me.myTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents myTrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblUnit As System.Windows.Forms.Label
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents LblView As System.Windows.Forms.Label

End Class
