Imports System.Collections.Concurrent
Imports System.Threading


<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one UI thread with the program started as it starts itself (FrmMain shown,
''' its Load run) against the controller stand-in of stubs/controller.txt. While a test runs, a
''' timer answers the program's message boxes and password dialog as the test asks, and keeps
''' the texts of the messages shown.
''' </summary>
Module Harness
    Public Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public Password As String = Nothing
    Public NewPassword() As String = Nothing
    Private ReadOnly Work As New BlockingCollection(Of System.Action)
    Private UiThread As Thread
    Private Closer As Windows.Forms.Timer

    ''' <summary>The program's main window, the default instance its modules use.</summary>
    Public ReadOnly Property Main As FrmMain
        Get
            Return ALC700.My.MyProject.Forms.FrmMain
        End Get
    End Property

    Public ReadOnly Property Folder As String
        Get
            Return IO.Path.GetDirectoryName(GetType(Harness).Assembly.Location)
        End Get
    End Property

    ''' <summary>Runs the action on the UI thread, the program started first, and rethrows its failure.</summary>
    Public Sub Run(ByVal action As System.Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(AddressOf Pump)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
            Work.Add(AddressOf StartProgram)
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        Work.Add(Sub()
                     Try
                         Messages.Clear()
                         Answer = DialogResult.OK
                         Password = Nothing
                         NewPassword = Nothing
                         action()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.WaitOne()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Pump()
        For Each a As System.Action In Work.GetConsumingEnumerable()
            a()
        Next
    End Sub

    Private Sub StartProgram()
        Environment.SetEnvironmentVariable("ALC700_CONTROLLER", IO.Path.Combine(Folder, "controller.txt"))
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "Init.ini"))
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Run(AddressOf CloseProgram)
        Closer = New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Closer.Tick, AddressOf CloseDialogs
        Closer.Start()
        Main.Show()
        ' The tests run the polling steps themselves.
        Main.TmrMain.Enabled = False
        Application.DoEvents()
    End Sub

    ''' <summary>Disposes every window before the process ends, as closing the program does.</summary>
    Private Sub CloseProgram()
        Closer.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Main.Dispose()
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' The dialog opened last is the one waiting for an answer.
        Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
        If f Is Nothing Then Exit Sub
        If f.GetType().Name = "MessageBoxForm" Then
            Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
            f.DialogResult = Answer
        ElseIf TypeOf f Is InPW AndAlso Password IsNot Nothing Then
            CType(f, InPW).TextBox1.Text = Password
            ' Clicked after this tick, so that a message the click shows is answered too.
            f.BeginInvoke(New MethodInvoker(AddressOf CType(f, InPW).OK_Button.PerformClick))
        ElseIf TypeOf f Is OperateSet AndAlso NewPassword IsNot Nothing Then
            CType(f, OperateSet).TextBox1.Text = NewPassword(0)
            CType(f, OperateSet).TextBox2.Text = NewPassword(1)
            NewPassword = Nothing
            f.BeginInvoke(New MethodInvoker(AddressOf CType(f, OperateSet).OK_Button.PerformClick))
        ElseIf TypeOf f Is InPW OrElse TypeOf f Is OperateSet Then
            f.DialogResult = DialogResult.Cancel
        Else
            f.DialogResult = Answer
        End If
    End Sub

    ''' <summary>Lets the UI thread run its timers for the given time.</summary>
    Public Sub Pump(ByVal milliseconds As Integer, Optional ByVal until As Func(Of Boolean) = Nothing)
        Dim t As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < t AndAlso (until Is Nothing OrElse Not until())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Starts polling from case 1 and runs it up to the first status poll.</summary>
    Public Sub Connect()
        WorkNum = 0
        Steps(3)
    End Sub

    ''' <summary>Sets the Engineer, Technician1 and Technician2 passwords.</summary>
    Public Sub SetPasswords(ByVal engineer As String, ByVal technician1 As String, ByVal technician2 As String)
        OperatePW(1, 0) = engineer
        OperatePW(0, 0) = technician1
        OperatePW(0, 1) = technician2
    End Sub

    ''' <summary>Opens the page of a tree node, as a click on it does.</summary>
    Public Function Open(ByVal node As TreeNode) As Form
        Main.TreeView1.SelectedNode = node
        Application.DoEvents()
        Return Main.fr
    End Function

    ''' <summary>Runs polling steps until the condition holds, at most the given number.</summary>
    Public Sub Steps(ByVal count As Integer, Optional ByVal until As Func(Of Boolean) = Nothing)
        For i As Integer = 1 To count
            ALC700_Main()
            If until IsNot Nothing AndAlso until() Then Exit For
        Next
    End Sub
End Module
