<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLC_OUT_Node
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
        Me.components = New System.ComponentModel.Container()
        Me.LblTop = New System.Windows.Forms.Label()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.Pic1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTop
        '
        Me.LblTop.Font = New System.Drawing.Font("宋体", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LblTop.Location = New System.Drawing.Point(0, 0)
        Me.LblTop.Name = "LblTop"
        Me.LblTop.Size = New System.Drawing.Size(84, 23)
        Me.LblTop.TabIndex = 2
        Me.LblTop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic2
        '
        Me.pic2.Image = My.Resources.Resources.SetFlag
        Me.pic2.Location = New System.Drawing.Point(8, 40)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(20, 20)
        Me.pic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic2.TabIndex = 1
        Me.pic2.TabStop = False
        '
        'Pic1
        '
        Me.Pic1.Image = My.Resources.Resources.OUTBlank
        Me.Pic1.Location = New System.Drawing.Point(0, 26)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(51, 32)
        Me.Pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic1.TabIndex = 0
        Me.Pic1.TabStop = False
        '
        'PLC_OUT_Node
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pic2)
        Me.Controls.Add(Me.LblTop)
        Me.Controls.Add(Me.Pic1)
        Me.Name = "PLC_OUT_Node"
        Me.Size = New System.Drawing.Size(84, Height_Normal)
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTop As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
