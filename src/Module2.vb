''' <summary>
''' Builds outgoing serial command frames in the shared 1-based array Comm_Send_Byte, with
''' Number_of_send holding the index of the last byte; index 0 is never written. Each builder ReDims
''' the array, which discards and zeroes the previous frame, then writes a three-byte header
''' starting with &amp;H26 or &amp;H40, any parameter bytes and a closing CR LF. Parameter text is
''' first checked by Value1_Check, Data_Check, Root_Check, Byte_Check and Asc_Check, which return
''' "OK" or a short error code. On any error the builders return before the ReDim, so the previous
''' frame stays in place and the caller must test the result before sending. Route hops are read
''' from Pub_Root_Tbl after a call to Form1.Root_Tbl_move and are copied by Root_Tbl_set at Step_C
''' bytes per hop; only the Make_ and Res_ builders set Comm_Chek.
''' </summary>
Module Module2



#Region "Make_RM2_Command"

    ''' <summary>
    ''' Bytes each route hop takes in a frame. Every hop-length formula multiplies the hop count by
    ''' it, and Root_Tbl_set strides by it. Root_Tbl_set always writes two characters per hop, so a
    ''' value above 2 would leave zero bytes between hops, and a value below 2 would make hops
    ''' overwrite each other.
    ''' </summary>
    Private Step_C As Integer = 2
    '============================================================================================================
    Public Sub Make_RM2_BR(ByVal BR As Byte)                   'バレイト設定

        ' Comm_Chek is set before the buffer is rebuilt and holds the same two-letter name as the
        ' command bytes written at positions 2 and 3 after the leading &H26.
        Comm_Chek = "BR"
        ' ReDim without Preserve creates a zeroed array with indices 0 to 7; index 0 stays unused
        ' and Number_of_send records 7 as the last index.
        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H42
        Comm_Send_Byte(3) = &H52
        ' Each case label is a hex literal whose two digits are written out as ASCII digit bytes:
        ' BR = &H48 puts &H34 and &H38 at positions 4 and 5. A value that matches no case leaves
        ' both positions at zero from the ReDim.
        Select Case BR
            Case &H12
                Comm_Send_Byte(4) = &H31
                Comm_Send_Byte(5) = &H32
            Case &H24
                Comm_Send_Byte(4) = &H32
                Comm_Send_Byte(5) = &H34
            Case &H48
                Comm_Send_Byte(4) = &H34
                Comm_Send_Byte(5) = &H38
            Case &H96
                Comm_Send_Byte(4) = &H39
                Comm_Send_Byte(5) = &H36
            Case &H19
                Comm_Send_Byte(4) = &H31
                Comm_Send_Byte(5) = &H39
            Case &H38
                Comm_Send_Byte(4) = &H33
                Comm_Send_Byte(5) = &H38

        End Select
        ' CR LF closes every frame built in this module; these fixed positions assume exactly two
        ' parameter bytes.
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
    End Sub
    '=====================================================================================
    Public Sub Make_RM2_PB(ByVal PB As Byte)                      'パリティ設定
        ' The caller supplies the parameter already as a single byte, and it goes to position 4
        ' without any check, giving a six-byte frame. Make_RM2_SB and Make_RM2_DA use the same
        ' layout with their own command bytes and Comm_Chek names.
        Comm_Chek = "PB"
        ReDim Comm_Send_Byte(6)
        Number_of_send = 6
        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H50
        Comm_Send_Byte(3) = &H42
        Comm_Send_Byte(4) = PB
        Comm_Send_Byte(5) = &HD

        Comm_Send_Byte(6) = &HA
    End Sub
    Public Sub Make_RM2_SB(ByVal SB As Byte)                      'ストップビット設定
        Comm_Chek = "SB"
        ReDim Comm_Send_Byte(6)
        Number_of_send = 6
        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H53
        Comm_Send_Byte(3) = &H42
        Comm_Send_Byte(4) = SB
        Comm_Send_Byte(5) = &HD

        Comm_Send_Byte(6) = &HA
    End Sub
    Public Sub Make_RM2_DA(ByVal DA As Byte)                      'データビットアサイン設定
        Comm_Chek = "DA"
        ReDim Comm_Send_Byte(6)
        Number_of_send = 6
        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H44
        Comm_Send_Byte(3) = &H41
        Comm_Send_Byte(4) = DA
        Comm_Send_Byte(5) = &HD

        Comm_Send_Byte(6) = &HA
    End Sub

    ''' <summary>
    ''' Commands without parameters shrink to five bytes: the three header bytes, then CR LF at 4
    ''' and 5. Make_MU2, Make_IZ, Make_VR and Make_TE differ only in their command bytes and
    ''' Comm_Chek.
    ''' </summary>
    Public Sub Make_RM2()                                         'RM02 接続
        Comm_Chek = "RM"
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5

        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H52
        Comm_Send_Byte(3) = &H4D
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA


    End Sub
    Public Sub Make_MU2()                                         'RM02 切断
        Comm_Chek = "MU"
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5
        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H4D
        Comm_Send_Byte(3) = &H55
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Sub Make_IZ()                                          '初期化
        Comm_Chek = "IZ"
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5


        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H49
        Comm_Send_Byte(3) = &H5A
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA

    End Sub
    Public Sub Make_VR()                                          'バージョン
        Comm_Chek = "VR"
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5


        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H56
        Comm_Send_Byte(3) = &H52
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA

    End Sub
    Public Sub Make_TE()                                          'テスト
        Comm_Chek = "TE"
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5

        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H54
        Comm_Send_Byte(3) = &H45
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA

    End Sub
    ''' <summary>
    ''' The Res_ builders set Number_of_send before the ReDim because the array size is taken from
    ''' it. Swapping the two lines would size the array from the previous frame's count.
    ''' </summary>
    Public Sub Res_BR()                                          'バレイトレスポンス　
        Comm_Chek = "BR"
        Number_of_send = 5
        ReDim Comm_Send_Byte(Number_of_send)

        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H42
        Comm_Send_Byte(3) = &H52
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Sub Res_DA()                                          'データビットアサインレスポンス　
        Comm_Chek = "DA"
        Number_of_send = 5
        ReDim Comm_Send_Byte(Number_of_send)

        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H44
        Comm_Send_Byte(3) = &H41
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Sub Res_PB()                                          'パリテイ　レスポンス　
        Comm_Chek = "PB"
        Number_of_send = 5
        ReDim Comm_Send_Byte(Number_of_send)

        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H50
        Comm_Send_Byte(3) = &H42
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Sub Res_SB()                                          'ストップビット　レスポンス　
        Comm_Chek = "SB"
        Number_of_send = 5
        ReDim Comm_Send_Byte(Number_of_send)

        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H53
        Comm_Send_Byte(3) = &H42
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Sub Res_MO()                                         'モニュタレスポンス　
        Comm_Chek = "MO"
        Number_of_send = 5
        ReDim Comm_Send_Byte(Number_of_send)

        Comm_Send_Byte(1) = &H26
        Comm_Send_Byte(2) = &H4D
        Comm_Send_Byte(3) = &H4F
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Sub RM02_Test_send(ByVal send_text As String, ByVal crlf_flag As Boolean)         '試験ルーチン
        Dim ii As Integer
        Dim ln As Integer

        ' Copies send_text one character per byte via Asc, optionally appends CR LF, and leaves
        ' Comm_Chek unchanged. Example: "AB" with crlf_flag True gives Number_of_send 4, the text
        ' at 1-2, CR at 3 and LF at 4. An empty string without CR LF gives Number_of_send 0, and
        ' no bytes are written.
        Number_of_send = Len(send_text)
        If crlf_flag = True Then
            Number_of_send = Number_of_send + 2
            ReDim Comm_Send_Byte(Number_of_send)
            ' The terminator goes into the last two slots of the enlarged array. ln then excludes
            ' those slots, so the copy loop cannot overwrite them.
            Comm_Send_Byte(Number_of_send - 1) = &HD
            Comm_Send_Byte(Number_of_send) = &HA
            ln = Number_of_send - 2
        Else
            ReDim Comm_Send_Byte(Number_of_send)
            ln = Number_of_send
        End If

        For ii = 1 To ln
            Comm_Send_Byte(ii) = Asc(Mid(send_text, ii, 1))
        Next
    End Sub
    Public Sub Com_UI_Set()    'UIフレームセット
        ' Fixed five-byte frame with the &H40 header. Like every &H40 builder here, it leaves
        ' Comm_Chek as it was.
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H55
        Comm_Send_Byte(3) = &H49
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA

    End Sub
    Public Function Com_GI_Set(ByVal ID_No As String, ByVal write_read_flag As String) As String    'GI フレームセット
        ' Returns "OK", or the Value1_Check code in write mode. Write mode needs ID_No to trim to
        ' exactly two hex digits in 00..FF and sends them as characters at 4-5, for 7 bytes. Read
        ' mode sends the header plus CR LF, for 5 bytes.
        Com_GI_Set = "OK"

        Select Case write_read_flag
            Case "W"
                ' On failure the GoTo skips every buffer write, so the previous frame and
                ' Number_of_send are left unchanged; callers must check the returned code before
                ' sending.
                Com_GI_Set = Value1_Check(2, 0, 255, ID_No)
                If Com_GI_Set <> "OK" Then
                    GoTo Com_GI_end
                End If
                Number_of_send = 7

                ReDim Comm_Send_Byte(Number_of_send)
                ' The two trimmed characters are copied, not the parsed value, so "0A" is sent as
                ' two character bytes.
                Comm_Send_Byte(4) = Asc(Mid(Trim(ID_No), 1, 1))
                Comm_Send_Byte(5) = Asc(Mid(Trim(ID_No), 2, 1))
                Comm_Send_Byte(6) = &HD
                Comm_Send_Byte(7) = &HA
            Case "R"
                Number_of_send = 5
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = &HD
                Comm_Send_Byte(5) = &HA
        End Select
        ' The header is written after the Select because each branch ReDims the array, which would
        ' erase anything written before it.
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H47
        Comm_Send_Byte(3) = &H49
