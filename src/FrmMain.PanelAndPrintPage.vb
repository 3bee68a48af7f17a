' Collapses and restores the left side panel, and prints a temporary configuration file as a
' paged, two-column listing. Panel1_Width holds the expanded width. It is shared by the toggle
' buttons, the hover handler, the splitter and the click-to-hide handler. PanelCollapsed records
' the pinned state set by Button2. The print handler runs once per page and keeps PageNum and
' streamToPrint between calls. The reader opens on the first page and closes when the file ends.
Imports System.IO 
Imports System.Text
Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing.Printing
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Panel面板"
    Dim PanelCollapsed As Boolean
    ''' <summary>
    ''' Save the width before shrinking to the 22-pixel strip, because restoring reads the saved
    ''' value back.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If PanelCollapsed = False Then
            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Panel1_Width = Me.Panel1.Width
            Me.Panel1.Width = 22
            Me.Panel2.Visible = True
            Button2.Text = ">"
        Else
            Button2.Text = "<"
            Me.Panel2.Visible = False
            Me.Panel1.Width = Me.Panel1_Width
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
        PanelCollapsed = Not PanelCollapsed
    End Sub
    ''' <summary>
    ''' Branches on Panel3's visibility, not PanelCollapsed, so the pinned state stays unchanged;
    ''' the restore branch leaves Panel2 visible.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Me.Panel3.Visible Then
            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Panel1_Width = Me.Panel1.Width
            Me.Panel1.Width = 22
            Me.Panel2.Visible = True
        Else
            Me.Panel2.Visible = True
            Me.Panel1.Width = Me.Panel1_Width
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' While collapsed, hovering shows the panel without changing PanelCollapsed. A click on the
    ''' menu, toolbar or label then hides it again.
    ''' </summary>
    Private Sub Button3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseEnter
        If PanelCollapsed Then
            Me.Panel1.Width = Me.Panel1_Width
            Me.Panel2.Visible = True
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
    End Sub
    Dim Panel1_Width As Integer
    ''' <summary>
    ''' Keeps the saved width equal to the last dragged size, so collapsing and restoring return to
    ''' it.
    ''' </summary>
    Private Sub Splitter2_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Splitter2.SplitterMoved
        Panel1_Width = Me.Panel1.Width
    End Sub
    ''' <summary>
    ''' Acts only when the panel is pinned collapsed but shown by hovering; the width saved here is
    ''' the restored width.
    ''' </summary>
    Sub Label1_Click() Handles MenuStrip.Click, ToolStrip.Click, Label1.Click
        If PanelCollapsed = True And Me.Panel3.Visible = True Then

            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Panel1_Width = Me.Panel1.Width
            Me.Panel1.Width = 22
            Me.Panel2.Visible = True
        End If
    End Sub
#End Region
#Region "打印函数"
    Private printFont As Font
    ''' <summary>
    ''' Stays open across page calls so each page continues where the previous one stopped.
    ''' </summary>
    Private streamToPrint As StreamReader
    ''' <summary>
    ''' Zero means no page has printed yet; it is reset to zero after the last page.
    ''' </summary>
    Private PageNum As Integer
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Dim numberOfLines As Integer
        Dim linesPerPage As UInt32 = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim line As String = Nothing
        Dim YPos As Single = 0
        Dim PageSum As UInt32
        numberOfLines = 0
        If PageNum = 0 Then
            streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigTemp" & ".hgm", Encoding.Default)
        End If
        ' Counts both columns, so it is twice the rows that fit in the margin height. For example,
        ' a height of 900 with a font height of 18 gives 50 rows and 100 lines.
        linesPerPage = 2 * CInt(ev.MarginBounds.Height / (printFont.GetHeight(ev.Graphics)))
        '行数
        If InitValue(0) = "ALC708" Then
            ' -Int(-x) rounds up: 1836 / 100 = 18.36 gives 19 pages. The total uses this fixed
            ' count, not the file length, and stays 0 for other InitValue(0) values.
            PageSum = -Int(Val(-1836) / linesPerPage)
        ElseIf InitValue(0) = "ALC704" Then
            PageSum = -Int(Val(-1836) / linesPerPage)
        End If

        PageNum = PageNum + 1
        '绘制标题
        If InitValue(1) = 0 Then
            If InitValue(0) = "ALC708" Or InitValue(0) = "ALC704" Then
                ev.Graphics.DrawString("ALC700模块配置清单", New Font("Arial", 14), System.Drawing.Brushes.Black, leftMargin, 10, New StringFormat)
            End If
            ev.Graphics.DrawString("第" & PageNum & "页  共" & PageSum & "页", New Font("Arial", 10), System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat)
        Else
            If InitValue(0) = "ALC708" Or InitValue(0) = "ALC704" Then
                ev.Graphics.DrawString("ALC700 Configuration", New Font("Arial", 14), System.Drawing.Brushes.Black, leftMargin, 10, New StringFormat)
            End If
            ev.Graphics.DrawString("Page " & PageNum & " of " & PageSum, New Font("Arial", 10), System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat)
        End If
        '绘制页面内容

        While numberOfLines < linesPerPage
            line = streamToPrint.ReadLine()
            If line Is Nothing Then Exit While
            If numberOfLines < (linesPerPage / 2) Then
                YPos = topMargin + numberOfLines * printFont.GetHeight(ev.Graphics)
                ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin, YPos, New StringFormat)
            Else
                YPos = topMargin + (numberOfLines - (linesPerPage / 2)) * printFont.GetHeight(ev.Graphics)
                ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin + ev.MarginBounds.Width / 2, YPos, New StringFormat)
            End If

            numberOfLines += 1
        End While
        '设置完成，重新开始
        If streamToPrint.EndOfStream = False Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
            PageNum = 0
            streamToPrint.Close()
        End If

    End Sub
#End Region
End Class
