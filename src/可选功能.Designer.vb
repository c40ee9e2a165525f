<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 可选功能
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(可选功能))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.省电功能ComboBox = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.开机提示音ComboBox = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.静噪级别ComboBox = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.发射限时ComboBox = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.省电功能ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.开机提示音ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.静噪级别ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.发射限时ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        '省电功能ComboBox
        '
        Me.省电功能ComboBox.AccessibleDescription = Nothing
        Me.省电功能ComboBox.AccessibleName = Nothing
        resources.ApplyResources(Me.省电功能ComboBox, "省电功能ComboBox")
        Me.省电功能ComboBox.BackgroundImage = Nothing
        Me.省电功能ComboBox.Font = Nothing
        Me.省电功能ComboBox.FormattingEnabled = True
        Me.省电功能ComboBox.Items.AddRange(New Object() {resources.GetString("省电功能ComboBox.Items"), resources.GetString("省电功能ComboBox.Items1")})
        Me.省电功能ComboBox.Name = "省电功能ComboBox"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        '开机提示音ComboBox
        '
        Me.开机提示音ComboBox.AccessibleDescription = Nothing
        Me.开机提示音ComboBox.AccessibleName = Nothing
        resources.ApplyResources(Me.开机提示音ComboBox, "开机提示音ComboBox")
        Me.开机提示音ComboBox.BackgroundImage = Nothing
        Me.开机提示音ComboBox.Font = Nothing
        Me.开机提示音ComboBox.FormattingEnabled = True
        Me.开机提示音ComboBox.Items.AddRange(New Object() {resources.GetString("开机提示音ComboBox.Items"), resources.GetString("开机提示音ComboBox.Items1")})
        Me.开机提示音ComboBox.Name = "开机提示音ComboBox"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        '静噪级别ComboBox
        '
        Me.静噪级别ComboBox.AccessibleDescription = Nothing
        Me.静噪级别ComboBox.AccessibleName = Nothing
        resources.ApplyResources(Me.静噪级别ComboBox, "静噪级别ComboBox")
        Me.静噪级别ComboBox.BackgroundImage = Nothing
        Me.静噪级别ComboBox.Font = Nothing
        Me.静噪级别ComboBox.FormattingEnabled = True
        Me.静噪级别ComboBox.Items.AddRange(New Object() {resources.GetString("静噪级别ComboBox.Items"), resources.GetString("静噪级别ComboBox.Items1"), resources.GetString("静噪级别ComboBox.Items2"), resources.GetString("静噪级别ComboBox.Items3"), resources.GetString("静噪级别ComboBox.Items4"), resources.GetString("静噪级别ComboBox.Items5"), resources.GetString("静噪级别ComboBox.Items6"), resources.GetString("静噪级别ComboBox.Items7"), resources.GetString("静噪级别ComboBox.Items8"), resources.GetString("静噪级别ComboBox.Items9")})
        Me.静噪级别ComboBox.Name = "静噪级别ComboBox"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        '发射限时ComboBox
        '
        Me.发射限时ComboBox.AccessibleDescription = Nothing
        Me.发射限时ComboBox.AccessibleName = Nothing
        resources.ApplyResources(Me.发射限时ComboBox, "发射限时ComboBox")
        Me.发射限时ComboBox.BackgroundImage = Nothing
        Me.发射限时ComboBox.Font = Nothing
        Me.发射限时ComboBox.FormattingEnabled = True
        Me.发射限时ComboBox.Items.AddRange(New Object() {resources.GetString("发射限时ComboBox.Items"), resources.GetString("发射限时ComboBox.Items1"), resources.GetString("发射限时ComboBox.Items2"), resources.GetString("发射限时ComboBox.Items3"), resources.GetString("发射限时ComboBox.Items4"), resources.GetString("发射限时ComboBox.Items5"), resources.GetString("发射限时ComboBox.Items6"), resources.GetString("发射限时ComboBox.Items7"), resources.GetString("发射限时ComboBox.Items8"), resources.GetString("发射限时ComboBox.Items9"), resources.GetString("发射限时ComboBox.Items10"), resources.GetString("发射限时ComboBox.Items11")})
        Me.发射限时ComboBox.Name = "发射限时ComboBox"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Button1.Font = Nothing
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '可选功能
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = Nothing
        Me.Name = "可选功能"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents 省电功能ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 开机提示音ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 静噪级别ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 发射限时ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
