''' <summary>
''' Values shared by the forms and Module2's frame builders, and the serial port code: opening and
''' closing Form1's S_Port1, and the one exchange of a frame and its reply (Data_Receive).
''' </summary>
Module Module1

    Public Main_Path As String
    Public Comm_Send_Byte() As Byte
    Public Number_of_send As Integer
    Public Pub_Root_Tbl(11) As String
    Public Comm_Chek As String
    Public Mode_flag As String
    Public Get_Com(20) As String
    Public Mode_Set As Integer
    Public Last_mess As Boolean

    ''' <summary>
    ''' Opens S_Port1 on the named port. A port that can't be opened is left closed.
    ''' </summary>
    Public Sub Comm_Open1(ByVal Port_name As String)
        Try
            Form1.S_Port1.PortName = Port_name
            ' A port without a modem gives no reply, and costs about a second.
            Form1.S_Port1.ReadTimeout = 1000
            Form1.S_Port1.Open()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Comm_Close1()
        Form1.S_Port1.Close()
    End Sub

    Public Function Open_port_Check() As Boolean
        If Form1.S_Port1.IsOpen Then Return True
        MsgBox("シリアルポートがオープンされていません。")
        Return False
    End Function

    Public Sub Exit_Appri()
        Comm_Close1()
        End
    End Sub

    ''' <summary>
    ''' Sends Comm_Send_Byte(1 .. Number_of_send) and reads the modem's one reply line. A value in
    ''' the reply is shown in the label beside its setting, picked by the reply's letters in MU2
    ''' mode and by Comm_Chek in RM2 mode. Returns "OK", "Time_UP" when no reply comes, or the
    ''' reply itself when the modem answers *ER.
    ''' </summary>
    Public Function Data_Receive() As String
        Dim Reply As String
        Dim Value As String
        Dim i As Integer
        With Form1
            Try
                .S_Port1.DiscardInBuffer()
                .S_Port1.Write(Comm_Send_Byte, 1, Number_of_send)
                ' Radio data heard over the air (*DR) may come up at any time, and is no reply.
                Do
                    Reply = .S_Port1.ReadLine().TrimEnd(ChrW(13))
                Loop While Reply.StartsWith("*DR")
            Catch ex As TimeoutException
                .Mess_bord.Items.Add("モジュールからの応答がありません。")
                Return "Time_UP"
            End Try
            If Reply.StartsWith("*ER") Then
                .Mess_bord.Items.Add("モジュールがエラーを返しました。 " & Reply)
                Return Reply
            End If
            Value = Mid(Reply, 5)
            Select Case Mode_flag
                Case "MU2"
                    Select Case Mid(Reply, 2, 2)
                        Case "GI" : .confirm(1).Text = Value
                        Case "EI" : .confirm(2).Text = Value
                        Case "CH" : .confirm(3).Text = Value
                        Case "PW" : .confirm(4).Text = Value
                        Case "SI" : .confirm(5).Text = Value
                        Case "EC" : .confirm(6).Text = Value
                        Case "DI" : .Lb_TBL2(1).Text = Value
                        Case "RT"
                            ' The last hop is the destination. The hops before it are the relays,
                            ' shown beside relay boxes 1 onward as Root_Tbl_move reads them.
                            .Lb_TBL2(1).Text = Right(Value, 2)
                            For i = 1 To Len(Value) \ 2 - 1
                                .Lb_TBL2(i + 1).Text = Mid(Value, i * 2 - 1, 2)
                            Next
                    End Select
                Case "RM2"
                    Select Case Comm_Chek
                        Case "MO" : .confirm2(1).Text = Value
                        Case "BR" : .confirm2(2).Text = Value
                        Case "DA" : .confirm2(3).Text = Value
                        Case "PB" : .confirm2(4).Text = Value
                        Case "SB" : .confirm2(5).Text = Value
                        Case "VR" : .confirm2(6).Text = Value
                    End Select
            End Select
        End With
        Return "OK"
    End Function

    ''' <summary>
    ''' Tries Get_Com(1) to Get_Com(20) in turn, and keeps open the first port whose modem answers
    ''' the mode read. Mode_Set becomes 1 when that modem is in transfer mode (RM).
    ''' </summary>
    Public Function Auto_com_Open() As Boolean
        Dim i As Integer
        For i = 1 To 20
            If Get_Com(i) <> String.Empty Then
                Comm_Open1(Get_Com(i))
                If Form1.S_Port1.IsOpen Then
                    Mode_flag = "RM2"
                    Res_MO()
                    If Data_Receive() = "OK" Then
                        Form1.Port_Number.SelectedIndex = Form1.Port_Number.Items.Add(Get_Com(i))
                        Mode_Set = If(Form1.confirm2(1).Text = "RM", 1, 0)
                        Return True
                    End If
                    Comm_Close1()
                End If
            End If
        Next
        Return False
    End Function

End Module
