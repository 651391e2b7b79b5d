''' <summary>
''' The stand-in modem in a child process, and one UI thread on which Form1, the program's default
''' instance, is shown as the program shows it. Every step that touches a form runs on that thread
''' (My.Forms keeps a default instance for each thread).
''' </summary>
Public Module Harness

    Public Const Link As String = "/dev/ttyUSB0"
    Public Stub As Process
    Public Start_messages As String()
    Private ReadOnly Stub_log As New List(Of String)
    Private Pump As Control
    Private ReadOnly Starting As New Object

    Public Sub Start()
        SyncLock Starting
            If Pump IsNot Nothing Then Return
            Dim Linked As New Threading.ManualResetEvent(False)
            Dim Info As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ModemStub.exe") & """ " & Link)
            Info.UseShellExecute = False
            Info.RedirectStandardInput = True
            Info.RedirectStandardError = True
            Stub = Process.Start(Info)
            ' The stand-in logs each frame and its reply on its standard error.
            Dim Reader As New Threading.Thread(Sub()
                                                   Dim Line As String = Stub.StandardError.ReadLine()
                                                   Do While Line IsNot Nothing
                                                       SyncLock Stub_log
                                                           Stub_log.Add(Line)
                                                       End SyncLock
                                                       Linked.Set()
                                                       Line = Stub.StandardError.ReadLine()
                                                   Loop
                                               End Sub)
            Reader.IsBackground = True
            Reader.Start()
            Assert.True(Linked.WaitOne(20000), "the stand-in did not start")
            Dim Ready As New Threading.ManualResetEvent(False)
            Dim Ui As New Threading.Thread(Sub()
                                               Pump = New Control()
                                               Dim Handle As IntPtr = Pump.Handle
                                               Ready.Set()
                                               Application.Run()
                                           End Sub)
            Ui.SetApartmentState(Threading.ApartmentState.STA)
            Ui.IsBackground = True
            Ui.Start()
            Ready.WaitOne()
            OnUi(Sub()
                     Main_form.Show()
                     Start_messages = Main_form.Mess_bord.Items.Cast(Of String).ToArray()
                 End Sub)
        End SyncLock
    End Sub

    Public Function Main_form() As Form1
        Return WindowsApplication1.My.MyProject.Forms.Form1
    End Function

    Public Sub OnUi(ByVal Action As Action)
        Start()
        Pump.Invoke(Action)
    End Sub

    ''' <summary>Frames the stand-in has answered so far.</summary>
    Public Function Frames_answered() As Integer
        SyncLock Stub_log
            Return Stub_log.Where(Function(l) l.Contains(" -> ")).Count()
        End SyncLock
    End Function

    ''' <summary>Stops the stand-in, so that the frames sent get no reply.</summary>
    Public Sub Pause_stub()
        Process.Start("kill", "-STOP " & Stub.Id).WaitForExit()
    End Sub

    ''' <summary>Lets the stand-in go on, and drops the replies it then gives to the missed frames.</summary>
    Public Sub Resume_stub()
        Process.Start("kill", "-CONT " & Stub.Id).WaitForExit()
        Threading.Thread.Sleep(500)
        OnUi(Sub() Main_form.S_Port1.DiscardInBuffer())
    End Sub

    Public Sub Wait_until(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 10)
        Dim Deadline As Date = Now.AddSeconds(Seconds)
        Dim Met As Boolean
        Do
            OnUi(Sub() Met = Condition())
            If Met Then Return
            Threading.Thread.Sleep(100)
        Loop While Now < Deadline
        Assert.True(Met, "condition not met in time")
    End Sub

    ''' <summary>
    ''' Answers the next message box with Result, from a timer on the UI thread, which ticks in
    ''' the box's own loop. Returns a function that tells whether a box was answered.
    ''' </summary>
    Public Function Answer_box(ByVal Result As DialogResult) As Func(Of Boolean)
        Dim Answered As Boolean
        OnUi(Sub()
                 Dim Timer As New Timer With {.Interval = 200}
                 AddHandler Timer.Tick, Sub()
                                            For Each Box As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                                If Box.GetType().Name = "MessageBoxForm" Then
                                                    Timer.Stop()
                                                    Answered = True
                                                    Box.DialogResult = Result
                                                End If
                                            Next
                                        End Sub
                 Timer.Start()
             End Sub)
        Return Function() Answered
    End Function

    ''' <summary>Selects Item in Box, as a user choosing it from the list does.</summary>
    Public Sub Choose(ByVal Box As ComboBox, ByVal Item As String)
        Box.SelectedIndex = Box.Items.IndexOf(Item)
    End Sub

    ''' <summary>
    ''' With nothing chosen, the button of Pick passes over each of its Settings on the message board
    ''' and sends the modem nothing.
    ''' </summary>
    Public Sub Assert_nothing_chosen_sends_nothing(ByVal Pick As Func(Of Form1, Button), ByVal Settings As Integer)
        OnUi(Sub() Main_form.Dips_Clear())
        Dim Frames As Integer = Frames_answered()
        OnUi(Sub()
                 Dim Lines As Integer = Main_form.Mess_bord.Items.Count
                 Pick(Main_form).PerformClick()
                 Dim Added As String() = Messages().Skip(Lines).ToArray()
                 Assert.Equal(Settings, Added.Length)
                 Assert.All(Added, Sub(m) Assert.EndsWith("パスしました。", m.Trim()))
             End Sub)
        Threading.Thread.Sleep(300)
        Assert.Equal(Frames, Frames_answered())
    End Sub

    Public Function Messages() As String()
        Return Main_form.Mess_bord.Items.Cast(Of String).ToArray()
    End Function

End Module
