''' <summary>
''' Stand-in for the print preview of Windows Forms. Mono's PrintPreviewDialog shows the pages,
''' but its Print button only writes "do print here"; this one sends the document to the printer
''' when that button is pressed, as the preview on Windows does. Mono's printer graphics draws
''' the program's hundredths of an inch as points, so each printed page is scaled by 0.72; the
''' preview stays as it is.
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
            Document.PrintController = New ScaledPrintController()
            Document.Print()
        End If
    End Sub

    Private Class ScaledPrintController
        Inherits Printing.StandardPrintController

        Public Overrides Function OnStartPage(ByVal document As Printing.PrintDocument, ByVal e As Printing.PrintPageEventArgs) As Graphics
            Dim g As Graphics = MyBase.OnStartPage(document, e)
            ' Mono hands the same Graphics to every page.
            g.ResetTransform()
            g.ScaleTransform(0.72F, 0.72F)
            Return g
        End Function
    End Class
End Class
