Imports SmartGen

''' <summary>
''' Password prompt whose only outcome is its DialogResult.
''' </summary>
Public Class InPW

    Private Sub InPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
    End Sub

    ''' <summary>
    ''' OK only when the typed number is the module's password; any other entry cancels.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Val reads only the leading number, so "12ab" counts as 12 and empty text as 0; the test
        ' is numeric, not textual.
        If Val(TextBox1.Text) = ModPassword Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub Linguister()
        ' Language is qualified through Common because only SmartGen is imported here.
        If Common.Language = Common._Language.SimpChinese Then
            Me.Text = "模块密码"
            Label1.Text = "请输入模块密码"
            Button1.Text = "确定"
            Button2.Text = "取消"
        ElseIf Common.Language = Common._Language.TradChinese Then
            Me.Text = "模塊密碼"
            Label1.Text = "請輸入模塊密碼"
            Button1.Text = "確定"
            Button2.Text = "取消"
        Else
            Me.Text = "Module Password"
            Label1.Text = "Enter the module password"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub
End Class
