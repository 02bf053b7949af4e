''' <summary>
''' The password dialog. The entry sets OperatePower by the passwords ReadInitValue read from
''' Init.ini: 1 for the engineer's, 2 for technician 1's and 3 for technician 2's. A wrong entry,
''' or Cancel, leaves OperatePower as it was.
''' </summary>
Public Class InPW

    Private Sub InPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim English As Boolean = (InitValue(1) = 1)
        Me.Text = IIf(English, "Password", "密码")
        Label1.Text = IIf(English, "Password:", "请输入密码：")
        Button1.Text = IIf(English, "OK", "确定")
        Button2.Text = IIf(English, "Cancel", "取消")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = OperatePW(1, 0) Then
            OperatePower = 1
        ElseIf TextBox1.Text = OperatePW(0, 0) Then
            OperatePower = 2
        ElseIf TextBox1.Text = OperatePW(0, 1) Then
            OperatePower = 3
        End If
        TextBox1.Text = ""
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TextBox1.Text = ""
    End Sub
End Class
