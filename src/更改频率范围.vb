''' <summary>
''' Guards Form1's maximum and minimum frequency text boxes behind a password prompt. The first
''' button compares the entry with a fixed string and shows a message in the language checked on
''' Form1's menu. It then enables or disables those two boxes. Pressing Enter in the text box runs
''' the same check, and the second button closes without changing anything.
''' </summary>
Public Class 更改频率范围

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If "888888" = TextBox1.Text Then
            If Form1.语言模式中文ToolStripMenuItem.Checked = True Then
                MsgBox("密码正确，允许更改频率范围！！！", , "TG-360")
            Else
                MsgBox("Password correct, change the frequency range allowed !!!", , " TG-360 ")
            End If
            Form1.最大频点TextBox.Enabled = True
            Form1.最小频点TextBox.Enabled = True
            ' The entry is cleared on both outcomes, so no typed password stays in the box.
            TextBox1.Text = ""
            Me.Close()

        Else
            If Form1.语言模式中文ToolStripMenuItem.Checked = True Then
                MsgBox("密码错误，请重新输入密码！！！", , "TG-360")
            Else
                MsgBox("Password error, please re-enter your password !!!", , " TG-360 ")
            End If
            TextBox1.Text = ""
            ' A wrong entry also locks the two boxes again, even if an earlier correct entry
            ' enabled them, and the dialog stays open for another try.
            Form1.最大频点TextBox.Enabled = False
            Form1.最小频点TextBox.Enabled = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub 更改频率范围_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Form1.语言模式中文ToolStripMenuItem.Checked = True Then
            System.Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("zh-CHS")
        Else
            System.Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en")
        End If
        语言改变()
    End Sub

    Private Sub 语言改变()
        ' This runs after Load has set the thread UI culture, so the captions come from the
        ' matching language resources.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(更改频率范围))
        resources.ApplyResources(Me, "$this")
        resources.ApplyResources(Me.Button1, "Button1")
        resources.ApplyResources(Me.Button2, "Button2")
        resources.ApplyResources(Me.Label1, "Label1")
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The KeyEventArgs is passed as the EventArgs argument, and the click handler ignores
            ' both arguments.
            Call Button1_Click(sender, e)
        End If
    End Sub
End Class
