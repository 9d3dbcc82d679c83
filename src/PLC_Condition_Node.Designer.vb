<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLC_Condition_Node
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTop = New System.Windows.Forms.Label()
        Me.LblBottom = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblTop
        '
        Me.LblTop.Font = New System.Drawing.Font("宋体", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LblTop.Location = New System.Drawing.Point(0, 0)
        Me.LblTop.Name = "LblTop"
        Me.LblTop.Size = New System.Drawing.Size(84, 23)
        Me.LblTop.TabIndex = 0
        Me.LblTop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBottom
        '
        Me.LblBottom.Font = New System.Drawing.Font("宋体", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LblBottom.Location = New System.Drawing.Point(0, 56)
        Me.LblBottom.Name = "LblBottom"
        Me.LblBottom.Size = New System.Drawing.Size(84, 23)
        Me.LblBottom.TabIndex = 1
        Me.LblBottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PLC_Condition_Node
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.LblTop)
        Me.Controls.Add(Me.LblBottom)
        Me.Name = "PLC_Condition_Node"
        Me.Size = New System.Drawing.Size(84, PLC_OUT_Node.Height_Normal)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTop As System.Windows.Forms.Label
    Friend WithEvents LblBottom As System.Windows.Forms.Label

End Class
