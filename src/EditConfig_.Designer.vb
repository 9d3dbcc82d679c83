<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditConfig_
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
        Me.NumValue = New System.Windows.Forms.NumericUpDown()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.LblRange = New System.Windows.Forms.Label()
        CType(Me.NumValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblName
        '
        Me.LblName.Location = New System.Drawing.Point(3, 6)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(77, 18)
        Me.LblName.TabIndex = 0
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumValue
        '
        Me.NumValue.Location = New System.Drawing.Point(80, 4)
        Me.NumValue.Name = "NumValue"
        Me.NumValue.Size = New System.Drawing.Size(70, 21)
        Me.NumValue.TabIndex = 1
        '
        'LblUnit
        '
        Me.LblUnit.Location = New System.Drawing.Point(152, 6)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(40, 18)
        Me.LblUnit.TabIndex = 2
        Me.LblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrackBar1
        '
        Me.TrackBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(192, 2)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(166, 26)
        Me.TrackBar1.TabIndex = 3
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'LblRange
        '
        Me.LblRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRange.Location = New System.Drawing.Point(360, 6)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(88, 18)
        Me.LblRange.TabIndex = 4
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EditConfig_
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.LblRange)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.LblUnit)
        Me.Controls.Add(Me.NumValue)
        Me.Controls.Add(Me.LblName)
        Me.Name = "EditConfig_"
        Me.Size = New System.Drawing.Size(450, 30)
        CType(Me.NumValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents NumValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblUnit As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents LblRange As System.Windows.Forms.Label

End Class