Com_GI_end:
    End Function
    Public Function Com_EI_Set(ByVal ID_No As String, ByVal write_read_flag As String) As String    'EI フレームセット
        Com_EI_Set = "OK"

        Select Case write_read_flag
            Case "W"
                ' The low limit of 1 rejects "00" here; this is the one difference from Com_GI_Set
                ' and Com_DI_Set.
                Com_EI_Set = Value1_Check(2, 1, 255, ID_No)
                If Com_EI_Set <> "OK" Then
                    GoTo Com_EI_end
                End If
                Number_of_send = 7
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = Asc(Mid(Trim(ID_No), 1, 1))
                Comm_Send_Byte(5) = Asc(Mid(Trim(ID_No), 2, 1))
                Comm_Send_Byte(6) = &HD
                Comm_Send_Byte(7) = &HA
            Case "R"
                Number_of_send = 5
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = &HD
                Comm_Send_Byte(5) = &HA
        End Select
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H45
        Comm_Send_Byte(3) = &H49
Com_EI_end:
    End Function

    Public Function Com_DI_Set(ByVal ID_No As String, ByVal write_read_flag As String)     'デバイスアイデンテイファイヤー
        ' No return type is declared, so the result is an Object carrying the same string codes as
        ' Com_GI_Set; the frame layout also matches, with different command bytes.
        Com_DI_Set = "OK"

        Select Case write_read_flag
            Case "W"
                Com_DI_Set = Value1_Check(2, 0, 255, ID_No)
                If Com_DI_Set <> "OK" Then
                    GoTo Com_DI_end
                End If
                Number_of_send = 7
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = Asc(Mid(Trim(ID_No), 1, 1))
                Comm_Send_Byte(5) = Asc(Mid(Trim(ID_No), 2, 1))
                Comm_Send_Byte(6) = &HD
                Comm_Send_Byte(7) = &HA
            Case "R"
                Number_of_send = 5
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = &HD
                Comm_Send_Byte(5) = &HA
        End Select
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H44
        Comm_Send_Byte(3) = &H49

