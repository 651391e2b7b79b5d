' Configures a serially connected radio module from this form. Each handler disables the input
' groups with Masking(False), sets Mode_flag, and runs a chain of command builders (Com_*_Set,
' Make_*, Res_*), each followed by a send_Receive exchange. It then scrolls Mess_bord to its last
' line and re-enables the groups. Set_butt_Click writes or reads the radio settings under "MU2".
' Set_butt2_Click applies or re-reads the serial-link settings under "RM2" through
' Communication_set and Communication_Res, or resets the module. Com_Search2 collects the serial
' port names into Get_Com and retries Auto_com_Open until it succeeds or the user cancels.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "HANDLES"
    ''' <summary>
    ''' Tag 21 writes each non-empty radio field and logs a skip for each empty one. Tag 27 reads
    ''' every setting back in a fixed order. Any Err_out jump still re-enables the groups.
    ''' </summary>
    Private Sub Set_butt_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        Dim flag As Boolean
        Dim wk_str As String
        Dim route_ids(12) As String
        Dim err_mess As String = "通信ｴﾗｰです。"
        ' Returning here, before Masking(False), means the groups never need re-enabling on this
        ' path.
        If Open_port_Check() = False Then Exit Sub
        Dim i As Integer
        Dim ref_val As String
        Dim tmp As Integer
        Dim k As Integer
        Dim tmp2 As Integer
        Masking(False)
        Mode_flag = "MU2"
        Select Case (CType(sender, Button).Tag)
            Case 21
                For i = 1 To 6
                    confirm(i).Text = String.Empty
                Next
                For i = 1 To 11
                    Lb_TBL2(i).Text = String.Empty
                Next
                ' Only the group ID step stops the whole write on a "Time_UP" reply; the later
                ' steps ignore the result of send_Receive.
                If Combo_GID.Text <> String.Empty Then
                    If Com_GI_Set(Combo_GID.Text, "W") <> "OK" Then
                        MsgBox("ｸﾞﾙｰﾌﾟID設定に誤りがあります。")
                        GoTo Err_out
                    Else
                        If send_Receive() = "Time_UP" Then GoTo Err_out
                    End If
                Else
                    Mess_bord.Items.Add("ｸﾞﾙｰﾌﾟIDの設定をパスしました。")
                End If

                If Combo_kiki1.Text <> String.Empty Then
                    If Combo_kiki1.Text = "FF" Then MsgBox("機器ID→FFhは特別動作です。詳細はMU-2ﾏﾆｭｱﾙを参照してください。")
                    If Com_EI_Set(Combo_kiki1.Text, "W") <> "OK" Then
                        MsgBox("機器ID設定に誤りがあります。")
                        GoTo Err_out
                    Else
                        send_Receive()
                        ' Records that a device ID was written in this run, so the route step
                        ' below keeps the value shown in confirm(2).
                        flag = True
                    End If
                Else
                    Mess_bord.Items.Add("機器IDの設定をパスしました。 ")
                End If
                If Combo_Auto_CH.Text <> String.Empty Then

                    If Combo_Auto_CH.Text <> String.Empty Then
                        ' Hex converts the typed number, so the text must be numeric. The result
                        ' is padded to two digits, e.g. "7" gives "07" and "26" gives "1A".
                        wk_str = Hex(Combo_Auto_CH.Text)
                        If Len(wk_str) = 1 Then
                            wk_str = "0" + wk_str
                        End If
                    Else
                        Mess_bord.Items.Add("使用ﾁｬﾝﾈﾙの設定をパスしました。 ")
                        GoTo Next_sec
                    End If

                    If Com_CH_Set(wk_str, "W") <> "OK" Then
                        MsgBox("使用ﾁｬﾝﾈﾙ設定に誤りがあります。")
                        GoTo Err_out
                    Else
                        send_Receive()
                    End If
                Else
                    Mess_bord.Items.Add("使用ﾁｬﾝﾈﾙの設定をパスしました。 ")
                End If
