''' <summary>
''' The style of the program's small dialogs: fixed size, centred on the main window, no
''' minimize or maximize box.
''' </summary>
Public Class DialogForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