Com_DI_end:
    End Function

    '============================================================================================================
    Public Function Com_RT_Set(ByVal Option_flag As Integer, ByVal write_read_flag As String) As String    'RTフレームセット
        Dim ii As Integer
        Dim root_lim_flag As Boolean
        Dim step_lim As Integer
        ' Only "R" builds the five-byte read frame; any other write_read_flag takes the write
        ' path.
        Com_RT_Set = "OK"
        step_lim = 0
        Select Case write_read_flag
            Case "R"
                Number_of_send = 5
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(1) = &H40
                Comm_Send_Byte(2) = &H52
                Comm_Send_Byte(3) = &H54
                Comm_Send_Byte(4) = &HD
                Comm_Send_Byte(5) = &HA
            Case Else

                ' Form1.Root_Tbl_move is called with Option_flag before Pub_Root_Tbl is read, and
                ' entries 1 to 11 are examined afterward.
                Form1.Root_Tbl_move(Option_flag)
                root_lim_flag = False
                ' An "NA" in any of the 11 entries overrides all the others. The loop jumps
                ' straight to the seven-byte frame that carries the same two characters as its
                ' parameter, skipping hop validation.
                For ii = 1 To 11
                    If Pub_Root_Tbl(ii) = "NA" Then
                        root_lim_flag = True
                        GoTo Com_RT_do_set
                    End If
                Next
                ' Hops are counted from entry 1 up to the first empty or "↓" entry, so entries
                ' after a gap are ignored. Each counted hop must be two hex digits in 00..FE;
                ' otherwise "R1" is returned and the buffer is left alone.
                For ii = 1 To 11
                    If Pub_Root_Tbl(ii) = String.Empty Or
                        Pub_Root_Tbl(ii) = "↓" Then Exit For
                    step_lim = step_lim + 1
                    If Root_Check(ii, 2, 0, &HFE) <> "OK" Then
                        Com_RT_Set = "R1"
                        GoTo Com_RT_end
                    End If

                Next
Com_RT_do_set:
                If root_lim_flag = False Then
                    ' Length is the 3 header bytes, plus two bytes per hop, plus CR LF. With three
                    ' hops: 3 + 3*2 + 2 = 11, with hops at 4-9, CR at 10 and LF at 11. With no
                    ' hops the frame is 5 bytes and Root_Tbl_set writes nothing.
                    Number_of_send = 3 + step_lim * Step_C + 2
                    ReDim Comm_Send_Byte(Number_of_send)
                    Comm_Send_Byte(1) = &H40
                    Comm_Send_Byte(2) = &H52
                    Comm_Send_Byte(3) = &H54
                    Root_Tbl_set(4, step_lim, Step_C)
                    Comm_Send_Byte(3 + step_lim * Step_C + 1) = &HD
                    Comm_Send_Byte(3 + step_lim * Step_C + 2) = &HA
                Else

                    Number_of_send = 7
                    ReDim Comm_Send_Byte(Number_of_send)
                    Comm_Send_Byte(1) = &H40
                    Comm_Send_Byte(2) = &H52
                    Comm_Send_Byte(3) = &H54
                    Comm_Send_Byte(4) = &H4E
                    Comm_Send_Byte(5) = &H41
                    Comm_Send_Byte(6) = &HD
                    Comm_Send_Byte(7) = &HA


                End If
        End Select
Com_RT_end:
    End Function
    Public Sub Com_RT_reset()                                     'RTフレームリセット
        ' Writes the same seven bytes as the NA branch of Com_RT_Set, without consulting the route
        ' table.
        Number_of_send = 7
        ReDim Comm_Send_Byte(Number_of_send)
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H52
        Comm_Send_Byte(3) = &H54
        Comm_Send_Byte(4) = &H4E
        Comm_Send_Byte(5) = &H41
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
    End Sub
    Public Function Com_MD_Set(ByVal get_Value As String)               'MDフレームセット
        Com_MD_Set = "OK"

        ' Only the listed codes pass, so the trimmed value is known to have two characters before
        ' Mid reads positions 1 and 2. Anything else returns "V1" and leaves the buffer untouched.
        Select Case Trim(get_Value)
            Case "CD", "TX", "BI"
            Case Else
                GoTo Com_MD_err
        End Select
        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H4D
        Comm_Send_Byte(3) = &H44
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
        Exit Function
Com_MD_err:
        Return "V1"
    End Function
    Public Function Com_TC_Set(ByVal get_Value As String)               'TCフレームセット
        Com_TC_Set = "OK"

        ' The "OK" set just above is overwritten here, so the result is whatever Value1_Check
        ' returns; two hex digits in 00..FF are required.
        Com_TC_Set = Value1_Check(2, 0, 255, get_Value)

        If Com_TC_Set <> "OK" Then
            Exit Function
        End If
        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H54
        Comm_Send_Byte(3) = &H43
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA

    End Function
    Public Function Com_TB_Set(ByVal get_Value As String)               'TBフレームセット
        Com_TB_Set = "OK"

        ' Same as Com_TC_Set, except that the low limit of 1 rejects "00".
        Com_TB_Set = Value1_Check(2, 1, 255, get_Value)

        If Com_TB_Set <> "OK" Then
            Exit Function
        End If
        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H54
        Comm_Send_Byte(3) = &H42
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA

    End Function
    Public Function Com_RI_Set(ByVal get_Value As String)               'RIフレームセット
        Com_RI_Set = "OK"

        ' Accepts only ON or OF. Com_RR_Set and the write mode of Com_SI_Set accept the same pair.
        Select Case Trim(get_Value)
            Case "ON", "OF"
            Case Else
                GoTo Com_RI_err
        End Select
        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H52
        Comm_Send_Byte(3) = &H49
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
        Exit Function
Com_RI_err:
        Return "V1"

    End Function

    Public Function Com_RM_Set(ByVal get_Value As String)               'RMフレームセット
        Com_RM_Set = "OK"

        Select Case Trim(get_Value)
            ' Accepts CD or TX only; BI, which Com_MD_Set allows, returns "V1" here.
            Case "CD", "TX"
            Case Else
                GoTo Com_RM_err
        End Select
        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H52
        Comm_Send_Byte(3) = &H4D
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
        Exit Function
