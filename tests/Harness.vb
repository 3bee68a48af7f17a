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
        Closer = New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Closer.Tick, AddressOf CloseDialogs
        Closer.Start()
        Main.Show()
        Application.DoEvents()
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
                Exit For
            ElseIf TypeOf f Is InPW AndAlso f.Visible Then
                If Password Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    CType(f, InPW).TextBox1.Text = Password
                    CType(f, InPW).OK_Button.PerformClick()
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Runs polling steps until the condition holds, at most the given number.</summary>
    Public Sub Steps(ByVal count As Integer, Optional ByVal until As Func(Of Boolean) = Nothing)
        For i As Integer = 1 To count
            ALC700_Main()
            If until IsNot Nothing AndAlso until() Then Exit For
        Next
    End Sub
End Module
