''' <summary>
''' Stand-in for the print preview of Windows Forms. Mono's PrintPreviewDialog shows the pages,
''' but its Print button only writes "do print here"; this one sends the document to the printer
''' when that button is pressed, as the preview on Windows does.
''' </summary>
Class PrintPreviewDialog
    Inherits System.Windows.Forms.PrintPreviewDialog

    Public Sub New()
        For Each c As Control In Controls
            If TypeOf c Is ToolBar Then AddHandler CType(c, ToolBar).ButtonClick, AddressOf ToolBar_ButtonClick
        Next
    End Sub

    Private Sub ToolBar_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs)
        ' The first button of the tool bar is Print. The preview left its own controller on the
        ' document, which only draws the pages again.
        If e.Button Is CType(sender, ToolBar).Buttons(0) Then
            Document.PrintController = New Printing.StandardPrintController()
            Document.Print()
        End If
    End Sub
End Class