Com_RM_err:
        Return "V1"
    End Function
    Public Function Com_CH_Set(ByVal CH_No As String, ByVal write_read_flag As String) 'CHフレームセット
        Com_CH_Set = "OK"

        Select Case write_read_flag
            Case "W"
                ' The limits are decimal byte values while the text is parsed as hex, so the
                ' accepted range is "07" to "2E": "2E" is 46 and passes, while "2F" is 47 and
                ' returns "V1".
                Com_CH_Set = Value1_Check(2, 7, 46, CH_No)
                If Com_CH_Set <> "OK" Then
                    GoTo Com_CH_end
                End If
                Number_of_send = 7
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = Asc(Mid(Trim(CH_No), 1, 1))
                Comm_Send_Byte(5) = Asc(Mid(Trim(CH_No), 2, 1))
                Comm_Send_Byte(6) = &HD
                Comm_Send_Byte(7) = &HA
            Case "R"
                Number_of_send = 5
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = &HD
                Comm_Send_Byte(5) = &HA
        End Select
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H43
        Comm_Send_Byte(3) = &H48
Com_CH_end:
    End Function
    Public Sub Com_SR_Set()    'SRフレームセット
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H53
        Comm_Send_Byte(3) = &H52
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Sub Com_IZ_Set()    'IZフレームセット
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H49
        Comm_Send_Byte(3) = &H5A
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Function Com_SI_Set(ByVal RSSI_flag As String, ByVal write_read_flag As String) 'RSSIインジゲーターオン・オフ
        Dim val1 As String
        Com_SI_Set = "OK"

        ' Read mode ignores RSSI_flag entirely; write mode needs ON or OF.
        Select Case write_read_flag
            Case "W"
                val1 = Trim(RSSI_flag)
                Select Case val1
                    Case "ON", "OF"
                    Case Else
                        GoTo Com_SI_err
                End Select
                Number_of_send = 7
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = Asc(Mid(Trim(RSSI_flag), 1, 1))
                Comm_Send_Byte(5) = Asc(Mid(Trim(RSSI_flag), 2, 1))
                Comm_Send_Byte(6) = &HD
                Comm_Send_Byte(7) = &HA
            Case "R"
                Number_of_send = 5
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = &HD
                Comm_Send_Byte(5) = &HA
        End Select
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H53
        Comm_Send_Byte(3) = &H49
        Exit Function
Com_SI_err:
        Return "V1"

    End Function

    Public Function Com_RR_Set(ByVal get_Value As String)               'RRフレームセット
        Com_RR_Set = "OK"
        Select Case Trim(get_Value)
            Case "ON", "OF"
            Case Else
                GoTo Com_RR_err
        End Select
        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H52
        Comm_Send_Byte(3) = &H52
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
        Exit Function
Com_RR_err:
        Return "V1"
    End Function
    Public Function Com_PW_Set(ByVal PW_flag As String, ByVal write_read_flag As String) 'PWフレームセット
        Dim val1 As String
        Com_PW_Set = "OK"

        Select Case write_read_flag
            Case "W"
                val1 = Trim(PW_flag)
                Select Case val1
                    ' Write mode accepts only the strings "01" and "10", compared as text rather
                    ' than parsed as hex.
                    Case "01", "10"
                    Case Else
                        GoTo Com_PW_err
                End Select
                Number_of_send = 7
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = Asc(Mid(Trim(PW_flag), 1, 1))
                Comm_Send_Byte(5) = Asc(Mid(Trim(PW_flag), 2, 1))
                Comm_Send_Byte(6) = &HD
                Comm_Send_Byte(7) = &HA
            Case "R"
                Number_of_send = 5
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = &HD
                Comm_Send_Byte(5) = &HA
        End Select
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H50
        Comm_Send_Byte(3) = &H57
        Exit Function
Com_PW_err:
        Return "V1"
    End Function
    Public Function Com_EC_Set(ByVal EC_flag As String, ByVal Delimit_flag As Boolean, ByVal write_read_flag As String) 'ECフレームセット
        Dim val1 As String
        Com_EC_Set = "OK"

        Select Case write_read_flag
            Case "W"
                val1 = Trim(EC_flag)
                Select Case val1
                    Case "ON", "OF"
                    Case Else
                        GoTo Com_EC_err
                End Select
                ' Delimit_flag adds the two bytes &H2F and &H57 between the value and CR LF,
                ' making the write frame 9 bytes instead of 7. The branch below tests
                ' Number_of_send to pick the layout that matches the size chosen here.
                If Delimit_flag = True Then
                    Number_of_send = 9
                Else
                    Number_of_send = 7
                End If
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = Asc(Mid(Trim(EC_flag), 1, 1))
                Comm_Send_Byte(5) = Asc(Mid(Trim(EC_flag), 2, 1))
                If Number_of_send = 9 Then
                    Comm_Send_Byte(6) = &H2F
                    Comm_Send_Byte(7) = &H57
                    Comm_Send_Byte(8) = &HD
                    Comm_Send_Byte(9) = &HA
                Else
                    Comm_Send_Byte(6) = &HD
                    Comm_Send_Byte(7) = &HA
                End If

            Case "R"
                Number_of_send = 5
                ReDim Comm_Send_Byte(Number_of_send)
                Comm_Send_Byte(4) = &HD
                Comm_Send_Byte(5) = &HA
        End Select
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H45
        Comm_Send_Byte(3) = &H43
        Exit Function
