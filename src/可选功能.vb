''' <summary>
''' Edits four optional settings that live in Form1's combo boxes. On load it sets the thread UI
''' culture from Form1's language menu, localizes its own controls and copies Form1's current values
''' in. The button copies the four values back and closes. Closing any other way drops the edits.
''' </summary>
Public Class 可选功能

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each value is written back to Form1's matching combo box, and the dialog keeps nothing
        ' after it closes.
        Form1.发射限时ComboBox.Text = 发射限时ComboBox.Text
        Form1.静噪级别ComboBox.Text = 静噪级别ComboBox.Text
        Form1.开机提示音ComboBox.Text = 开机提示音ComboBox.Text
        Form1.省电功能ComboBox.Text = 省电功能ComboBox.Text
        Me.Close()
    End Sub

    Private Sub 可选功能_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Form1.语言模式中文ToolStripMenuItem.Checked = True Then
            ' The UI culture is set before the ComponentResourceManager is created, so
            ' ApplyResources and GetString below read the Chinese or English resource set.
            System.Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("zh-CHS")
        Else
            System.Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en")
        End If

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(可选功能))
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        resources.ApplyResources(Me.Label7, "Label7")
        resources.ApplyResources(Me.Label6, "Label6")
        resources.ApplyResources(Me.Label4, "Label4")
        resources.ApplyResources(Me.Label5, "Label5")
        resources.ApplyResources(Me.Button1, "Button1")
        resources.ApplyResources(Me, "$this")
        resources.ApplyResources(Me.开机提示音ComboBox, "开机提示音ComboBox")
        ' After this, the two item lists are cleared and refilled from resources, so the entries
        ' follow the chosen language and reloading does not duplicate them.
        resources.ApplyResources(Me.省电功能ComboBox, "省电功能ComboBox")
        省电功能ComboBox.Items.Clear()
        省电功能ComboBox.Items.AddRange(New Object() {resources.GetString("省电功能ComboBox.Items"), resources.GetString("省电功能ComboBox.Items1")})
        开机提示音ComboBox.Items.Clear()
        开机提示音ComboBox.Items.AddRange(New Object() {resources.GetString("开机提示音ComboBox.Items"), resources.GetString("开机提示音ComboBox.Items1")})
        发射限时ComboBox.Text = Form1.发射限时ComboBox.Text
        静噪级别ComboBox.Text = Form1.静噪级别ComboBox.Text
        开机提示音ComboBox.Text = Form1.开机提示音ComboBox.Text
        省电功能ComboBox.Text = Form1.省电功能ComboBox.Text

    End Sub
End Class
