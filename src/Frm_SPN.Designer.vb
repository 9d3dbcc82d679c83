<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SPN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SPN))
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.SpnSettings10 = New SYDETIX.SPNSettings()
        Me.SpnSettings9 = New SYDETIX.SPNSettings()
        Me.SpnSettings8 = New SYDETIX.SPNSettings()
        Me.SpnSettings7 = New SYDETIX.SPNSettings()
        Me.SpnSettings6 = New SYDETIX.SPNSettings()
        Me.SpnSettings5 = New SYDETIX.SPNSettings()
        Me.SpnSettings4 = New SYDETIX.SPNSettings()
        Me.SpnSettings3 = New SYDETIX.SPNSettings()
        Me.SpnSettings2 = New SYDETIX.SPNSettings()
        Me.SpnSettings1 = New SYDETIX.SPNSettings()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Controls.Add(Me.SpnSettings10)
        Me.Panel5.Controls.Add(Me.SpnSettings9)
        Me.Panel5.Controls.Add(Me.SpnSettings8)
        Me.Panel5.Controls.Add(Me.SpnSettings7)
        Me.Panel5.Controls.Add(Me.SpnSettings6)
        Me.Panel5.Controls.Add(Me.SpnSettings5)
        Me.Panel5.Controls.Add(Me.SpnSettings4)
        Me.Panel5.Controls.Add(Me.SpnSettings3)
        Me.Panel5.Controls.Add(Me.SpnSettings2)
        Me.Panel5.Controls.Add(Me.SpnSettings1)
        Me.Panel5.Name = "Panel5"
        '
        'SpnSettings10
        '
        Me.SpnSettings10.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings10.CN = Nothing
        Me.SpnSettings10.EN = Nothing
        resources.ApplyResources(Me.SpnSettings10, "SpnSettings10")
        Me.SpnSettings10.Name = "SpnSettings10"
        Me.SpnSettings10.sNum = ""
        Me.SpnSettings10.SPN = CType(0UI, UInteger)
        Me.SpnSettings10.sTitle = "ECU类型SPN码定义5"
        '
        'SpnSettings9
        '
        Me.SpnSettings9.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings9.CN = Nothing
        Me.SpnSettings9.EN = Nothing
        resources.ApplyResources(Me.SpnSettings9, "SpnSettings9")
        Me.SpnSettings9.Name = "SpnSettings9"
        Me.SpnSettings9.sNum = ""
        Me.SpnSettings9.SPN = CType(0UI, UInteger)
        Me.SpnSettings9.sTitle = "ECU类型SPN码定义4"
        '
        'SpnSettings8
        '
        Me.SpnSettings8.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings8.CN = Nothing
        Me.SpnSettings8.EN = Nothing
        resources.ApplyResources(Me.SpnSettings8, "SpnSettings8")
        Me.SpnSettings8.Name = "SpnSettings8"
        Me.SpnSettings8.sNum = ""
        Me.SpnSettings8.SPN = CType(0UI, UInteger)
        Me.SpnSettings8.sTitle = "ECU类型SPN码定义3"
        '
        'SpnSettings7
        '
        Me.SpnSettings7.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings7.CN = Nothing
        Me.SpnSettings7.EN = Nothing
        resources.ApplyResources(Me.SpnSettings7, "SpnSettings7")
        Me.SpnSettings7.Name = "SpnSettings7"
        Me.SpnSettings7.sNum = ""
        Me.SpnSettings7.SPN = CType(0UI, UInteger)
        Me.SpnSettings7.sTitle = "ECU类型SPN码定义2"
        '
        'SpnSettings6
        '
        Me.SpnSettings6.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings6.CN = Nothing
        Me.SpnSettings6.EN = Nothing
        resources.ApplyResources(Me.SpnSettings6, "SpnSettings6")
        Me.SpnSettings6.Name = "SpnSettings6"
        Me.SpnSettings6.sNum = ""
        Me.SpnSettings6.SPN = CType(0UI, UInteger)
        Me.SpnSettings6.sTitle = "ECU类型SPN码定义1"
        '
        'SpnSettings5
        '
        Me.SpnSettings5.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings5.CN = Nothing
        Me.SpnSettings5.EN = Nothing
        resources.ApplyResources(Me.SpnSettings5, "SpnSettings5")
        Me.SpnSettings5.Name = "SpnSettings5"
        Me.SpnSettings5.sNum = ""
        Me.SpnSettings5.SPN = CType(0UI, UInteger)
        Me.SpnSettings5.sTitle = "ECU类型SPN码定义5"
        '
        'SpnSettings4
        '
        Me.SpnSettings4.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings4.CN = Nothing
        Me.SpnSettings4.EN = Nothing
        resources.ApplyResources(Me.SpnSettings4, "SpnSettings4")
        Me.SpnSettings4.Name = "SpnSettings4"
        Me.SpnSettings4.sNum = ""
        Me.SpnSettings4.SPN = CType(0UI, UInteger)
        Me.SpnSettings4.sTitle = "ECU类型SPN码定义4"
        '
        'SpnSettings3
        '
        Me.SpnSettings3.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings3.CN = Nothing
        Me.SpnSettings3.EN = Nothing
        resources.ApplyResources(Me.SpnSettings3, "SpnSettings3")
        Me.SpnSettings3.Name = "SpnSettings3"
        Me.SpnSettings3.sNum = ""
        Me.SpnSettings3.SPN = CType(0UI, UInteger)
        Me.SpnSettings3.sTitle = "ECU类型SPN码定义3"
        '
        'SpnSettings2
        '
        Me.SpnSettings2.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings2.CN = Nothing
        Me.SpnSettings2.EN = Nothing
        resources.ApplyResources(Me.SpnSettings2, "SpnSettings2")
        Me.SpnSettings2.Name = "SpnSettings2"
        Me.SpnSettings2.sNum = ""
        Me.SpnSettings2.SPN = CType(0UI, UInteger)
        Me.SpnSettings2.sTitle = "ECU类型SPN码定义2"
        '
        'SpnSettings1
        '
        Me.SpnSettings1.BackColor = System.Drawing.SystemColors.Control
        Me.SpnSettings1.CN = Nothing
        Me.SpnSettings1.EN = Nothing
        resources.ApplyResources(Me.SpnSettings1, "SpnSettings1")
        Me.SpnSettings1.Name = "SpnSettings1"
        Me.SpnSettings1.sNum = ""
        Me.SpnSettings1.SPN = CType(0UI, UInteger)
        Me.SpnSettings1.sTitle = "ECU类型SPN码定义1"
        '
        'Frm_SPN
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel5)
        Me.Name = "Frm_SPN"
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents SpnSettings10 As SYDETIX.SPNSettings
    Friend WithEvents SpnSettings9 As SYDETIX.SPNSettings
    Friend WithEvents SpnSettings8 As SYDETIX.SPNSettings
    Friend WithEvents SpnSettings7 As SYDETIX.SPNSettings
    Friend WithEvents SpnSettings6 As SYDETIX.SPNSettings
    Friend WithEvents SpnSettings5 As SYDETIX.SPNSettings
    Friend WithEvents SpnSettings4 As SYDETIX.SPNSettings
    Friend WithEvents SpnSettings3 As SYDETIX.SPNSettings
    Friend WithEvents SpnSettings2 As SYDETIX.SPNSettings
    Friend WithEvents SpnSettings1 As SYDETIX.SPNSettings
End Class