Com_EC_err:
        Return "V1"

    End Function


    Public Function Com_DT05CHC_Set(ByVal Comm_flag As String, ByVal Option_flag As String, ByVal Datatxt As String) 'CHコマンドフレームセット
        Dim ii As Integer
        Dim step_lim As Integer
        Com_DT05CHC_Set = "OK"
        ' Datatxt is checked untrimmed by Data_Check. For "CH" it must be two hex digits in 02..14
        ' (decimal 2 to 20); for "CT" it must be in 01..FF. A Comm_flag that is neither skips the
        ' check.
        Select Case Comm_flag
            Case "CH"
                If Data_Check(2, 2, &H14, Datatxt) <> "OK" Then
                    Com_DT05CHC_Set = "D1"
                    GoTo Com_DT05CHC_end
                End If
            Case "CT"
                If Data_Check(2, 1, &HFF, Datatxt) <> "OK" Then
                    Com_DT05CHC_Set = "D1"
                    GoTo Com_DT05CHC_end
                End If
        End Select

        step_lim = 0
        ' Unlike Com_RT_Set, this loads the route table with option 1 and scans only ten entries,
        ' and only an empty entry ends the hop count. Each hop must be in 00..FE.
        Form1.Root_Tbl_move(1)
        For ii = 1 To 10
            With Form1

                If Pub_Root_Tbl(ii) = String.Empty Then
                    Exit For
                End If
                step_lim = step_lim + 1
                If Root_Check(ii, 2, 0, &HFE) <> "OK" Then
                    Com_DT05CHC_Set = "R1"
                    GoTo Com_DT05CHC_end
                End If

            End With
        Next

        ' Twelve fixed bytes come before the hops: header at 1-3, two bytes at 4-5, a nested
        ' header at 6-8, Datatxt at 9-10, the separator &H2F at 11 and the C or F option at 12.
        ' With two hops: 12 + 4 + 2 = 18, with hops at 13-16, CR at 17 and LF at 18.
        Number_of_send = 12 + step_lim * Step_C + 2
        ReDim Comm_Send_Byte(Number_of_send)
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H44
        Comm_Send_Byte(3) = &H54
        Comm_Send_Byte(4) = &H30
        Comm_Send_Byte(5) = &H35
        Comm_Send_Byte(6) = &H40
        Comm_Send_Byte(7) = &H43
        Select Case Comm_flag
            Case "CH"
                Comm_Send_Byte(8) = &H48
            Case "CT"
                Comm_Send_Byte(8) = &H54
        End Select
        Comm_Send_Byte(9) = Asc(Mid(Trim(Datatxt), 1, 1))
        Comm_Send_Byte(10) = Asc(Mid(Trim(Datatxt), 2, 1))
        Comm_Send_Byte(11) = &H2F
        Select Case Option_flag
            Case "C"
                Comm_Send_Byte(12) = &H43
            Case "F"
                Comm_Send_Byte(12) = &H46
        End Select
        ' With no hops the call is skipped, and CR LF then land at 13 and 14.
        If step_lim <> 0 Then
            Root_Tbl_set(13, step_lim, Step_C)
        End If
        Comm_Send_Byte(12 + step_lim * Step_C + 1) = &HD
        Comm_Send_Byte(12 + step_lim * Step_C + 2) = &HA

Com_DT05CHC_end:
    End Function


    Public Function Com_DT07CHWC_Set(ByVal Option_flag As String, ByVal Datatxt As String) 'WCコマンドフレームセット
        Dim ii As Integer
        Dim step_lim As Integer
        Com_DT07CHWC_Set = "OK"

        ' Datatxt must be two hex digits in 02..14 (decimal 2 to 20), checked untrimmed; otherwise
        ' the result is "D1".
        If Data_Check(2, 2, &H14, Datatxt) <> "OK" Then
            Com_DT07CHWC_Set = "D1"
            GoTo Com_DT07CHWC_end
        End If
        step_lim = 0
        Form1.Root_Tbl_move(1)
        For ii = 1 To 10
            With Form1

                If Pub_Root_Tbl(ii) = String.Empty Then
                    Exit For
                End If
                step_lim = step_lim + 1
                If Root_Check(ii, 2, 0, &HFE) <> "OK" Then
                    Com_DT07CHWC_Set = "R1"
                    GoTo Com_DT07CHWC_end
                End If

            End With
        Next
        ' Fourteen fixed bytes: the same start as Com_DT05CHC_Set with the subcommand fixed, then
        ' a separator, &H57, a second separator at 13 and the C or F option at 14. Hops start at
        ' 15. With one hop: 14 + 2 + 2 = 18, with CR at 17 and LF at 18.
        Number_of_send = 14 + step_lim * Step_C + 2
        ReDim Comm_Send_Byte(Number_of_send)
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H44
        Comm_Send_Byte(3) = &H54
        Comm_Send_Byte(4) = &H30
        Comm_Send_Byte(5) = &H37
        Comm_Send_Byte(6) = &H40
        Comm_Send_Byte(7) = &H43
        Comm_Send_Byte(8) = &H48
        Comm_Send_Byte(9) = Asc(Mid(Trim(Datatxt), 1, 1))
        Comm_Send_Byte(10) = Asc(Mid(Trim(Datatxt), 2, 1))
        Comm_Send_Byte(11) = &H2F
        Comm_Send_Byte(12) = &H57
        Comm_Send_Byte(13) = &H2F
        Select Case Option_flag
            Case "C"
                Comm_Send_Byte(14) = &H43
            Case "F"
                Comm_Send_Byte(14) = &H46
        End Select

        If step_lim <> 0 Then
            Root_Tbl_set(15, step_lim, Step_C)
        End If
        Comm_Send_Byte(14 + step_lim * Step_C + 1) = &HD
        Comm_Send_Byte(14 + step_lim * Step_C + 2) = &HA

Com_DT07CHWC_end:
    End Function
    Public Function Com_DT03SRC_Set(ByVal Option_flag As String) 'SRコマンドフレームセット
        Dim ii As Integer
        Dim step_lim As Integer
        Com_DT03SRC_Set = "OK"


        ' Takes no data value, so there is no Data_Check; only the hops can fail, which returns
        ' "R1".
        step_lim = 0
        Form1.Root_Tbl_move(1)
        For ii = 1 To 10
            With Form1

                If Pub_Root_Tbl(ii) = String.Empty Then
                    Exit For
                End If
                step_lim = step_lim + 1
                If Root_Check(ii, 2, 0, &HFE) <> "OK" Then
                    Com_DT03SRC_Set = "R1"
                    GoTo Com_DT03SRC_end
                End If

            End With
        Next
        ' Ten fixed bytes, with the option at 10 and hops from 11. With no hops the frame is 12
        ' bytes, with CR LF at 11-12.
        Number_of_send = 10 + step_lim * Step_C + 2
        ReDim Comm_Send_Byte(Number_of_send)
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H44
        Comm_Send_Byte(3) = &H54
        Comm_Send_Byte(4) = &H30
        Comm_Send_Byte(5) = &H33
        Comm_Send_Byte(6) = &H40
        Comm_Send_Byte(7) = &H53
        Comm_Send_Byte(8) = &H52
        Comm_Send_Byte(9) = &H2F

        Select Case Option_flag
            Case "C"
                Comm_Send_Byte(10) = &H43
            Case "F"
                Comm_Send_Byte(10) = &H46
        End Select

        If step_lim <> 0 Then
            Root_Tbl_set(11, step_lim, Step_C)
        End If
        Comm_Send_Byte(10 + step_lim * Step_C + 1) = &HD
        Comm_Send_Byte(10 + step_lim * Step_C + 2) = &HA