Next_sec:
                If PW_flag.Text <> String.Empty Then
                    wk_str = ""
                    ' Any text other than "Low" or "Hi" leaves wk_str empty, and that empty string
                    ' is still passed to Com_PW_Set.
                    Select Case PW_flag.Text
                        Case "Low"
                            wk_str = "01"
                        Case "Hi"
                            wk_str = "10"
                    End Select
                    If Com_PW_Set(wk_str, "W") <> "OK" Then
                        MsgBox("空中線電力低下装置設定に誤りがあります。")
                        GoTo Err_out
                    Else
                        send_Receive()
                    End If

                Else
                    Mess_bord.Items.Add("空中線電力低下装置の設定をパスしました。 ")
                End If

                If SI_flag.Text <> String.Empty Then
                    wk_str = ""
                    ' "OFF" is shortened to the two-character "OF"; the error correction step
                    ' below maps its values the same way.
                    Select Case SI_flag.Text
                        Case "ON"
                            wk_str = "ON"
                        Case "OFF"
                            wk_str = "OF"
                    End Select
                    If Com_SI_Set(wk_str, "W") <> "OK" Then
                        MsgBox("RSSI情報付加ﾓｰﾄﾞ設定に誤りがあります。")
                        GoTo Err_out
                    Else
                        send_Receive()
                    End If
                Else
                    Mess_bord.Items.Add("RSSI情報付加ﾓｰﾄﾞの設定をパスしました。 ")
                End If

                If EC_flag.Text <> String.Empty Then
                    wk_str = ""
                    Select Case EC_flag.Text
                        Case "ON"
                            wk_str = "ON"
                        Case "OFF"
                            wk_str = "OF"
                    End Select
                    If Com_EC_Set(wk_str, False, "W") <> "OK" Then
                        MsgBox("ｴﾗｰ訂正ﾌﾟﾛﾄｺﾙ設定に誤りがあります。")
                        GoTo Err_out
                    Else
                        send_Receive()

                    End If
                Else
                    Mess_bord.Items.Add("ｴﾗｰ訂正ﾌﾟﾛﾄｺﾙの設定をパスしました。")
                End If

                ' Index 0 in the first route box means no route, so the route and destination
                ' steps are skipped entirely.
                If Commbo2(1).SelectedIndex = 0 Then
                    Mess_bord.Items.Add("目的局、ルートの設定をパスしました。")
                Else
                    ' Reads the device ID back so the route list can be checked against it; a
                    ' failed read skips the route write without leaving this branch.
                    If Com_EI_Set(Combo_kiki1.Text, "R") <> "OK" Then
                        MsgBox(err_mess)
                    Else
                        send_Receive()
                        ' ref_val takes whatever confirm(2) shows after the read exchange. When no
                        ' device ID was written in this run, confirm(2) is then blanked on screen.
                        ref_val = confirm(2).Text
                        If flag = False Then confirm(2).Text = String.Empty
                        k = 0
                        For i = 1 To 11
                            If Commbo2(i).SelectedIndex <> 0 Then
                                ' route_ids exists only for the duplicate check below; the route
                                ' write itself calls Com_RT_Set with just the constant 2.
                                route_ids(i) = Commbo2(i).Text
                                k = k + 1
                            Else
                                Exit For
                            End If
                        Next
                        ' After the loop, i is the first slot not filled. If all 11 are set, the
                        ' loop leaves i at 12, which is why route_ids is sized to index 12. The
                        ' value read from confirm(2) becomes the last entry, so k counts the route
                        ' stations plus one. For example, with Commbo2(1) and (2) chosen and (3)
                        ' at index 0, route_ids(3) = ref_val and k = 3.
                        route_ids(i) = ref_val
                        k = k + 1

                        ' Every pair in route_ids(1..k) is compared, and empty later entries are
                        ' skipped. Each duplicate pair raises its own prompt, and Cancel on any
                        ' one of them abandons the whole write.
                        For tmp = 1 To k
                            For tmp2 = tmp + 1 To k
                                If route_ids(tmp2) <> String.Empty Then

                                    If route_ids(tmp) = route_ids(tmp2) Then
                                        If MsgBox("中継ルートに重複データが存在します。設定を実行しますか？", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                                            Mess_bord.Items.Add(vbCrLf)
                                            Mess_bord.Items.Add("******  設定をキャセルしました。  ******")
                                            GoTo Err_out
                                        End If
                                    End If
                                End If
                            Next
                        Next
                        For i = 1 To 11
                            Lb_TBL2(i).Text = String.Empty
                        Next
                        ' The destination ID is written only after a successful route write, and
                        ' only when the first route box is not "NA".
                        If Com_RT_Set(2, "W") <> "OK" Then
                            MsgBox("中継ﾙｰﾄ設定に誤りがあります。")
                        Else
                            send_Receive()
                            If Commbo2(1).Text <> "NA" Then
                                Com_DI_Set(Commbo2(1).Text, "W")
                                send_Receive()
                            End If
                        End If
                    End If
                End If
            ' The reads run as a nested chain. The first builder that does not return "OK" shows
            ' err_mess and stops the remaining reads.
            Case 27
                For i = 1 To 6
                    confirm(i).Text = String.Empty
                Next
                For i = 1 To 11
                    Lb_TBL2(i).Text = String.Empty
                Next
                If Com_GI_Set(Combo_GID.Text, "R") <> "OK" Then
                    MsgBox(err_mess)
                Else
                    If send_Receive() = "Time_UP" Then GoTo Err_out
                    If Com_EI_Set(Combo_kiki1.Text, "R") <> "OK" Then
                        MsgBox(err_mess)
                    Else
                        send_Receive()
                        If Com_CH_Set(Combo_Auto_CH.Text, "R") <> "OK" Then
                            MsgBox(err_mess)
                        Else
                            send_Receive()
                            If Com_PW_Set(PW_flag.Text, "R") <> "OK" Then
                                MsgBox(err_mess)
                            Else
                                send_Receive()
                                If Com_SI_Set(SI_flag.Text, "R") <> "OK" Then
                                    MsgBox(err_mess)
                                Else
                                    send_Receive()
                                    If Com_EC_Set(EC_flag.Text, False, "R") <> "OK" Then
                                        MsgBox(err_mess)
                                    Else

                                        send_Receive()
                                        For i = 1 To 11
                                            Lb_TBL2(i).Text = String.Empty
                                        Next
                                        If Com_RT_Set(2, "R") <> "OK" Then
                                            MsgBox(err_mess)
                                        Else
                                            send_Receive()
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select
' Every path in the Select, including the cancel and error jumps, ends here to scroll the log and
' re-enable the groups.
Err_out:
        Mess_bord.SelectedIndex = Mess_bord.Items.Count - 1
        Masking(True)
    End Sub
    ''' <summary>
    ''' Tag 43 applies the serial-link settings, tag 44 blanks and re-reads them, and tag 46 resets
    ''' the module after a confirmation.
    ''' </summary>
    Private Sub Set_butt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Open_port_Check() = False Then Exit Sub
        Dim i As Integer
        Dim ans As DialogResult
        Masking(False)

        Mode_flag = "RM2"
        For i = 1 To 6
            confirm2(i).Text = String.Empty
        Next
        ' Lets the cleared confirm2 labels repaint before the blocking exchanges begin.
        Application.DoEvents()
        Select Case (CType(sender, Button).Tag)
            Case 43
                ' This jump lands on the same Err_out that the end of the Select reaches anyway.
                If Communication_set() = False Then
                    GoTo Err_out
                End If
            Case 44
                ' The five serial-setting boxes are deselected first, so only the values read back
                ' by Communication_Res are shown afterwards.
                For i = 1 To 5
                    Commbo1(i).SelectedIndex = -1
                Next
                Application.DoEvents()
                Communication_Res()
            Case 46
                ans = MessageBox.Show("初期化を実行しますか？", "初期化実行確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If ans = DialogResult.No Then GoTo Err_out
                ' The two reset commands are sent under "MU2". Mode_flag is then set back to "RM2"
                ' for Make_IZ, and Dips_Clear blanks every field.
                Mode_flag = "MU2"
                Com_IZ_Set()
                If send_Receive() = "OK" Then
                    Mess_bord.Items.Add("無線関係の設定を初期化しました。")
                Else
                    Mess_bord.Items.Add("無線関係の設定の初期化に失敗しました。")
                End If

                Com_SR_Set()
                If send_Receive() = "OK" Then
                    Mess_bord.Items.Add("ユーザーシステムとの連携関連の設定を初期化しました。")
                Else
                    Mess_bord.Items.Add("ユーザーシステムとの連携関連の初期化に失敗しました。")
                End If
                Mode_flag = "RM2"
                Make_IZ()
                send_Receive()
                Dips_Clear()
        End Select
Err_out:
        Mess_bord.SelectedIndex = Mess_bord.Items.Count - 1
        Masking(True)

    End Sub

    Private Sub Commbo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region


    ''' <summary>
    ''' Returns True only when the stop-bit box is non-empty and every attempted step replied "OK".
    ''' An empty stop-bit box returns False even if the earlier steps succeeded, as do a closed
    ''' port, a timeout or a failure.
    ''' </summary>
    Public Function Communication_set() As Boolean
        Dim tmp As String
        Dim i As Integer
        Dim wk_str As String
        If Open_port_Check() = False Then Exit Function
        Dim send_flag(5) As Byte
        Mode_flag = "RM2"
        tmp = String.Empty
        For i = 1 To 6
            confirm2(i).Text = String.Empty
        Next
        ' Commbo1(5) selects the operating mode: index 1 builds the RM2 command, and any other
        ' selection builds the MU2 one.
        If Commbo1(5).Text <> String.Empty Then

            If Me.Commbo1(5).SelectedIndex = 1 Then
                Make_RM2()
            Else
                Make_MU2()
            End If
            tmp = send_Receive()
            ' A timeout skips Err_on, so the log is not scrolled on this path.
            If tmp = "Time_UP" Then
                GoTo Err_out
            ElseIf tmp = "OK" Then
                Mess_bord.Items.Add("運用ﾓｰﾄﾞの設定を完了しました。")
            Else
                Mess_bord.Items.Add("運用ﾓｰﾄﾞの設定に失敗しました。")
                GoTo Err_on
            End If
        Else
            Mess_bord.Items.Add("運用ﾓｰﾄﾞの設定をパスしました。")
        End If
        If Commbo1(1).Text <> String.Empty Then
            i = 1
            wk_str = Trim(Commbo1(i).Text)
            ' The byte's hex digits repeat the leading digits of the rate, e.g. "9600" gives &H96
            ' and "19200" gives &H19. Unlisted text leaves the byte at 0.
            Select Case wk_str
                Case "1200"
                    send_flag(i) = &H12
                Case "2400"
                    send_flag(i) = &H24
                Case "4800"
                    send_flag(i) = &H48
                Case "9600"
                    send_flag(i) = &H96
                Case "19200"
                    send_flag(i) = &H19
                Case "38400"
                    send_flag(i) = &H38
            End Select
            Make_RM2_BR(send_flag(i))
            If send_Receive() = "OK" Then
                Mess_bord.Items.Add("通信速度の設定を完了しました。")
            Else
                Mess_bord.Items.Add("通信速度の設定に失敗しました。")
                GoTo Err_on
            End If
        Else
            Mess_bord.Items.Add("通信速度の設定をパスしました。")
        End If
        If Commbo1(2).Text <> String.Empty Then
            i = 2
            wk_str = Trim(Commbo1(i).Text)
            Select Case wk_str
                ' Bytes are the ASCII codes of the chosen character: 7 gives &H37 ('7') and 8
                ' gives &H38 ('8'). Parity and stop bits below use the same scheme ('N', 'O', 'E',
                ' '1', '2').
                Case 7
                    send_flag(i) = &H37
                Case 8
                    send_flag(i) = &H38
            End Select
            Make_RM2_DA(send_flag(i))
            If send_Receive() = "OK" Then
                Mess_bord.Items.Add("ﾃﾞｰﾀﾋﾞｯﾄの設定を完了しました。")
            Else
                Mess_bord.Items.Add("ﾃﾞｰﾀﾋﾞｯﾄの設定に失敗しました。")
                GoTo Err_on
            End If
        Else
            Mess_bord.Items.Add("ﾃﾞｰﾀﾋﾞｯﾄの設定をパスしました。")
        End If

        If Commbo1(3).Text <> String.Empty Then
            i = 3
            wk_str = Trim(Commbo1(i).Text)
            Select Case wk_str
                Case "None"
                    send_flag(i) = &H4E
                Case "Odd"
                    send_flag(i) = &H4F
                Case "Even"
                    send_flag(i) = &H45
            End Select
            Make_RM2_PB(send_flag(i))
            If send_Receive() = "OK" Then
                Mess_bord.Items.Add("ﾊﾟﾘﾃｨの設定を完了しました。")
            Else
                Mess_bord.Items.Add("ﾊﾟﾘﾃｨの設定に失敗しました。")
                GoTo Err_on
            End If
        Else
            Mess_bord.Items.Add("ﾊﾟﾘﾃｨの設定をパスしました。")
        End If
        If Commbo1(4).Text <> String.Empty Then
            i = 4
            wk_str = Me.Commbo1(i).Text
            Select Case wk_str
                Case "1"
                    send_flag(i) = &H31
                Case "2"
                    send_flag(i) = &H32
            End Select
            Make_RM2_SB(send_flag(i))
            If send_Receive() = "OK" Then
                Mess_bord.Items.Add("ｽﾄｯﾌﾟﾋﾞｯﾄの設定を完了しました。")
            Else
                Mess_bord.Items.Add("ｽﾄｯﾌﾟﾋﾞｯﾄの設定に失敗しました。")
                GoTo Err_on
            End If
            Communication_set = True
            GoTo Err_out
        Else
            Mess_bord.Items.Add("ｽﾄｯﾌﾟﾋﾞｯﾄの設定をパスしました。")
            Communication_set = False
            GoTo Err_out
        End If
' Failures land here to scroll the log, then fall through to Err_out with the result still False.
Err_on:
        Mess_bord.SelectedIndex = Mess_bord.Items.Count - 1
Err_out:
    End Function

    ''' <summary>
    ''' Reads the mode, baud rate, data bits, parity, stop bits and version in that order. Only the
    ''' first exchange is checked, and a "Time_UP" there skips the rest.
    ''' </summary>
    Public Sub Communication_Res()
        Res_MO()
        If send_Receive() = "Time_UP" Then
            Exit Sub
        End If
        Res_BR()
        send_Receive()
        Res_DA()
        send_Receive()
        Res_PB()
        send_Receive()
        Res_SB()
        send_Receive()
        Make_VR()
        send_Receive()
    End Sub

    ''' <summary>
    ''' Returns every input to its unselected state and blanks all confirmation labels, e.g. after a
    ''' reset.
    ''' </summary>
    Public Sub Dips_Clear()
        Dim i As Integer
        Combo_GID.SelectedIndex = -1
        Combo_kiki1.SelectedIndex = -1
        Combo_Auto_CH.SelectedIndex = -1
        PW_flag.SelectedIndex = -1
        SI_flag.SelectedIndex = -1
        EC_flag.SelectedIndex = -1
        For i = 1 To 6
            confirm(i).Text = String.Empty
        Next
        For i = 1 To 11
            ' Route boxes go back to index 0, not -1, because Set_butt_Click treats index 0 as "no
            ' route".
            Commbo2(i).SelectedIndex = 0
            Lb_TBL2(i).Text = String.Empty
        Next
        For i = 1 To 5
            Commbo1(i).SelectedIndex = -1
        Next
        For i = 1 To 6
            confirm2(i).Text = String.Empty
        Next
    End Sub
    ''' <summary>
    ''' Handlers call this with False before any exchange and with True at their exit label, so the
    ''' user cannot change inputs mid-sequence.
    ''' </summary>
    Public Sub Masking(ByVal flag As Boolean)
        If flag = False Then
            GB1.Enabled = False
            GB2.Enabled = False
            GB3.Enabled = False
            GB4.Enabled = False
        Else

            GB1.Enabled = True
            GB2.Enabled = True
            GB3.Enabled = True
            GB4.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Double-clicking the log empties it.
    ''' </summary>
    Private Sub Mess_bord_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mess_bord.DoubleClick
        Mess_bord.Items.Clear()
    End Sub
    ''' <summary>
    ''' Get_Com is filled from index 1 and holds at most 20 names; further ports are ignored.
    ''' </summary>
    Public Sub Com_Search2()
        Dim name As String
        Dim ports As String()
        ports = System.IO.Ports.SerialPort.GetPortNames()
        Dim i As Integer
        Dim flag As Boolean
        Dim ans As DialogResult
        i = 0
        For Each name In ports
            If i < 20 Then
                i = i + 1
                Get_Com(i) = name
            End If
        Next

        ' Exit Do ends the loop after a success or a cancel, so it only repeats when Retry is
        ' chosen.
        Do
            flag = Auto_com_Open()
            If flag = False Then
                ans = MessageBox.Show("モジュールの接続、電源、スイッチの設定を確認してください。" + vbCrLf + "リトライしますか？", "モジュール設定確認", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)
                If ans = DialogResult.Retry Then
                    Continue Do
                Else
                    ' Cancel hides the startup form and calls Exit_Appri before the loop exits.
                    Startup.Hide()
                    Exit_Appri()
                End If
            Else

                ' The communication settings form is shown only when Mode_Set is 1.
                If Mode_Set = 1 Then
                    Set_communication.Show()
                End If
                ' The button text names the action it would perform, so a closed port shows "on"
                ' with the gray icon. The icons are loaded from Main_Path.
                If S_Port1.IsOpen = False Then
                    Port_on_off.Text = "通信ﾎﾟｰﾄon"
                    PBox1.Image = Image.FromFile(Main_Path + "C_Gray.bmp")
                Else
                    Port_on_off.Text = "通信ﾎﾟｰﾄoff"
                    PBox1.Image = Image.FromFile(Main_Path + "C_Green.bmp")
                End If
                Mess_bord.Items.Add("モジュールと通信接続しました。")
                Mess_bord.SelectedIndex = Mess_bord.Items.Count - 1
                ' Last_mess is set True once the connection message has been logged.
                Last_mess = True
            End If
            Exit Do

        Loop
    End Sub
End Class
