Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.文件FToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.新建ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.打开OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.退出XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.编辑EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.键设定KToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.可选功能ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.测试模式TToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.编程PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.从对讲机读取数据RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.向对讲机写入数据WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.测试模式TToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.通信端口COM1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.通信端口COM2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.语言模式中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言模式英语ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.帮助HToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.更改频率范围ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.关于KGP55DAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.文件FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新建ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打开ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.退出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.编辑OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.键设定KToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.可选功能OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.测试频率TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.编程ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.从对讲机读取数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.向对讲机写入数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.测试模式TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.通信端口COM1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.通信端口COM2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.语言中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言模式英语ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.帮助HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.更改频率范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.关于KGP55DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.信道表DataGridView = New System.Windows.Forms.DataGridView()
        Me.接收频率 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.发射频率 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QTDQT解码 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.QTDQT解码1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.繁忙禁发 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.宽窄 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.频率偏移 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.机型选择ComboBox = New System.Windows.Forms.ComboBox()
        Me.最大频点TextBox = New System.Windows.Forms.TextBox()
        Me.最小频点TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.省电功能ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.开机提示音ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.静噪级别ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.发射限时ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.端口显示ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.端口显示ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.端口状态1ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.语言模式 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.显示日期ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.端口状态ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.语言模式ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.显示日期ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.显示日期ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.写频Button = New System.Windows.Forms.Button()
        Me.取消Button = New System.Windows.Forms.Button()
        Me.退出Button = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.读频Button = New System.Windows.Forms.Button()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.信道表DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件FToolStripMenuItem1, Me.编辑EToolStripMenuItem, Me.编程PToolStripMenuItem, Me.设置SToolStripMenuItem, Me.帮助HToolStripMenuItem1, Me.中文ToolStripMenuItem, Me.EnglishToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip, "MenuStrip")
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        '文件FToolStripMenuItem1
        '
        Me.文件FToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新建ToolStripMenuItem1, Me.打开OToolStripMenuItem, Me.保存SToolStripMenuItem, Me.另存为AToolStripMenuItem, Me.ToolStripSeparator7, Me.退出XToolStripMenuItem})
        Me.文件FToolStripMenuItem1.Name = "文件FToolStripMenuItem1"
        resources.ApplyResources(Me.文件FToolStripMenuItem1, "文件FToolStripMenuItem1")
        '
        '新建ToolStripMenuItem1
        '
        Me.新建ToolStripMenuItem1.Name = "新建ToolStripMenuItem1"
        resources.ApplyResources(Me.新建ToolStripMenuItem1, "新建ToolStripMenuItem1")
        '
        '打开OToolStripMenuItem
        '
        Me.打开OToolStripMenuItem.Name = "打开OToolStripMenuItem"
        resources.ApplyResources(Me.打开OToolStripMenuItem, "打开OToolStripMenuItem")
        '
        '保存SToolStripMenuItem
        '
        Me.保存SToolStripMenuItem.Name = "保存SToolStripMenuItem"
        resources.ApplyResources(Me.保存SToolStripMenuItem, "保存SToolStripMenuItem")
        '
        '另存为AToolStripMenuItem
        '
        Me.另存为AToolStripMenuItem.Name = "另存为AToolStripMenuItem"
        resources.ApplyResources(Me.另存为AToolStripMenuItem, "另存为AToolStripMenuItem")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        '退出XToolStripMenuItem
        '
        Me.退出XToolStripMenuItem.Name = "退出XToolStripMenuItem"
        resources.ApplyResources(Me.退出XToolStripMenuItem, "退出XToolStripMenuItem")
        '
        '编辑EToolStripMenuItem
        '
        Me.编辑EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.键设定KToolStripMenuItem1, Me.可选功能ToolStripMenuItem, Me.测试模式TToolStripMenuItem2})
        Me.编辑EToolStripMenuItem.Name = "编辑EToolStripMenuItem"
        resources.ApplyResources(Me.编辑EToolStripMenuItem, "编辑EToolStripMenuItem")
        '
        '键设定KToolStripMenuItem1
        '
        Me.键设定KToolStripMenuItem1.Name = "键设定KToolStripMenuItem1"
        resources.ApplyResources(Me.键设定KToolStripMenuItem1, "键设定KToolStripMenuItem1")
        '
        '可选功能ToolStripMenuItem
        '
        Me.可选功能ToolStripMenuItem.Name = "可选功能ToolStripMenuItem"
        resources.ApplyResources(Me.可选功能ToolStripMenuItem, "可选功能ToolStripMenuItem")
        '
        '测试模式TToolStripMenuItem2
        '
        Me.测试模式TToolStripMenuItem2.Name = "测试模式TToolStripMenuItem2"
        resources.ApplyResources(Me.测试模式TToolStripMenuItem2, "测试模式TToolStripMenuItem2")
        '
        '编程PToolStripMenuItem
        '
        Me.编程PToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.从对讲机读取数据RToolStripMenuItem, Me.向对讲机写入数据WToolStripMenuItem, Me.测试模式TToolStripMenuItem1})
        Me.编程PToolStripMenuItem.Name = "编程PToolStripMenuItem"
        resources.ApplyResources(Me.编程PToolStripMenuItem, "编程PToolStripMenuItem")
        '
        '从对讲机读取数据RToolStripMenuItem
        '
        Me.从对讲机读取数据RToolStripMenuItem.Name = "从对讲机读取数据RToolStripMenuItem"
        resources.ApplyResources(Me.从对讲机读取数据RToolStripMenuItem, "从对讲机读取数据RToolStripMenuItem")
        '
        '向对讲机写入数据WToolStripMenuItem
        '
        Me.向对讲机写入数据WToolStripMenuItem.Name = "向对讲机写入数据WToolStripMenuItem"
        resources.ApplyResources(Me.向对讲机写入数据WToolStripMenuItem, "向对讲机写入数据WToolStripMenuItem")
        '
        '测试模式TToolStripMenuItem1
        '
        Me.测试模式TToolStripMenuItem1.Name = "测试模式TToolStripMenuItem1"
        resources.ApplyResources(Me.测试模式TToolStripMenuItem1, "测试模式TToolStripMenuItem1")
        '
        '设置SToolStripMenuItem
        '
        Me.设置SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.通信端口COM1ToolStripMenuItem1, Me.通信端口COM2ToolStripMenuItem1, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripSeparator6, Me.语言模式中文ToolStripMenuItem, Me.语言模式英语ToolStripMenuItem1})
        Me.设置SToolStripMenuItem.Name = "设置SToolStripMenuItem"
        resources.ApplyResources(Me.设置SToolStripMenuItem, "设置SToolStripMenuItem")
        '
        '通信端口COM1ToolStripMenuItem1
        '
        Me.通信端口COM1ToolStripMenuItem1.Name = "通信端口COM1ToolStripMenuItem1"
        resources.ApplyResources(Me.通信端口COM1ToolStripMenuItem1, "通信端口COM1ToolStripMenuItem1")
        '
        '通信端口COM2ToolStripMenuItem1
        '
        Me.通信端口COM2ToolStripMenuItem1.Name = "通信端口COM2ToolStripMenuItem1"
        resources.ApplyResources(Me.通信端口COM2ToolStripMenuItem1, "通信端口COM2ToolStripMenuItem1")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        '语言模式中文ToolStripMenuItem
        '
        Me.语言模式中文ToolStripMenuItem.Name = "语言模式中文ToolStripMenuItem"
        resources.ApplyResources(Me.语言模式中文ToolStripMenuItem, "语言模式中文ToolStripMenuItem")
        '
        '语言模式英语ToolStripMenuItem1
        '
        Me.语言模式英语ToolStripMenuItem1.Name = "语言模式英语ToolStripMenuItem1"
        resources.ApplyResources(Me.语言模式英语ToolStripMenuItem1, "语言模式英语ToolStripMenuItem1")
        '
        '帮助HToolStripMenuItem1
        '
        Me.帮助HToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.更改频率范围ToolStripMenuItem1, Me.关于KGP55DAToolStripMenuItem})
        Me.帮助HToolStripMenuItem1.Name = "帮助HToolStripMenuItem1"
        resources.ApplyResources(Me.帮助HToolStripMenuItem1, "帮助HToolStripMenuItem1")
        '
        '更改频率范围ToolStripMenuItem1
        '
        Me.更改频率范围ToolStripMenuItem1.Name = "更改频率范围ToolStripMenuItem1"
        resources.ApplyResources(Me.更改频率范围ToolStripMenuItem1, "更改频率范围ToolStripMenuItem1")
        '
        '关于KGP55DAToolStripMenuItem
        '
        Me.关于KGP55DAToolStripMenuItem.Name = "关于KGP55DAToolStripMenuItem"
        resources.ApplyResources(Me.关于KGP55DAToolStripMenuItem, "关于KGP55DAToolStripMenuItem")
        '
        '中文ToolStripMenuItem
        '
        Me.中文ToolStripMenuItem.Name = "中文ToolStripMenuItem"
        resources.ApplyResources(Me.中文ToolStripMenuItem, "中文ToolStripMenuItem")
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        resources.ApplyResources(Me.EnglishToolStripMenuItem, "EnglishToolStripMenuItem")
        '
        '文件FToolStripMenuItem
        '
        Me.文件FToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新建ToolStripMenuItem, Me.打开ToolStripMenuItem, Me.保存ToolStripMenuItem, Me.另存为ToolStripMenuItem, Me.ToolStripSeparator2, Me.退出ToolStripMenuItem})
        Me.文件FToolStripMenuItem.Name = "文件FToolStripMenuItem"
        resources.ApplyResources(Me.文件FToolStripMenuItem, "文件FToolStripMenuItem")
        '
        '新建ToolStripMenuItem
        '
        Me.新建ToolStripMenuItem.Name = "新建ToolStripMenuItem"
        resources.ApplyResources(Me.新建ToolStripMenuItem, "新建ToolStripMenuItem")
        '
        '打开ToolStripMenuItem
        '
        Me.打开ToolStripMenuItem.Name = "打开ToolStripMenuItem"
        resources.ApplyResources(Me.打开ToolStripMenuItem, "打开ToolStripMenuItem")
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        resources.ApplyResources(Me.保存ToolStripMenuItem, "保存ToolStripMenuItem")
        '
        '另存为ToolStripMenuItem
        '
        Me.另存为ToolStripMenuItem.Name = "另存为ToolStripMenuItem"
        resources.ApplyResources(Me.另存为ToolStripMenuItem, "另存为ToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        '退出ToolStripMenuItem
        '
        Me.退出ToolStripMenuItem.Name = "退出ToolStripMenuItem"
        resources.ApplyResources(Me.退出ToolStripMenuItem, "退出ToolStripMenuItem")
        '
        '编辑OToolStripMenuItem
        '
        Me.编辑OToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.键设定KToolStripMenuItem, Me.可选功能OToolStripMenuItem, Me.测试频率TToolStripMenuItem})
        Me.编辑OToolStripMenuItem.Name = "编辑OToolStripMenuItem"
        resources.ApplyResources(Me.编辑OToolStripMenuItem, "编辑OToolStripMenuItem")
        '
        '键设定KToolStripMenuItem
        '
        Me.键设定KToolStripMenuItem.Name = "键设定KToolStripMenuItem"
        resources.ApplyResources(Me.键设定KToolStripMenuItem, "键设定KToolStripMenuItem")
        '
        '可选功能OToolStripMenuItem
        '
        Me.可选功能OToolStripMenuItem.Name = "可选功能OToolStripMenuItem"
        resources.ApplyResources(Me.可选功能OToolStripMenuItem, "可选功能OToolStripMenuItem")
        '
        '测试频率TToolStripMenuItem
        '
        Me.测试频率TToolStripMenuItem.Name = "测试频率TToolStripMenuItem"
        resources.ApplyResources(Me.测试频率TToolStripMenuItem, "测试频率TToolStripMenuItem")
        '
        '编程ToolStripMenuItem
        '
        Me.编程ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.从对讲机读取数据ToolStripMenuItem, Me.向对讲机写入数据ToolStripMenuItem, Me.测试模式TToolStripMenuItem})
        Me.编程ToolStripMenuItem.Name = "编程ToolStripMenuItem"
        resources.ApplyResources(Me.编程ToolStripMenuItem, "编程ToolStripMenuItem")
        '
        '从对讲机读取数据ToolStripMenuItem
        '
        Me.从对讲机读取数据ToolStripMenuItem.Name = "从对讲机读取数据ToolStripMenuItem"
        resources.ApplyResources(Me.从对讲机读取数据ToolStripMenuItem, "从对讲机读取数据ToolStripMenuItem")
        '
        '向对讲机写入数据ToolStripMenuItem
        '
        Me.向对讲机写入数据ToolStripMenuItem.Name = "向对讲机写入数据ToolStripMenuItem"
        resources.ApplyResources(Me.向对讲机写入数据ToolStripMenuItem, "向对讲机写入数据ToolStripMenuItem")
        '
        '测试模式TToolStripMenuItem
        '
        Me.测试模式TToolStripMenuItem.Name = "测试模式TToolStripMenuItem"
        resources.ApplyResources(Me.测试模式TToolStripMenuItem, "测试模式TToolStripMenuItem")
        '
        '设置ToolStripMenuItem
        '
        Me.设置ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.通信端口COM1ToolStripMenuItem, Me.通信端口COM2ToolStripMenuItem, Me.ToolStripSeparator1, Me.语言中文ToolStripMenuItem, Me.语言模式英语ToolStripMenuItem})
        Me.设置ToolStripMenuItem.Name = "设置ToolStripMenuItem"
        resources.ApplyResources(Me.设置ToolStripMenuItem, "设置ToolStripMenuItem")
        '
        '通信端口COM1ToolStripMenuItem
        '
        Me.通信端口COM1ToolStripMenuItem.Name = "通信端口COM1ToolStripMenuItem"
        resources.ApplyResources(Me.通信端口COM1ToolStripMenuItem, "通信端口COM1ToolStripMenuItem")
        '
        '通信端口COM2ToolStripMenuItem
        '
        Me.通信端口COM2ToolStripMenuItem.Name = "通信端口COM2ToolStripMenuItem"
        resources.ApplyResources(Me.通信端口COM2ToolStripMenuItem, "通信端口COM2ToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        '语言中文ToolStripMenuItem
        '
        Me.语言中文ToolStripMenuItem.Name = "语言中文ToolStripMenuItem"
        resources.ApplyResources(Me.语言中文ToolStripMenuItem, "语言中文ToolStripMenuItem")
        '
        '语言模式英语ToolStripMenuItem
        '
        Me.语言模式英语ToolStripMenuItem.Name = "语言模式英语ToolStripMenuItem"
        resources.ApplyResources(Me.语言模式英语ToolStripMenuItem, "语言模式英语ToolStripMenuItem")
        '
        '帮助HToolStripMenuItem
        '
        Me.帮助HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.更改频率范围ToolStripMenuItem, Me.关于KGP55DToolStripMenuItem})
        Me.帮助HToolStripMenuItem.Name = "帮助HToolStripMenuItem"
        resources.ApplyResources(Me.帮助HToolStripMenuItem, "帮助HToolStripMenuItem")
        '
        '更改频率范围ToolStripMenuItem
        '
        Me.更改频率范围ToolStripMenuItem.Name = "更改频率范围ToolStripMenuItem"
        resources.ApplyResources(Me.更改频率范围ToolStripMenuItem, "更改频率范围ToolStripMenuItem")
        '
        '关于KGP55DToolStripMenuItem
        '
        Me.关于KGP55DToolStripMenuItem.Name = "关于KGP55DToolStripMenuItem"
        resources.ApplyResources(Me.关于KGP55DToolStripMenuItem, "关于KGP55DToolStripMenuItem")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.信道表DataGridView)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        '信道表DataGridView
        '
        Me.信道表DataGridView.AllowUserToAddRows = False
        Me.信道表DataGridView.AllowUserToDeleteRows = False
        Me.信道表DataGridView.AllowUserToResizeColumns = False
        Me.信道表DataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.信道表DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.信道表DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.信道表DataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.信道表DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.信道表DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.接收频率, Me.发射频率, Me.QTDQT解码, Me.QTDQT解码1, Me.繁忙禁发, Me.宽窄, Me.频率偏移})
        resources.ApplyResources(Me.信道表DataGridView, "信道表DataGridView")
        Me.信道表DataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.信道表DataGridView.GridColor = System.Drawing.Color.Black
        Me.信道表DataGridView.Name = "信道表DataGridView"
        Me.信道表DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.信道表DataGridView.RowTemplate.Height = 23
        Me.信道表DataGridView.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.信道表DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.信道表DataGridView.ShowEditingIcon = False
        '
        '接收频率
        '
        resources.ApplyResources(Me.接收频率, "接收频率")
        Me.接收频率.MaxInputLength = 9
        Me.接收频率.Name = "接收频率"
        Me.接收频率.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '发射频率
        '
        resources.ApplyResources(Me.发射频率, "发射频率")
        Me.发射频率.MaxInputLength = 9
        Me.发射频率.Name = "发射频率"
        Me.发射频率.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'QTDQT解码
        '
        Me.QTDQT解码.AutoComplete = False
        Me.QTDQT解码.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        resources.ApplyResources(Me.QTDQT解码, "QTDQT解码")
        Me.QTDQT解码.Items.AddRange(New Object() {"OFF", "67.0", "69.3", "71.9", "74.4", "77.0", "79.7", "82.5", "85.4", "88.5", "91.5", "94.8", "97.4", "100.0", "103.5", "107.2", "110.9", "114.8", "118.8", "123.0", "127.3", "131.8", "136.5", "141.3", "146.2", "151.4", "153.0", "156.7", "159.8", "162.2", "167.9", "171.3", "173.8", "177.3", "179.9", "183.5", "186.2", "189.9", "192.8", "196.6", "199.5", "203.5", "206.5", "210.7", "218.1", "225.7", "229.1", "233.6", "241.8", "250.3", "254.1", "D023N", "D025N", "D026N", "D031N", "D032N", "D036N", "D043N", "D047N", "D051N", "D053N", "D054N", "D065N", "D071N", "D072N", "D073N", "D074N", "D114N", "D115N", "D116N", "D122N", "D125N", "D131N", "D132N", "D134N", "D143N", "D145N", "D152N", "D155N", "D156N", "D162N", "D165N", "D172N", "D174N", "D205N", "D212N", "D223N", "D225N", "D226N", "D243N", "D244N", "D245N", "D246N", "D251N", "D252N", "D255N", "D261N", "D263N", "D265N", "D266N", "D271N", "D274N", "D306N", "D311N", "D315N", "D325N", "D331N", "D332N", "D343N", "D346N", "D351N", "D356N", "D364N", "D365N", "D371N", "D411N", "D412N", "D413N", "D423N", "D431N", "D432N", "D445N", "D446N", "D452N", "D454N", "D455N", "D462N", "D464N", "D465N", "D466N", "D503N", "D506N", "D516N", "D523N", "D526N", "D532N", "D546N", "D565N", "D606N", "D612N", "D624N", "D627N", "D631N", "D632N", "D654N", "D662N", "D664N", "D703N", "D712N", "D723N", "D731N", "D732N", "D734N", "D743N", "D754N", "D777N", "D023I", "D025I", "D026I", "D031I", "D032I", "D036I", "D043I", "D047I", "D051I", "D053I", "D054I", "D065I", "D071I", "D072I", "D073I", "D074I", "D114I", "D115I", "D116I", "D122I", "D125I", "D131I", "D132I", "D134I", "D143I", "D145I", "D152I", "D155I", "D156I", "D162I", "D165I", "D172I", "D174I", "D205I", "D212I", "D223I", "D225I", "D226I", "D243I", "D244I", "D245I", "D246I", "D251I", "D252I", "D255I", "D261I", "D263I", "D265I", "D266I", "D271I", "D274I", "D306I", "D311I", "D315I", "D325I", "D331I", "D332I", "D343I", "D346I", "D351I", "D356I", "D364I", "D365I", "D371I", "D411I", "D412I", "D413I", "D423I", "D431I", "D432I", "D445I", "D446I", "D452I", "D454I", "D455I", "D462I", "D464I", "D465I", "D466I", "D503I", "D506I", "D516I", "D523I", "D526I", "D532I", "D546I", "D565I", "D606I", "D612I", "D624I", "D627I", "D631I", "D632I", "D654I", "D662I", "D664I", "D703I", "D712I", "D723I", "D731I", "D732I", "D734I", "D743I", "D754I", "D777I"})
        Me.QTDQT解码.Name = "QTDQT解码"
        '
        'QTDQT解码1
        '
        Me.QTDQT解码1.AutoComplete = False
        Me.QTDQT解码1.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        resources.ApplyResources(Me.QTDQT解码1, "QTDQT解码1")
        Me.QTDQT解码1.Items.AddRange(New Object() {"OFF", "67.0", "69.3", "71.9", "74.4", "77.0", "79.7", "82.5", "85.4", "88.5", "91.5", "94.8", "97.4", "100.0", "103.5", "107.2", "110.9", "114.8", "118.8", "123.0", "127.3", "131.8", "136.5", "141.3", "146.2", "151.4", "153.0", "156.7", "159.8", "162.2", "167.9", "171.3", "173.8", "177.3", "179.9", "183.5", "186.2", "189.9", "192.8", "196.6", "199.5", "203.5", "206.5", "210.7", "218.1", "225.7", "229.1", "233.6", "241.8", "250.3", "254.1", "D023N", "D025N", "D026N", "D031N", "D032N", "D036N", "D043N", "D047N", "D051N", "D053N", "D054N", "D065N", "D071N", "D072N", "D073N", "D074N", "D114N", "D115N", "D116N", "D122N", "D125N", "D131N", "D132N", "D134N", "D143N", "D145N", "D152N", "D155N", "D156N", "D162N", "D165N", "D172N", "D174N", "D205N", "D212N", "D223N", "D225N", "D226N", "D243N", "D244N", "D245N", "D246N", "D251N", "D252N", "D255N", "D261N", "D263N", "D265N", "D266N", "D271N", "D274N", "D306N", "D311N", "D315N", "D325N", "D331N", "D332N", "D343N", "D346N", "D351N", "D356N", "D364N", "D365N", "D371N", "D411N", "D412N", "D413N", "D423N", "D431N", "D432N", "D445N", "D446N", "D452N", "D454N", "D455N", "D462N", "D464N", "D465N", "D466N", "D503N", "D506N", "D516N", "D523N", "D526N", "D532N", "D546N", "D565N", "D606N", "D612N", "D624N", "D627N", "D631N", "D632N", "D654N", "D662N", "D664N", "D703N", "D712N", "D723N", "D731N", "D732N", "D734N", "D743N", "D754N", "D777N", "D023I", "D025I", "D026I", "D031I", "D032I", "D036I", "D043I", "D047I", "D051I", "D053I", "D054I", "D065I", "D071I", "D072I", "D073I", "D074I", "D114I", "D115I", "D116I", "D122I", "D125I", "D131I", "D132I", "D134I", "D143I", "D145I", "D152I", "D155I", "D156I", "D162I", "D165I", "D172I", "D174I", "D205I", "D212I", "D223I", "D225I", "D226I", "D243I", "D244I", "D245I", "D246I", "D251I", "D252I", "D255I", "D261I", "D263I", "D265I", "D266I", "D271I", "D274I", "D306I", "D311I", "D315I", "D325I", "D331I", "D332I", "D343I", "D346I", "D351I", "D356I", "D364I", "D365I", "D371I", "D411I", "D412I", "D413I", "D423I", "D431I", "D432I", "D445I", "D446I", "D452I", "D454I", "D455I", "D462I", "D464I", "D465I", "D466I", "D503I", "D506I", "D516I", "D523I", "D526I", "D532I", "D546I", "D565I", "D606I", "D612I", "D624I", "D627I", "D631I", "D632I", "D654I", "D662I", "D664I", "D703I", "D712I", "D723I", "D731I", "D732I", "D734I", "D743I", "D754I", "D777I"})
        Me.QTDQT解码1.Name = "QTDQT解码1"
        Me.QTDQT解码1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        '繁忙禁发
        '
        Me.繁忙禁发.AutoComplete = False
        Me.繁忙禁发.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        resources.ApplyResources(Me.繁忙禁发, "繁忙禁发")
        Me.繁忙禁发.Items.AddRange(New Object() {"高", "低"})
        Me.繁忙禁发.Name = "繁忙禁发"
        '
        '宽窄
        '
        Me.宽窄.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        resources.ApplyResources(Me.宽窄, "宽窄")
        Me.宽窄.Items.AddRange(New Object() {"宽", "窄"})
        Me.宽窄.Name = "宽窄"
        '
        '频率偏移
        '
        Me.频率偏移.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        resources.ApplyResources(Me.频率偏移, "频率偏移")
        Me.频率偏移.Items.AddRange(New Object() {"是", "否"})
        Me.频率偏移.Name = "频率偏移"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.机型选择ComboBox)
        Me.GroupBox1.Controls.Add(Me.最大频点TextBox)
        Me.GroupBox1.Controls.Add(Me.最小频点TextBox)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        '机型选择ComboBox
        '
        Me.机型选择ComboBox.FormattingEnabled = True
        Me.机型选择ComboBox.Items.AddRange(New Object() {resources.GetString("机型选择ComboBox.Items")})
        resources.ApplyResources(Me.机型选择ComboBox, "机型选择ComboBox")
        Me.机型选择ComboBox.Name = "机型选择ComboBox"
        '
        '最大频点TextBox
        '
        resources.ApplyResources(Me.最大频点TextBox, "最大频点TextBox")
        Me.最大频点TextBox.Name = "最大频点TextBox"
        '
        '最小频点TextBox
        '
        resources.ApplyResources(Me.最小频点TextBox, "最小频点TextBox")
        Me.最小频点TextBox.Name = "最小频点TextBox"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.省电功能ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.开机提示音ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.静噪级别ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.发射限时ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {resources.GetString("ComboBox2.Items"), resources.GetString("ComboBox2.Items1")})
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2")})
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        '省电功能ComboBox
        '
        Me.省电功能ComboBox.FormattingEnabled = True
        Me.省电功能ComboBox.Items.AddRange(New Object() {resources.GetString("省电功能ComboBox.Items"), resources.GetString("省电功能ComboBox.Items1")})
        resources.ApplyResources(Me.省电功能ComboBox, "省电功能ComboBox")
        Me.省电功能ComboBox.Name = "省电功能ComboBox"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        '开机提示音ComboBox
        '
        Me.开机提示音ComboBox.FormattingEnabled = True
        Me.开机提示音ComboBox.Items.AddRange(New Object() {resources.GetString("开机提示音ComboBox.Items"), resources.GetString("开机提示音ComboBox.Items1")})
        resources.ApplyResources(Me.开机提示音ComboBox, "开机提示音ComboBox")
        Me.开机提示音ComboBox.Name = "开机提示音ComboBox"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        '静噪级别ComboBox
        '
        Me.静噪级别ComboBox.FormattingEnabled = True
        Me.静噪级别ComboBox.Items.AddRange(New Object() {resources.GetString("静噪级别ComboBox.Items"), resources.GetString("静噪级别ComboBox.Items1"), resources.GetString("静噪级别ComboBox.Items2"), resources.GetString("静噪级别ComboBox.Items3"), resources.GetString("静噪级别ComboBox.Items4"), resources.GetString("静噪级别ComboBox.Items5"), resources.GetString("静噪级别ComboBox.Items6"), resources.GetString("静噪级别ComboBox.Items7"), resources.GetString("静噪级别ComboBox.Items8"), resources.GetString("静噪级别ComboBox.Items9")})
        resources.ApplyResources(Me.静噪级别ComboBox, "静噪级别ComboBox")
        Me.静噪级别ComboBox.Name = "静噪级别ComboBox"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        '发射限时ComboBox
        '
        Me.发射限时ComboBox.FormattingEnabled = True
        Me.发射限时ComboBox.Items.AddRange(New Object() {resources.GetString("发射限时ComboBox.Items"), resources.GetString("发射限时ComboBox.Items1"), resources.GetString("发射限时ComboBox.Items2"), resources.GetString("发射限时ComboBox.Items3"), resources.GetString("发射限时ComboBox.Items4"), resources.GetString("发射限时ComboBox.Items5"), resources.GetString("发射限时ComboBox.Items6"), resources.GetString("发射限时ComboBox.Items7"), resources.GetString("发射限时ComboBox.Items8"), resources.GetString("发射限时ComboBox.Items9"), resources.GetString("发射限时ComboBox.Items10"), resources.GetString("发射限时ComboBox.Items11"), resources.GetString("发射限时ComboBox.Items12"), resources.GetString("发射限时ComboBox.Items13"), resources.GetString("发射限时ComboBox.Items14"), resources.GetString("发射限时ComboBox.Items15"), resources.GetString("发射限时ComboBox.Items16"), resources.GetString("发射限时ComboBox.Items17"), resources.GetString("发射限时ComboBox.Items18"), resources.GetString("发射限时ComboBox.Items19"), resources.GetString("发射限时ComboBox.Items20"), resources.GetString("发射限时ComboBox.Items21"), resources.GetString("发射限时ComboBox.Items22"), resources.GetString("发射限时ComboBox.Items23"), resources.GetString("发射限时ComboBox.Items24"), resources.GetString("发射限时ComboBox.Items25"), resources.GetString("发射限时ComboBox.Items26"), resources.GetString("发射限时ComboBox.Items27"), resources.GetString("发射限时ComboBox.Items28"), resources.GetString("发射限时ComboBox.Items29"), resources.GetString("发射限时ComboBox.Items30"), resources.GetString("发射限时ComboBox.Items31"), resources.GetString("发射限时ComboBox.Items32"), resources.GetString("发射限时ComboBox.Items33"), resources.GetString("发射限时ComboBox.Items34"), resources.GetString("发射限时ComboBox.Items35"), resources.GetString("发射限时ComboBox.Items36"), resources.GetString("发射限时ComboBox.Items37"), resources.GetString("发射限时ComboBox.Items38"), resources.GetString("发射限时ComboBox.Items39"), resources.GetString("发射限时ComboBox.Items40")})
        resources.ApplyResources(Me.发射限时ComboBox, "发射限时ComboBox")
        Me.发射限时ComboBox.Name = "发射限时ComboBox"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSeparator8, Me.ToolStripButton10, Me.ToolStripSeparator9, Me.ToolStripButton11, Me.ToolStripSeparator10, Me.ToolStripLabel2, Me.端口显示ToolStripLabel3})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.DOC
        resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.openfolderHS
        resources.ApplyResources(Me.ToolStripButton7, "ToolStripButton7")
        Me.ToolStripButton7.Name = "ToolStripButton7"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = My.Resources.Resources.saveHS
        resources.ApplyResources(Me.ToolStripButton8, "ToolStripButton8")
        Me.ToolStripButton8.Name = "ToolStripButton8"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = My.Resources.Resources._1
        resources.ApplyResources(Me.ToolStripButton10, "ToolStripButton10")
        Me.ToolStripButton10.Name = "ToolStripButton10"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = My.Resources.Resources._21
        resources.ApplyResources(Me.ToolStripButton11, "ToolStripButton11")
        Me.ToolStripButton11.Name = "ToolStripButton11"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        resources.ApplyResources(Me.ToolStripLabel2, "ToolStripLabel2")
        '
        '端口显示ToolStripLabel3
        '
        Me.端口显示ToolStripLabel3.Name = "端口显示ToolStripLabel3"
        resources.ApplyResources(Me.端口显示ToolStripLabel3, "端口显示ToolStripLabel3")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        '
        '端口显示ToolStripLabel2
        '
        Me.端口显示ToolStripLabel2.Name = "端口显示ToolStripLabel2"
        resources.ApplyResources(Me.端口显示ToolStripLabel2, "端口显示ToolStripLabel2")
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.端口状态1ToolStripStatusLabel1, Me.语言模式, Me.显示日期ToolStripStatusLabel2})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        '端口状态1ToolStripStatusLabel1
        '
        Me.端口状态1ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.端口状态1ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.端口状态1ToolStripStatusLabel1.Name = "端口状态1ToolStripStatusLabel1"
        resources.ApplyResources(Me.端口状态1ToolStripStatusLabel1, "端口状态1ToolStripStatusLabel1")
        '
        '语言模式
        '
        Me.语言模式.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.语言模式.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.语言模式.Name = "语言模式"
        resources.ApplyResources(Me.语言模式, "语言模式")
        '
        '显示日期ToolStripStatusLabel2
        '
        Me.显示日期ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.显示日期ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.显示日期ToolStripStatusLabel2.Name = "显示日期ToolStripStatusLabel2"
        resources.ApplyResources(Me.显示日期ToolStripStatusLabel2, "显示日期ToolStripStatusLabel2")
        '
        '端口状态ToolStripStatusLabel1
        '
        Me.端口状态ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.端口状态ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.端口状态ToolStripStatusLabel1.Name = "端口状态ToolStripStatusLabel1"
        resources.ApplyResources(Me.端口状态ToolStripStatusLabel1, "端口状态ToolStripStatusLabel1")
        '
        '语言模式ToolStripStatusLabel
        '
        Me.语言模式ToolStripStatusLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.语言模式ToolStripStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.语言模式ToolStripStatusLabel.Name = "语言模式ToolStripStatusLabel"
        resources.ApplyResources(Me.语言模式ToolStripStatusLabel, "语言模式ToolStripStatusLabel")
        '
        '显示日期ToolStripStatusLabel1
        '
        Me.显示日期ToolStripStatusLabel1.Name = "显示日期ToolStripStatusLabel1"
        resources.ApplyResources(Me.显示日期ToolStripStatusLabel1, "显示日期ToolStripStatusLabel1")
        '
        '显示日期ToolStripStatusLabel
        '
        Me.显示日期ToolStripStatusLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.显示日期ToolStripStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.显示日期ToolStripStatusLabel.Name = "显示日期ToolStripStatusLabel"
        resources.ApplyResources(Me.显示日期ToolStripStatusLabel, "显示日期ToolStripStatusLabel")
        '
        '写频Button
        '
        resources.ApplyResources(Me.写频Button, "写频Button")
        Me.写频Button.Name = "写频Button"
        Me.写频Button.UseVisualStyleBackColor = True
        '
        '取消Button
        '
        resources.ApplyResources(Me.取消Button, "取消Button")
        Me.取消Button.Name = "取消Button"
        Me.取消Button.UseVisualStyleBackColor = True
        '
        '退出Button
        '
        resources.ApplyResources(Me.退出Button, "退出Button")
        Me.退出Button.Name = "退出Button"
        Me.退出Button.UseVisualStyleBackColor = True
        '
        'SerialPort1
        '
        Me.SerialPort1.DtrEnable = True
        Me.SerialPort1.RtsEnable = True
        Me.SerialPort1.StopBits = System.IO.Ports.StopBits.Two
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        '读频Button
        '
        resources.ApplyResources(Me.读频Button, "读频Button")
        Me.读频Button.Name = "读频Button"
        Me.读频Button.UseVisualStyleBackColor = True
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.DOC
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.openfolderHS
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.saveHS
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources._1
        resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
        Me.ToolStripButton5.Name = "ToolStripButton5"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources._2
        resources.ApplyResources(Me.ToolStripButton6, "ToolStripButton6")
        Me.ToolStripButton6.Name = "ToolStripButton6"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.退出Button)
        Me.Controls.Add(Me.取消Button)
        Me.Controls.Add(Me.写频Button)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.读频Button)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "Form1"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.信道表DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