Com_DT03SRC_end:
    End Function

    Public Function Value1_Check(ByVal Len_data As Integer, ByVal Low_limit As Byte,
                                 ByVal Hi_Limit As Byte, ByVal Comp_data As String) As String
        ' Returns "OK" or "V1". The text is trimmed and must have exactly Len_data characters,
        ' each 0-9 or A-F, and its hex value must lie in Low_limit..Hi_Limit inclusive. Example: "
        ' 1A " trims to "1A", parses to 26 and passes 0..255, while "1G" fails Byte_Check.
        Value1_Check = "OK"
        Dim value1 As Byte
        With Form1
            If Trim(Comp_data) = String.Empty Then
                Value1_Check = "V1"
                GoTo Value1_Check_end
            End If
            If Len(Trim(Comp_data)) <> Len_data Then
                Value1_Check = "V1"
                GoTo Value1_Check_end

            End If
            If Byte_Check(Trim(Comp_data)) = False Then
                Value1_Check = "V1"
                GoTo Value1_Check_end
            End If
            ' Callers pass Len_data 2, so at most two hex digits reach CByte and the value cannot
            ' exceed 255. A larger Len_data could overflow the Byte conversion.
            value1 = CByte("&H" & Trim(Comp_data))
            If Low_limit > value1 Or Hi_Limit < value1 Then
                Value1_Check = "V1"
                GoTo Value1_Check_end
            End If
        End With
Value1_Check_end:
    End Function
    Public Function Data_Check(ByVal Len_data As Integer, ByVal Low_limit As Byte,
                               ByVal Hi_Limit As Byte, ByVal Data_txt As String) As String
        ' Same rules as Value1_Check, but the result is "D1" and the text is not trimmed.
        ' Surrounding spaces therefore change the length and fail the check: " 05" has length 3
        ' when Len_data is 2.
        Data_Check = "OK"
        Dim value2 As Byte
        With Form1
            If Data_txt = String.Empty Then
                Data_Check = "D1"
                GoTo Data_Check_end
            End If
            If Len(Data_txt) <> Len_data Then
                Data_Check = "D1"
                GoTo Data_Check_end

            End If
            If Byte_Check(Data_txt) = False Then
                Data_Check = "D1"
                GoTo Data_Check_end
            End If
            value2 = CByte("&H" & Data_txt)
            If Low_limit > value2 Or Hi_Limit < value2 Then
                Data_Check = "D1"
                GoTo Data_Check_end
            End If
        End With
Data_Check_end:
    End Function
    Public Function Root_Check(ByVal ii As Integer, ByVal Len_data As Integer, ByVal Low_limit As Byte,
                               ByVal Hi_Limit As Byte) As String
        ' Validates Pub_Root_Tbl(ii) in place, without trimming, and returns "R1" for a wrong
        ' length, a non-hex character or a value outside the limits. Callers stop at an empty
        ' entry before calling, because the length test here would turn an empty entry into "R1"
        ' instead of ending the hop list.
        Root_Check = "OK"
        Dim root_value As Byte
        If Len(Pub_Root_Tbl(ii)) <> Len_data Then
            Root_Check = "R1"
            GoTo Root_Check_end

        End If
        If Byte_Check(Pub_Root_Tbl(ii)) = False Then
            Root_Check = "R1"
            GoTo Root_Check_end
        End If
        root_value = CByte("&H" & Pub_Root_Tbl(ii))
        If Low_limit > root_value Or Hi_Limit < root_value Then
            Root_Check = "R1"
            GoTo Root_Check_end
        End If
Root_Check_end:
    End Function

    Public Function Byte_Check(ByVal Val_data As String) As Boolean

        Dim ii As Integer
        Dim val_ch As String
        ' Starts True and turns False at the first character that is not a digit or A-F. An empty
        ' string passes because the loop never runs, which is why callers test for emptiness or
        ' length first.
        Byte_Check = True
        For ii = 1 To Len(Val_data)
            val_ch = Mid(Val_data, ii, 1)
            If val_ch Like "[0-9]" Then
            ElseIf val_ch Like "[A-F]" Then
            Else
                Byte_Check = False
                GoTo Byte_Check_end
            End If
        Next
Byte_Check_end:
    End Function

    Public Function Asc_Check(ByVal Target_Data As String, ByVal Low_limit As Byte, ByVal Hi_Limit As Byte)
        ' Returns "OK" or "D1" by testing every character code against Low_limit..Hi_Limit. No
        ' return type is declared, so the result is an Object, and an empty string passes.
        ' Com_DT_Set and Com_DTR_Set call it with 1..&HFF, which rejects a zero character.
        Asc_Check = "OK"
        Dim Len_data As Integer
        Dim jj As Integer
        Dim ch_code As Byte
        Len_data = Len(Target_Data)
        For jj = 1 To Len_data
            ch_code = Asc(Mid(Target_Data, jj, 1))
            If Low_limit > ch_code Or Hi_Limit < ch_code Then
                Asc_Check = "D1"
                GoTo Asc_Check_end
            End If
        Next
