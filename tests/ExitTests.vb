''' <summary>Version info, exit, message board.</summary>
Public Class ExitTests

    ''' <summary>
    ''' Xlib entry points for the close test. Each is called once within End_it: a display is
    ''' opened, the atoms are looked up and the event is sent on it, and then it is closed.
    ''' </summary>
    Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As String, ByVal only_if_exists As Boolean) As IntPtr
    Declare Function XSendEvent Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal propagate As Boolean, ByVal mask As IntPtr, ByVal ev As Long()) As Integer
    Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer

    <Fact>
    Public Sub Version_window_shows_the_version_and_copyright_and_OK_closes_it()
        ' Clicking the menu item shows Form2's default instance on this thread. The version is
        ' read from Form1's assembly, so the label must contain whatever version the build stamps;
        ' Contains lets the label put other text around it.
        OnUi(Sub()
                 Main_form.ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem.PerformClick()
                 Dim About As Form2 = WindowsApplication1.My.MyProject.Forms.Form2
                 Assert.True(About.Visible)
                 Assert.Contains(GetType(Form1).Assembly.GetName().Version.ToString(), About.Version_label.Text)
                 Assert.Equal("Copyright (C) 2007- Contoso Works", About.Copyright_label.Text)
                 About.OK_button.PerformClick()
                 Assert.False(About.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub Double_click_empties_the_message_board()
        OnUi(Sub()
                 Main_form.Mess_bord.Items.Add("line")
                 ' OnDoubleClick is a protected member of Control, so it is reached through
                 ' reflection. Invoking it raises DoubleClick as a real double-click would, which
                 ' runs the form's own handler.
                 GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main_form.Mess_bord, {EventArgs.Empty})
                 Assert.Empty(Main_form.Mess_bord.Items)
             End Sub)
    End Sub

    <Fact>
    Public Sub Closing_the_main_window_ends_the_program_and_frees_the_line()
        Run_program_until(Sub(Window)
                              ' With no window manager, the close a user asks for is the
                              ' WM_DELETE_WINDOW message.
                              Dim Display As IntPtr = XOpenDisplay(IntPtr.Zero)
                              ' 24 longs are the 192-byte XEvent of a 64-bit Xlib. Read as an
                              ' XClientMessageEvent, slot 0 is the type (33, ClientMessage), 4 the
                              ' window, 5 message_type, 6 format (32, so the data is read as
                              ' longs) and 7 the first data long; the serial, send_event and
                              ' display slots stay zero.
                              Dim Ev(23) As Long
                              Ev(0) = 33
                              Ev(4) = Window
                              Ev(5) = XInternAtom(Display, "WM_PROTOCOLS", False).ToInt64()
                              Ev(6) = 32
                              Ev(7) = XInternAtom(Display, "WM_DELETE_WINDOW", False).ToInt64()
                              ' With propagate False and an empty event mask, Xlib delivers the
                              ' event to the client that created the window, which is the child
                              ' program.
                              XSendEvent(Display, New IntPtr(Window), False, IntPtr.Zero, Ev)
                              XCloseDisplay(Display)
                          End Sub)
    End Sub

    <Fact>
    Public Sub Exit_button_ends_the_program()
        ' The program's window lies over the one under test, at the same place.
        Dim Spot As Drawing.Point
        ' Width \ 2 is integer division, so a 75 by 23 button gives the point (37, 11), which is
        ' then turned into screen coordinates.
        OnUi(Sub() Spot = Main_form.Button1.PointToScreen(New Drawing.Point(Main_form.Button1.Width \ 2, Main_form.Button1.Height \ 2)))
        ' WaitForExit makes sure xdotool has moved the pointer and clicked before
        ' Run_program_until starts waiting for the program to end.
        Run_program_until(Sub(Window) Process.Start("xdotool", "mousemove " & Spot.X & " " & Spot.Y & " click 1").WaitForExit())
    End Sub

    ''' <summary>
    ''' Runs the program as a child process against the stand-in, waits for its main window, ends
    ''' it with End_it, and checks that the process ends and the stand-in's line opens again.
    ''' </summary>
    Private Sub Run_program_until(ByVal End_it As Action(Of Long))
        Harness.Start()
        ' Windows already visible with this title, such as the Form1 shown by Harness, are noted
        ' here so that the child's window can be told apart from them.
        Dim Before As String() = Windows_named("Radio Modem SetUp Program Main")
        Dim Info As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe") & """")
        Info.UseShellExecute = False
        Dim Program As Process = Process.Start(Info)
        Try
            Dim Window As String = Nothing
            Dim Deadline As Date = Now.AddSeconds(30)
            ' The loop polls every 500 ms for up to 30 s; the first title that was not in Before
            ' belongs to the child.
            Do While Window Is Nothing AndAlso Now < Deadline
                Threading.Thread.Sleep(500)
                Window = Windows_named("Radio Modem SetUp Program Main").Except(Before).FirstOrDefault()
            Loop
            Assert.NotNull(Window)
            ' Let the port search finish before the program is ended.
            Threading.Thread.Sleep(1000)
            ' xdotool prints window IDs as decimal text, so CLng gives the numeric X window ID
            ' that End_it needs.
            End_it(CLng(Window))
            Assert.True(Program.WaitForExit(15000), "the program did not end")
        Finally
            ' Killing the child in Finally keeps a failed test from leaving the program running
            ' and holding the line.
            If Not Program.HasExited Then Program.Kill()
        End Try
        ' Open must succeed on the link after the program has ended, and Using closes the port
        ' again at once.
        Using Line As New IO.Ports.SerialPort(Link)
            Line.Open()
        End Using
    End Sub

    Private Function Windows_named(ByVal Name As String) As String()
        Dim Info As New ProcessStartInfo("xdotool", "search --onlyvisible --name """ & Name & """")
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Using Search As Process = Process.Start(Info)
            ' Output is read to the end before WaitForExit. A window that has no match gives empty
            ' output, and RemoveEmptyEntries turns that into an empty array.
            Dim Found As String = Search.StandardOutput.ReadToEnd()
            Search.WaitForExit()
            Return Found.Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

End Class
