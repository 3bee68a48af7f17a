''' <summary>
''' Event log page: shows EventLog (category, event, date, time), newest first, and queues the
''' read (WorkNum 6 -> case 7) and the clear (WorkNum 7 -> case 8) of the controller's records.
''' </summary>
Public Class Frm_ALC700_Event

    ''' <summary>Fills the grid from EventLog; ReadEventlog calls it once the records are read.</summary>
    Public Sub ReadLog()
        Dim i As Integer
        DataGridView1.Rows.Clear()
        For i = 0 To EventLog.GetUpperBound(0)
            If Len(EventLog(i, 1)) > 0 Then
                DataGridView1.Rows.Add(EventLog(i, 0), EventLog(i, 1), EventLog(i, 2), EventLog(i, 3))
            End If
        Next
    End Sub

    Private Sub Read_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Read_Button.Click
        ComCmd.ReadEventLog = True
        WorkNum = 6
    End Sub

    Private Sub Clear_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear_Button.Click
        If MsgBox(Info(info_Text.清除历史记录提示), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True
            WorkNum = 7
        End If
    End Sub
End Class