Asc_Check_end:
    End Function
    Public Sub Root_Tbl_set(ByVal Start_Num As Integer, ByVal Root_Count As Integer, ByVal Step_Cnt As Integer)
        Dim ii As Integer
        Dim jj As Integer
        ' Copies the two characters of hop jj to positions ii and ii+1, stepping ii by Step_Cnt.
        ' The loop ends at Start_Num + Root_Count*Step_Cnt - 1: Start_Num 4 with two hops at step
        ' 2 gives ii = 4 and 6, filling 4-7. Root_Count 0 makes the end Start_Num - 1, so nothing
        ' is written. Entries must already be checked two-character strings, since Mid past the
        ' end yields an empty string and Asc then raises an exception.
        jj = 0
        For ii = Start_Num To Root_Count * Step_Cnt + (Start_Num - 1) Step Step_Cnt
            jj = jj + 1
            Comm_Send_Byte(ii) = Asc(Mid(Pub_Root_Tbl(jj), 1, 1))
            Comm_Send_Byte(ii + 1) = Asc(Mid(Pub_Root_Tbl(jj), 2, 1))
        Next
    End Sub
    Public Function Com_DT_Set(ByVal get_Value As String, ByVal Datatxt As String)    'DTフレームセット
        Dim ii As Integer
        Dim jj As Integer
        Dim len_Txt As Integer
        Com_DT_Set = "OK"


        ' A bad two-hex destination returns "DS1" and a bad payload character returns "D1"; both
        ' exit before the buffer changes.
        If Value1_Check(2, 0, 255, get_Value) <> "OK" Then
            Com_DT_Set = "DS1"
            Exit Function
        End If

        If Asc_Check(Datatxt, 1, &HFF) <> "OK" Then
            Com_DT_Set = "D1"
            Exit Function
        End If

        ' Length is 3 header bytes, plus the 2 destination bytes, plus the payload, plus CR LF.
        ' Payload "ABC": 5 + 3 + 2 = 10, with the payload at 6-8, CR at 9 and LF at 10. An empty
        ' payload passes Asc_Check and yields a seven-byte frame.
        len_Txt = Len(Datatxt)

        Number_of_send = 5 + len_Txt + 2
        ReDim Comm_Send_Byte(Number_of_send)
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H44
        Comm_Send_Byte(3) = &H54

        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))

        jj = 5
        For ii = 1 To len_Txt
            jj = jj + 1
            Comm_Send_Byte(jj) = Asc(Mid(Datatxt, ii, 1))
        Next

        Comm_Send_Byte(5 + len_Txt + 1) = &HD
        Comm_Send_Byte(5 + len_Txt + 2) = &HA

    End Function

    Public Function Com_DTR_Set(ByVal Comm As String, ByVal Option_Com As String,
                                ByVal get_Value As String, ByVal Datatxt As String)    'DTR,CPフレームセット
        Dim ii As Integer
        Dim jj As Integer
        Dim len_Txt As Integer
        Dim root_count As Integer
        Com_DTR_Set = "OK"

        If Value1_Check(2, 0, 255, get_Value) <> "OK" Then
            Com_DTR_Set = "DS1"
            Exit Function
        End If

        If Asc_Check(Datatxt, 1, &HFF) <> "OK" Then
            Com_DTR_Set = "D1"
            Exit Function
        End If

        Com_DTR_Set = "OK"
        ' Hops here may use the full 00..FF range, while the other route builders stop at FE.
        ' Scanning ends at the first empty entry among the ten.
        root_count = 0
        Form1.Root_Tbl_move(1)
        For ii = 1 To 10
            With Form1

                If Pub_Root_Tbl(ii) = String.Empty Then
                    Exit For
                End If
                root_count = root_count + 1
                If Root_Check(ii, 2, 0, 255) <> "OK" Then
                    Com_DTR_Set = "R1"
                    GoTo Com_DTR_end1
                End If

            End With
        Next
        len_Txt = Len(Datatxt)

        ' For DT, Option_Com must be exactly two characters, since two are copied. For CP,
        ' Len(Option_Com) stands in for the separator byte, so it must be one character when
        ' routes follow and empty when none. Otherwise the length will not match the bytes
        ' written. Example for DT with a five-character payload, a two-character option and one
        ' hop: 5 + 5 + 2 + 2 + 2 = 16. That gives header 1-3, destination 4-5, payload 6-10,
        ' option 11-12, hop 13-14, CR 15 and LF 16.
        Number_of_send = 5 + len_Txt + Len(Option_Com) + root_count * Step_C + 2
        ReDim Comm_Send_Byte(Number_of_send)
        Comm_Send_Byte(1) = &H40
        ' Only DT and CP are recognised. The same test further down decides whether an option or a
        ' separator comes before the hops.
        Select Case Comm
            Case "DT"
                Comm_Send_Byte(2) = &H44
                Comm_Send_Byte(3) = &H54
            Case "CP"
                Comm_Send_Byte(2) = &H43
                Comm_Send_Byte(3) = &H50
        End Select

        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))

        ' jj tracks the last position written; after the payload loop it equals 5 + Len(Datatxt).
        jj = 5
        For ii = 1 To len_Txt
            jj = jj + 1
            Comm_Send_Byte(jj) = Asc(Mid(Datatxt, ii, 1))
        Next

        Select Case Comm
            Case "DT"
                ' DT writes two option characters right after the payload and starts the hops at
                ' jj + 3. With zero hops Root_Tbl_set writes nothing, so the CR LF below still
                ' land at the end.
                Comm_Send_Byte(jj + 1) = Asc(Mid(Trim(Option_Com), 1, 1))
                Comm_Send_Byte(jj + 2) = Asc(Mid(Trim(Option_Com), 2, 1))
                jj = jj + 3
                Root_Tbl_set(jj, root_count, Step_C)
            Case "CP"
                ' CP writes the separator &H2F and the hops only when there is at least one hop.
                ' Example with a three-character payload, a one-character Option_Com and two hops:
                ' 5 + 3 + 1 + 4 + 2 = 15, with the separator at 9, hops at 10-13, CR at 14 and LF
                ' at 15.
                If root_count <> 0 Then
                    Comm_Send_Byte(jj + 1) = &H2F
                    jj = jj + 2
                    Root_Tbl_set(jj, root_count, Step_C)
                End If
        End Select
        ' CR LF are placed from Number_of_send rather than from jj, so they sit at the end of the
        ' computed length whichever branch ran.
        Comm_Send_Byte(Number_of_send - 1) = &HD
        Comm_Send_Byte(Number_of_send) = &HA

