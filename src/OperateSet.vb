''' <summary>
''' Sets a new password, typed twice, for the level that InPW granted (OperatePower 1 Engineer,
''' 2 Technician1, 3 Technician2) and saves it to Init.ini.
''' </summary>
Public Class OperateSet
    Inherits DialogForm
    Friend WithEvents Label1 As New Label
    Friend WithEvents Label2 As New Label
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents TextBox2 As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    Public Sub New()
        ClientSize = New Size(290, 115)
        Label1.SetBounds(12, 16, 100, 20)
        TextBox1.SetBounds(115, 13, 160, 20)
        Label2.SetBounds(12, 44, 100, 20)
        TextBox2.SetBounds(115, 41, 160, 20)
        TextBox1.PasswordChar = "*"c
        TextBox2.PasswordChar = "*"c
        OK_Button.SetBounds(119, 78, 75, 25)
        Cancel_Button.SetBounds(200, 78, 75, 25)
        Cancel_Button.DialogResult = Windows.Forms.DialogResult.Cancel
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        Controls.AddRange(New Control() {Label1, TextBox1, Label2, TextBox2, OK_Button, Cancel_Button})
    End Sub

    ''' <summary>
    ''' Rebuilt on each showing, so the title follows the level InPW granted and both boxes start
    ''' empty.
    ''' </summary>
    Private Sub OperateSet_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        If InitValue(1) = 0 Then
            ' Choose counts from 1, so OperatePower 2 gives "技术员1"; for 0, Choose returns Nothing
            ' and the title is only the suffix.
            Text = Choose(OperatePower, "工程师", "技术员1", "技术员2") & " 密码修改"
        Else
            Text = Choose(OperatePower, "Engineer", "Technician1", "Technician2") & " Password"
        End If
        Label1.Text = IIf(InitValue(1) = 0, "新密码:", "New password:")
        Label2.Text = IIf(InitValue(1) = 0, "确认密码:", "Repeat:")
        OK_Button.Text = IIf(InitValue(1) = 0, "确定", "OK")
        Cancel_Button.Text = IIf(InitValue(1) = 0, "取消", "Cancel")
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' On a mismatch the dialog stays open with no password changed, so the user can type both
        ' entries again.
        If TextBox1.Text <> TextBox2.Text Then
            MsgBox(Info(info_Text.密码输入不一致), MsgBoxStyle.Exclamation, Info(info_Text.警告))
            Exit Sub
        End If
        ' Uses the same index mapping as InPW's checks; any other level, such as 0, changes no
        ' password, yet SaveConfig below still runs.
        Select Case OperatePower
            Case 1
                OperatePW(1, 0) = TextBox1.Text
            Case 2
                OperatePW(0, 0) = TextBox1.Text
            Case 3
                OperatePW(0, 1) = TextBox1.Text
        End Select
        SaveConfig()
        ' Only reached once both entries matched, so OK means SaveConfig ran.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
