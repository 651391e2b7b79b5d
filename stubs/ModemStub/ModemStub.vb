''' <summary>
''' Stand-in, not part of the program: the radio modem, which these machines lack. It opens a
''' pseudo-terminal, links it at /dev/ttyUSB0 (or the path given as its argument), and answers each
''' frame the program sends as ../shared/modem-protocol.md says, holding the values it is sent.
''' Each line typed on its standard input goes up as *DR= radio data heard over the air, and the
''' end of that input ends it.
''' Factory values: radio module GI=00 EI=01 DI=00 CH=07 PW=10 SI=OF EC=OF RT=NA; interface board
''' MO=MU BR=96 DA=8 PB=N SB=1; firmware version 1.00.
''' </summary>
Module ModemStub

    Declare Function posix_openpt Lib "libc" (ByVal flags As Integer) As Integer
    Declare Function grantpt Lib "libc" (ByVal fd As Integer) As Integer
    Declare Function unlockpt Lib "libc" (ByVal fd As Integer) As Integer
    Declare Function ptsname Lib "libc" (ByVal fd As Integer) As IntPtr
    Declare Function open_file Lib "libc" Alias "open" (ByVal path As String, ByVal flags As Integer) As Integer
    Declare Function tcgetattr Lib "libc" (ByVal fd As Integer, ByVal termios As Byte()) As Integer
    Declare Sub cfmakeraw Lib "libc" (ByVal termios As Byte())
    Declare Function tcsetattr Lib "libc" (ByVal fd As Integer, ByVal optional_actions As Integer, ByVal termios As Byte()) As Integer
    Declare Function read Lib "libc" (ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    Declare Function write Lib "libc" (ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    Declare Function symlink Lib "libc" (ByVal target As String, ByVal link As String) As Integer
    Declare Function unlink Lib "libc" (ByVal path As String) As Integer

    Const O_RDWR As Integer = 2
    Const O_NOCTTY As Integer = &H100
    Const Firmware As String = "1.00"

    Private Master As Integer
    Private ReadOnly Radio As New Dictionary(Of String, String)
    Private ReadOnly Board As New Dictionary(Of String, String)

    Sub Main(ByVal args As String())
        Dim Link As String = If(args.Length > 0, args(0), "/dev/ttyUSB0")
        Dim Termios(255) As Byte
        Dim Line As String
        Factory_radio()
        Factory_board()
        Master = posix_openpt(O_RDWR Or O_NOCTTY)
        If Master < 0 OrElse grantpt(Master) <> 0 OrElse unlockpt(Master) <> 0 Then
            Console.Error.WriteLine("ModemStub: no pseudo-terminal")
            Environment.Exit(1)
        End If
        Dim Slave As String = Marshal.PtrToStringAnsi(ptsname(Master))
        ' Raw from the start, so that nothing is echoed back before the program sets the line up.
        ' Holding the slave side open keeps the master readable while the program is away.
        tcgetattr(Master, Termios)
        cfmakeraw(Termios)
        tcsetattr(Master, 0, Termios)
        open_file(Slave, O_RDWR Or O_NOCTTY)
        unlink(Link)
        If symlink(Slave, Link) <> 0 Then
            Console.Error.WriteLine("ModemStub: can't link " & Link)
            Environment.Exit(1)
        End If
        Console.Error.WriteLine("ModemStub: " & Link & " -> " & Slave)
        Dim Reader As New Threading.Thread(AddressOf Serve)
        Reader.Start()
        Line = Console.ReadLine()
        Do While Line IsNot Nothing
            Send("*DR=" & Len(Line).ToString("X2") & Line)
            Line = Console.ReadLine()
        Loop
        ' The end of the input ends the stand-in.
        unlink(Link)
        Environment.Exit(0)
    End Sub

    Private Sub Factory_radio()
        Radio("GI") = "00" : Radio("EI") = "01" : Radio("DI") = "00" : Radio("CH") = "07"
        Radio("PW") = "10" : Radio("SI") = "OF" : Radio("EC") = "OF" : Radio("RT") = "NA"
    End Sub

    Private Sub Factory_board()
        Board("MO") = "MU" : Board("BR") = "96" : Board("DA") = "8" : Board("PB") = "N" : Board("SB") = "1"
    End Sub

    ' Reads the program's frames, one a line, and answers each.
    Private Sub Serve()
        Dim Buf(255) As Byte
        Dim Frame As New Text.StringBuilder
        Dim n As Integer
        Dim i As Integer
        Do
            n = CInt(read(Master, Buf, New IntPtr(Buf.Length)))
            If n <= 0 Then
                Threading.Thread.Sleep(50)
                Continue Do
            End If
            For i = 0 To n - 1
                If Buf(i) = 10 Then
                    Dim Text As String = Frame.ToString().TrimEnd(ChrW(13))
                    Frame.Clear()
                    If Text <> "" Then
                        Dim Reply As String = Answer(Text)
                        Console.Error.WriteLine(Text & " -> " & Reply)
                        Send(Reply)
                    End If
                Else
                    Frame.Append(ChrW(Buf(i)))
                End If
            Next
        Loop
    End Sub

    Function Answer(ByVal Frame As String) As String
        Dim Letters As String = Mid(Frame, 2, 2)
        Dim Value As String = Mid(Frame, 4)
        Dim Held As Dictionary(Of String, String)
        Select Case Left(Frame, 1)
            Case "@"
                Select Case Letters
                    Case "IZ" : Factory_radio() : Return "*IZ"
                    Case "SR" : Factory_board() : Return "*SR"
                End Select
                Held = Radio
            Case "&"
                Select Case Letters
                    Case "IZ" : Factory_board() : Return "*IZ"
                    Case "RM", "MU" : Board("MO") = Letters : Return "*" & Letters
                    Case "VR" : Return "*VR=" & Firmware
                End Select
                Held = Board
            Case Else
                Return "*ER=01"
        End Select
        If Not Held.ContainsKey(Letters) Then Return "*ER=01"
        If Value <> "" Then Held(Letters) = Value
        Return "*" & Letters & "=" & Held(Letters)
    End Function

    Private Sub Send(ByVal Reply As String)
        Dim Bytes As Byte() = Text.Encoding.ASCII.GetBytes(Reply & vbCrLf)
        SyncLock Radio
            write(Master, Bytes, New IntPtr(Bytes.Length))
        End SyncLock
    End Sub

End Module
