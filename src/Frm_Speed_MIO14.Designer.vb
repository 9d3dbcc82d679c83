<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Speed_MIO14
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Speed_MIO14))
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.EditConfig_18 = New SYDETIX.EditConfig_()
        Me.EditConfig_21 = New SYDETIX.EditConfig_()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.EditConfig_13 = New SYDETIX.EditConfig_()
        Me.EditConfig_17 = New SYDETIX.EditConfig_()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.EditConfig_12 = New SYDETIX.EditConfig_()
        Me.EditConfig_16 = New SYDETIX.EditConfig_()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.EditConfig_11 = New SYDETIX.EditConfig_()
        Me.EditConfig_10 = New SYDETIX.EditConfig_()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Controls.Add(Me.GroupBox6)
        Me.Panel5.Controls.Add(Me.GroupBox4)
        Me.Panel5.Controls.Add(Me.GroupBox3)
        Me.Panel5.Controls.Add(Me.EditConfig_11)
        Me.Panel5.Controls.Add(Me.EditConfig_10)
        Me.Panel5.Name = "Panel5"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox1)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.TextBox2)
        Me.GroupBox6.Controls.Add(Me.Label53)
        Me.GroupBox6.Controls.Add(Me.EditConfig_18)
        Me.GroupBox6.Controls.Add(Me.EditConfig_21)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "转速齿数设置"
        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1.0R
        Me.EditConfig_18.CNumMax = 300.0R
        Me.EditConfig_18.CNumMin = 1.0R
        Me.EditConfig_18.CNumPoint = 0.0R
        Me.EditConfig_18.CNumRightMove = CType(0, Long)
        Me.EditConfig_18.CRange = "(1-300)"
        Me.EditConfig_18.CRangeRightMove = CType(0, Long)
        Me.EditConfig_18.CTrackMax = 300.0R
        Me.EditConfig_18.CTrackMin = 1.0R
        Me.EditConfig_18.CUnit = ""
        Me.EditConfig_18.CValue = CType(1, Long)
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = SYDETIX.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.EditConfig_18, "EditConfig_18")
        Me.EditConfig_18.Name = "EditConfig_18"
        '
        'EditConfig_21
        '
        Me.EditConfig_21.CName = "额定转速"
        Me.EditConfig_21.CNTScale = CType(1, Long)
        Me.EditConfig_21.CNumIncrement = 1.0R
        Me.EditConfig_21.CNumMax = 30000.0R
        Me.EditConfig_21.CNumMin = 1.0R
        Me.EditConfig_21.CNumPoint = 0.0R
        Me.EditConfig_21.CNumRightMove = CType(0, Long)
        Me.EditConfig_21.CRange = "(1-30000)"
        Me.EditConfig_21.CRangeRightMove = CType(0, Long)
        Me.EditConfig_21.CTrackMax = 30000.0R
        Me.EditConfig_21.CTrackMin = 1.0R
        Me.EditConfig_21.CUnit = ""
        Me.EditConfig_21.CValue = CType(1, Long)
        Me.EditConfig_21.CView = "CView"
        Me.EditConfig_21.CViewStyle = SYDETIX.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.EditConfig_21, "EditConfig_21")
        Me.EditConfig_21.Name = "EditConfig_21"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ComboBox7)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.EditConfig_13)
        Me.Panel2.Controls.Add(Me.EditConfig_17)
        Me.Panel2.Controls.Add(Me.ComboBox2)
        Me.Panel2.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox7, "ComboBox7")
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Name = "ComboBox7"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "阈值"
        Me.EditConfig_13.CNTScale = CType(10, Long)
        Me.EditConfig_13.CNumIncrement = 0.1R
        Me.EditConfig_13.CNumMax = 200.0R
        Me.EditConfig_13.CNumMin = 0.0R
        Me.EditConfig_13.CNumPoint = 1.0R
        Me.EditConfig_13.CNumRightMove = CType(0, Long)
        Me.EditConfig_13.CRange = "(0-200.0)%"
        Me.EditConfig_13.CRangeRightMove = CType(0, Long)
        Me.EditConfig_13.CTrackMax = 2000.0R
        Me.EditConfig_13.CTrackMin = 0.0R
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = CType(1, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = SYDETIX.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.EditConfig_13, "EditConfig_13")
        Me.EditConfig_13.Name = "EditConfig_13"
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "延时"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1.0R
        Me.EditConfig_17.CNumMax = 3600.0R
        Me.EditConfig_17.CNumMin = 0.0R
        Me.EditConfig_17.CNumPoint = 0.0R
        Me.EditConfig_17.CNumRightMove = CType(0, Long)
        Me.EditConfig_17.CRange = "(0-3600)s"
        Me.EditConfig_17.CRangeRightMove = CType(0, Long)
        Me.EditConfig_17.CTrackMax = 3600.0R
        Me.EditConfig_17.CTrackMin = 0.0R
        Me.EditConfig_17.CUnit = "s"
        Me.EditConfig_17.CValue = CType(1, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = SYDETIX.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.EditConfig_17, "EditConfig_17")
        Me.EditConfig_17.Name = "EditConfig_17"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ComboBox6)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.EditConfig_12)
        Me.Panel1.Controls.Add(Me.EditConfig_16)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Name = "ComboBox6"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "阈值"
        Me.EditConfig_12.CNTScale = CType(10, Long)
        Me.EditConfig_12.CNumIncrement = 0.1R
        Me.EditConfig_12.CNumMax = 200.0R
        Me.EditConfig_12.CNumMin = 0.0R
        Me.EditConfig_12.CNumPoint = 1.0R
        Me.EditConfig_12.CNumRightMove = CType(0, Long)
        Me.EditConfig_12.CRange = "(0-200.0)%"
        Me.EditConfig_12.CRangeRightMove = CType(0, Long)
        Me.EditConfig_12.CTrackMax = 2000.0R
        Me.EditConfig_12.CTrackMin = 0.0R
        Me.EditConfig_12.CUnit = "%"
        Me.EditConfig_12.CValue = CType(1, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = SYDETIX.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.EditConfig_12, "EditConfig_12")
        Me.EditConfig_12.Name = "EditConfig_12"
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "延时"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1.0R
        Me.EditConfig_16.CNumMax = 3600.0R
        Me.EditConfig_16.CNumMin = 0.0R
        Me.EditConfig_16.CNumPoint = 0.0R
        Me.EditConfig_16.CNumRightMove = CType(0, Long)
        Me.EditConfig_16.CRange = "(0-3600)s"
        Me.EditConfig_16.CRangeRightMove = CType(0, Long)
        Me.EditConfig_16.CTrackMax = 3600.0R
        Me.EditConfig_16.CTrackMin = 0.0R
        Me.EditConfig_16.CUnit = "s"
        Me.EditConfig_16.CValue = CType(1, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = SYDETIX.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.EditConfig_16, "EditConfig_16")
        Me.EditConfig_16.Name = "EditConfig_16"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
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
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "返回值"
        Me.EditConfig_11.CNTScale = CType(10, Long)
        Me.EditConfig_11.CNumIncrement = 0.1R
        Me.EditConfig_11.CNumMax = 200.0R
        Me.EditConfig_11.CNumMin = 0.0R
        Me.EditConfig_11.CNumPoint = 1.0R
        Me.EditConfig_11.CNumRightMove = CType(0, Long)
        Me.EditConfig_11.CRange = "(0-200.0)%"
        Me.EditConfig_11.CRangeRightMove = CType(0, Long)
        Me.EditConfig_11.CTrackMax = 2000.0R
        Me.EditConfig_11.CTrackMin = 0.0R
        Me.EditConfig_11.CUnit = "%"
        Me.EditConfig_11.CValue = CType(1, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = SYDETIX.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.EditConfig_11, "EditConfig_11")
        Me.EditConfig_11.Name = "EditConfig_11"
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "返回值"
        Me.EditConfig_10.CNTScale = CType(10, Long)
        Me.EditConfig_10.CNumIncrement = 0.1R
        Me.EditConfig_10.CNumMax = 200.0R
        Me.EditConfig_10.CNumMin = 0.0R
        Me.EditConfig_10.CNumPoint = 1.0R
        Me.EditConfig_10.CNumRightMove = CType(0, Long)
        Me.EditConfig_10.CRange = "(0-200.0)%"
        Me.EditConfig_10.CRangeRightMove = CType(0, Long)
        Me.EditConfig_10.CTrackMax = 2000.0R
        Me.EditConfig_10.CTrackMin = 0.0R
        Me.EditConfig_10.CUnit = "%"
        Me.EditConfig_10.CValue = CType(1, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = SYDETIX.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.EditConfig_10, "EditConfig_10")
        Me.EditConfig_10.Name = "EditConfig_10"
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Name = "Label18"
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Name = "Label53"
        '
        'Frm_Speed_MIO14
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel5)
        Me.Name = "Frm_Speed_MIO14"
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_13 As SYDETIX.EditConfig_
    Friend WithEvents EditConfig_11 As SYDETIX.EditConfig_
    Friend WithEvents EditConfig_17 As SYDETIX.EditConfig_
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_12 As SYDETIX.EditConfig_
    Friend WithEvents EditConfig_16 As SYDETIX.EditConfig_
    Friend WithEvents EditConfig_10 As SYDETIX.EditConfig_
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_18 As SYDETIX.EditConfig_
    Friend WithEvents EditConfig_21 As SYDETIX.EditConfig_
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
End Class