Com_DTR_end1:
    End Function
    Public Function Com_BR_Set(ByVal get_Value As String)               'BRフレームセット
        Com_BR_Set = "OK"

        Select Case Trim(get_Value)
            ' Seven two-character codes are accepted. Make_RM2_BR maps six byte values, and none
            ' of them corresponds to "57".
            Case "12", "24", "48", "96", "19", "38", "57"
            Case Else
                GoTo Com_BR_err
        End Select
        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H42
        Comm_Send_Byte(3) = &H52
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
        Exit Function
Com_BR_err:
        Return "V1"

    End Function
    Public Function Com_PB_Set(ByVal get_Value As String)               'PBフレームセット
        Com_PB_Set = "OK"

        Select Case Trim(get_Value)
            Case "NO", "EV", "OD"
            Case Else
                GoTo Com_PB_err
        End Select
        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H50
        Comm_Send_Byte(3) = &H42
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
        Exit Function
Com_PB_err:
        Return "V1"
    End Function

    Public Function Com_SB_Set(ByVal get_Value As String)               'SBフレームセット
        Com_SB_Set = "OK"

        Select Case Trim(get_Value)
            ' The text is matched literally, so "1" or "2" without the leading zero returns "V1".
            Case "01", "02"
            Case Else
                GoTo Com_SB_err
        End Select

        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H53
        Comm_Send_Byte(3) = &H42
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
        Exit Function
Com_SB_err:
        Return "V1"
    End Function

    Public Sub Com_VR_Set()                               'VRフレームセット
        ' Parameterless frame of five bytes, the header followed by CR LF. Com_SN_Set, Com_CS_Set,
        ' Com_RA_Set and Com_RC_Set share this layout with their own command bytes.
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5

        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H56
        Comm_Send_Byte(3) = &H52
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Sub Com_SN_Set()                               'SNフレームセット
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5

        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H53
        Comm_Send_Byte(3) = &H4E
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Function Com_SY_Set(ByVal get_Value As String)               'SYフレームセット
        Com_SY_Set = "OK"
        Select Case Trim(get_Value)
            ' Only "01" is accepted. Any other text returns "V1" and leaves the buffer unchanged.
            Case "01"
            Case Else
                GoTo Com_SY_err
        End Select

        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H53
        Comm_Send_Byte(3) = &H59
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
        Exit Function
Com_SY_err:
        Return "V1"
    End Function

    Public Sub Com_CS_Set()                               'CSフレームセット
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5

        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H43
        Comm_Send_Byte(3) = &H53
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Sub Com_RA_Set()                               'RAフレームセット
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5

        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H52
        Comm_Send_Byte(3) = &H41
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub

    Public Function Com_CA_Set(ByVal comm As String, ByVal Lim_txt_Text As String) 'CA,CRフレームセット
        Dim ii As Integer
        Dim step_lim As Integer
        Com_CA_Set = "OK"

        Form1.Root_Tbl_move(1)
        ' With no Lim_txt_Text and an empty first route entry, hop scanning is skipped and a
        ' five-byte frame is built. A non-empty Lim_txt_Text with an empty table gets the same
        ' result through the loop, which exits at once with step_lim 0.
        If Lim_txt_Text = String.Empty And Pub_Root_Tbl(1) = String.Empty Then
            step_lim = 0
            GoTo Com_CA_do_set
        End If
        Com_CA_Set = "OK"
        step_lim = 0
        For ii = 1 To 10
            With Form1

                If Pub_Root_Tbl(ii) = String.Empty Then
                    Exit For
                End If
                step_lim = step_lim + 1
                ' The hop limit 254 is written in decimal and equals the &HFE used by the other
                ' route builders.
                If Root_Check(ii, 2, 0, 254) <> "OK" Then
                    Com_CA_Set = "R1"
                    GoTo Com_CA_end1
                End If


            End With
        Next
Com_CA_do_set:
        ' Zero hops gives the header plus CR LF at 4-5. Otherwise a separator goes at 4 and hops
        ' start at 5: two hops give 4 + 4 + 2 = 10, with hops at 5-8, CR at 9 and LF at 10.
        If step_lim = 0 Then
            Number_of_send = 5
        Else
            Number_of_send = 4 + step_lim * Step_C + 2
        End If

        ReDim Comm_Send_Byte(Number_of_send)
        Comm_Send_Byte(1) = &H40
        Select Case comm
            Case "CA"
                Comm_Send_Byte(2) = &H43
                Comm_Send_Byte(3) = &H41
            Case "CR"
                Comm_Send_Byte(2) = &H43
                Comm_Send_Byte(3) = &H52
        End Select
        If step_lim <> 0 Then
            Comm_Send_Byte(4) = &H2F
            Root_Tbl_set(5, step_lim, Step_C)
        End If

        Comm_Send_Byte(Number_of_send - 1) = &HD
        Comm_Send_Byte(Number_of_send) = &HA
Com_CA_end1:
    End Function
    Public Sub Com_RC_Set()                               'RCフレームセット
        ReDim Comm_Send_Byte(5)
        Number_of_send = 5

        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H52
        Comm_Send_Byte(3) = &H43
        Comm_Send_Byte(4) = &HD
        Comm_Send_Byte(5) = &HA
    End Sub
    Public Function Com_CT_Set(ByVal get_Value As String)               'CTフレームセット
        Com_CT_Set = "OK"

        ' ON and OF pass as they are; any other text must be two hex digits in 00..FE, or the
        ' result is "V1".
        Select Case Trim(get_Value)
            Case "ON", "OF"
            Case Else
                If Value1_Check(2, 0, 254, get_Value) <> "OK" Then
                    GoTo Com_CT_err
                End If
        End Select

        ReDim Comm_Send_Byte(7)
        Number_of_send = 7
        Comm_Send_Byte(1) = &H40
        Comm_Send_Byte(2) = &H43
        Comm_Send_Byte(3) = &H54
        Comm_Send_Byte(4) = Asc(Mid(Trim(get_Value), 1, 1))
        Comm_Send_Byte(5) = Asc(Mid(Trim(get_Value), 2, 1))
        Comm_Send_Byte(6) = &HD
        Comm_Send_Byte(7) = &HA
        Exit Function
Com_CT_err:
        Return "V1"
    End Function
#End Region

End Module
