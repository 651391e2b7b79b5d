''' <summary>User-system settings (ﾕｰｻﾞｰｼｽﾃﾑ設定 / ﾕｰｻﾞｰｼｽﾃﾑ確認) and initialize (初期化実行).</summary>
Public Class UserSystemTests

    Private Sub Choose_user_system(ByVal Mode As String)
        With Main_form()
            Choose(.ComboBox20, Mode)
            ' " 9600" keeps its leading space to match the item's text.
            Choose(.ComboBox16, " 9600")
            Choose(.ComboBox17, "8")
            Choose(.ComboBox18, "Odd")
            Choose(.ComboBox19, "1")
        End With
    End Sub

    <Fact>
    Public Sub Set_sends_all_five_settings()
        OnUi(Sub()
                 Dim Lines As Integer = Main_form.Mess_bord.Items.Count
                 Choose_user_system("転送ﾓｰﾄﾞ")
                 Main_form.Bu3.PerformClick()
                 Dim Added As String() = Messages().Skip(Lines).ToArray()
                 ' Bu3 posts one completion message for each of the five settings. The replies
                 ' show 9600 as 96 and Odd as O.
                 Assert.Equal(5, Added.Length)
                 Assert.All(Added, Sub(m) Assert.EndsWith("の設定を完了しました。", m))
                 With Main_form()
                     Assert.Equal({"96", "8", "O", "1"}, {.La2.Text, .La3.Text, .La4.Text, .La5.Text})
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub Check_reads_back_the_settings_and_the_version()
        OnUi(Sub()
                 Choose_user_system("転送ﾓｰﾄﾞ")
                 Main_form.Bu3.PerformClick()
                 ' The mode is set again, now to ｺﾏﾝﾄﾞﾓｰﾄﾞ, before Bu4 reads back. La1 is expected
                 ' to show MU, and La6 the firmware 1.00 from ModemStub's VR reply.
                 Choose(Main_form.ComboBox20, "ｺﾏﾝﾄﾞﾓｰﾄﾞ")
                 Main_form.Bu3.PerformClick()
                 Main_form.Bu4.PerformClick()
                 With Main_form()
                     Assert.Equal({"MU", "96", "8", "O", "1", "1.00"}, {.La1.Text, .La2.Text, .La3.Text, .La4.Text, .La5.Text, .La6.Text})
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub Set_with_nothing_chosen_sends_nothing()
        ' With nothing chosen, Bu3 is expected to pass over 5 settings and send nothing.
        Assert_nothing_chosen_sends_nothing(Function(f) f.Bu3, 5)
    End Sub

    <Fact>
    Public Sub A_refused_step_stops_the_settings_there()
        OnUi(Sub()
                 Main_form.Dips_Clear()
                 Choose(Main_form.ComboBox16, "19200")
                 Choose(Main_form.ComboBox17, "7")
             End Sub)
        ' The boxes are chosen before ModemStub is stopped. The speed step then gets no reply,
        ' Communication_set returns False, and the data-bit step never runs.
        Pause_stub()
        Try
            OnUi(Sub()
                     Dim Lines As Integer = Main_form.Mess_bord.Items.Count
                     Assert.False(Main_form.Communication_set())
                     Dim Added As String() = Messages().Skip(Lines).ToArray()
                     Assert.Contains("通信速度の設定に失敗しました。", Added)
                     Assert.DoesNotContain(Added, Function(m) m.StartsWith("ﾃﾞｰﾀﾋﾞｯﾄ"))
                 End Sub)
        Finally
            Resume_stub()
        End Try
    End Sub

    <Fact>
    Public Sub Initialize_answered_Yes_puts_the_modem_back_and_clears_the_form()
        OnUi(Sub()
                 Choose(Main_form.Combo_GID, "3C")
                 Main_form.B1.PerformClick()
                 Choose_user_system("転送ﾓｰﾄﾞ")
                 Main_form.Bu3.PerformClick()
             End Sub)
        ' Answer_box's timer ticks inside the confirm box's modal loop and answers Yes, which lets
        ' Bu6's click return within this one OnUi call.
        Dim Answered As Func(Of Boolean) = Answer_box(DialogResult.Yes)
        OnUi(Sub()
                 Main_form.Bu6.PerformClick()
                 Assert.True(Answered())
                 Assert.Contains("無線関係の設定を初期化しました。", Messages())
                 Assert.Contains("ユーザーシステムとの連携関連の設定を初期化しました。", Messages())
                 ' Both boxes go back to -1, and a read-back shows factory values: GI 00, MO MU,
                 ' PB N.
                 Assert.Equal(-1, Main_form.Combo_GID.SelectedIndex)
                 Assert.Equal(-1, Main_form.ComboBox20.SelectedIndex)
                 Main_form.B7.PerformClick()
                 Main_form.Bu4.PerformClick()
                 Assert.Equal("00", Main_form.L1.Text)
                 Assert.Equal({"MU", "N"}, {Main_form.La1.Text, Main_form.La4.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub Initialize_answered_No_sends_nothing()
        Dim Frames As Integer = Frames_answered()
        Dim Answered As Func(Of Boolean) = Answer_box(DialogResult.No)
        OnUi(Sub() Main_form.Bu6.PerformClick())
        Assert.True(Answered())
        ' The 300 ms pause gives any frame that was sent time to show up in ModemStub's log before
        ' the counts are compared.
        Threading.Thread.Sleep(300)
        Assert.Equal(Frames, Frames_answered())
    End Sub

    <Fact>
    Public Sub Builders_give_the_board_frames()
        Make_RM2_BR(&H96)
        ' BR writes the byte's two hex digits: &H96 becomes "96", sent as &H39 &H36 after &BR.
        Assert.Equal(New Byte() {&H26, &H42, &H52, &H39, &H36, &HD, &HA}, Frame())
        Make_RM2_PB(&H4F)
        ' PB sends the byte itself as a character: &H4F is the ASCII letter O, giving &PBO.
        Assert.Equal(New Byte() {&H26, &H50, &H42, &H4F, &HD, &HA}, Frame())
        Make_MU2()
        Assert.Equal("MU", Comm_Chek)
        Assert.Equal(New Byte() {&H26, &H4D, &H55, &HD, &HA}, Frame())
    End Sub

    Private Function Frame() As Byte()
        ' Like Sent, this skips byte 0 and takes Number_of_send bytes.
        Return Comm_Send_Byte.Skip(1).Take(Number_of_send).ToArray()
    End Function

End Class
