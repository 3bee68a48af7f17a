''' <summary>
''' Password dialog. The Engineer password OperatePW(1,0) grants OperatePower 1, Technician1
''' OperatePW(0,0) grants 2 and Technician2 OperatePW(0,1) grants 3, checked in that order; any
''' other password leaves 0. Cancel closes with DialogResult.Cancel.
''' </summary>
Public Class InPW
    Inherits DialogForm
    Friend WithEvents Label1 As New Label
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    ''' <summary>
    ''' AcceptButton lets Enter click OK; Cancel's DialogResult together with CancelButton lets
    ''' Cancel or Escape close the modal dialog without a handler of its own.
    ''' </summary>
    Public Sub New()
        ClientSize = New Size(270, 90)
        Label1.SetBounds(12, 16, 80, 20)
        TextBox1.SetBounds(95, 13, 160, 20)
        TextBox1.PasswordChar = "*"c
        OK_Button.SetBounds(99, 52, 75, 25)
        Cancel_Button.SetBounds(180, 52, 75, 25)
        Cancel_Button.DialogResult = Windows.Forms.DialogResult.Cancel
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        Controls.AddRange(New Control() {Label1, TextBox1, OK_Button, Cancel_Button})
    End Sub

    Private Sub InPW_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Runs each time the dialog is shown again, so the texts follow the current language and a
        ' password typed earlier is cleared; hiding exits here.
        If Not Visible Then Exit Sub
        ' InitValue(1) equal to 0 picks the Chinese texts, and any other value picks the English
        ' ones.
        Text = IIf(InitValue(1) = 0, "操作权限", "Permission")
        Label1.Text = IIf(InitValue(1) = 0, "密码:", "Password:")
        OK_Button.Text = IIf(InitValue(1) = 0, "确定", "OK")
        Cancel_Button.Text = IIf(InitValue(1) = 0, "取消", "Cancel")
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The first match wins: with all three passwords empty, an empty entry gets OperatePower
        ' 1.
        If TextBox1.Text = OperatePW(1, 0) Then
            OperatePower = 1
        ElseIf TextBox1.Text = OperatePW(0, 0) Then
            OperatePower = 2
        ElseIf TextBox1.Text = OperatePW(0, 1) Then
            OperatePower = 3
        Else
            OperatePower = 0
            MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
        ' Reached after a wrong password too, so the dialog always closes with OK and callers
        ' learn the outcome from OperatePower alone.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
