''' <summary>
''' About dialog: the program's name and version, in the current language.
''' </summary>
Public Class Frm_About
    Inherits DialogForm
    ''' <summary>
    ''' Builds a small about dialog in code and fills its texts each time it is shown, so a change
    ''' of InitValue(1) takes effect on the next opening.
    ''' </summary>
    Friend WithEvents Label1 As New Label
    Friend WithEvents OK_Button As New Button

    Public Sub New()
        ClientSize = New Size(260, 110)
        Label1.SetBounds(12, 12, 236, 50)
        OK_Button.SetBounds(173, 72, 75, 25)
        ' Clicking the button closes the dialog with OK, and AcceptButton lets Enter do the same.
        OK_Button.DialogResult = Windows.Forms.DialogResult.OK
        AcceptButton = OK_Button
        Controls.AddRange(New Control() {Label1, OK_Button})
    End Sub

    Private Sub Frm_About_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding also raises VisibleChanged, so texts are refreshed only on show.
        If Not Visible Then Exit Sub
        Text = Info(info_Text.关于)
        Label1.Text = My.Application.Info.ProductName & vbCrLf & IIf(InitValue(1) = 0, "版本: V", "Version: V") & My.Application.Info.Version.ToString
        OK_Button.Text = IIf(InitValue(1) = 0, "确定", "OK")
    End Sub
End Class
