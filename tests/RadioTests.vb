''' <summary>Radio settings: write (無線設定), read back (無線確認) and the route boxes.</summary>
Public Class RadioTests

    ' Group ID 1F, device ID 05, channel 26, Low, RSSI ON, error correction OFF, destination 0A
    ' through relays 01 and 02.
    Private Sub Choose_settings()
        With Main_form()
            ' Choose finds each item by its exact text, so a string that matches no entry leaves
            ' the box at index -1.
            Choose(.Combo_GID, "1F")
            Choose(.Combo_kiki1, "05")
            Choose(.Combo_Auto_CH, "26")
            Choose(.PW_flag, "Low")
            Choose(.SI_flag, "ON")
            Choose(.EC_flag, "OFF")
            Choose(.ComboBox1, "0A")
            Choose(.ComboBox2, "01")
            Choose(.ComboBox3, "02")
        End With
    End Sub

    Private Sub Assert_shown()
        With Main_form()
            ' Channel 26 comes back as 1A, its value in hex (16 + 10). The route labels show the
            ' destination first, then the two relays, and leave the fourth label empty.
            Assert.Equal({"1F", "05", "1A", "01", "ON", "OF"}, {.L1.Text, .L2.Text, .L3.Text, .L4.Text, .L5.Text, .L6.Text})
            Assert.Equal({"0A", "01", "02", ""}, {.Label20.Text, .Label21.Text, .Label22.Text, .Label23.Text})
        End With
    End Sub

    <Fact>
    Public Sub Write_sets_the_modem_and_shows_its_replies()
        OnUi(Sub()
                 ' Dips_Clear first, so that the labels checked afterwards can only have been
                 ' filled by this click.
                 Main_form.Dips_Clear()
                 Choose_settings()
                 Main_form.B1.PerformClick()
                 Assert_shown()
             End Sub)
    End Sub

    <Fact>
    Public Sub Read_shows_what_the_modem_holds()
        OnUi(Sub()
                 Main_form.Dips_Clear()
                 Choose_settings()
                 Main_form.B1.PerformClick()
                 ' Clearing the labels after the write means that what B7 shows must come from
                 ' ModemStub's held values and not from the write's replies.
                 Main_form.Dips_Clear()
                 Main_form.B7.PerformClick()
                 Assert_shown()
             End Sub)
    End Sub

    <Fact>
    Public Sub Write_with_nothing_chosen_sends_nothing()
        ' With nothing chosen, B1 is expected to pass over 7 settings, each with its own message
        ' and none with a frame.
        Assert_nothing_chosen_sends_nothing(Function(f) f.B1, 7)
    End Sub

    <Fact>
    Public Sub Route_boxes_open_in_turn_and_reset_after_a_cleared_relay()
        OnUi(Sub()
                 With Main_form()
                     .Dips_Clear()
                     Assert.False(.ComboBox2.Enabled)
                     Choose(.ComboBox1, "0A")
                     Assert.True(.ComboBox2.Enabled)
                     Choose(.ComboBox2, "01")
                     Choose(.ComboBox3, "02")
                     Choose(.ComboBox4, "03")
                     Assert.True(.ComboBox5.Enabled)
                     ' Clearing the first relay with "↓" leaves ComboBox2 open, but each box after
                     ' it goes back to index 0 and is disabled.
                     Choose(.ComboBox2, "↓")
                     Assert.True(.ComboBox2.Enabled)
                     For Each Box As ComboBox In { .ComboBox3, .ComboBox4, .ComboBox5}
                         Assert.Equal(0, Box.SelectedIndex)
                         Assert.False(Box.Enabled)
                     Next
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub Value1_Check_bounds_hold_for_channel_and_device_ID()
        ' Channels are checked at the edges: 07 to 2E pass, and one past each end fails with V1. A
        ' one-digit value and a non-hex digit also fail. Device ID 00 fails and FF passes.
        Assert.Equal("V1", Com_CH_Set("06", "W"))
        Assert.Equal("OK", Com_CH_Set("07", "W"))
        Assert.Equal("OK", Com_CH_Set("2E", "W"))
        Assert.Equal("V1", Com_CH_Set("2F", "W"))
        Assert.Equal("V1", Com_CH_Set("7", "W"))
        Assert.Equal("V1", Com_CH_Set("0G", "W"))
        Assert.Equal("V1", Com_EI_Set("00", "W"))
        Assert.Equal("OK", Com_EI_Set("FF", "W"))
    End Sub

    <Fact>
    Public Sub Route_frames_carry_the_hops_the_NA_frame_or_refuse_a_bad_hop()
        OnUi(Sub()
                 With Main_form()
                     .Dips_Clear()
                     Choose(.ComboBox1, "0A")
                     Choose(.ComboBox2, "01")
                     Choose(.ComboBox3, "02")
                     Assert.Equal("OK", Com_RT_Set(2, "W"))
                     ' The frame lists the relays first and the destination last: @RT, then 01 and
                     ' 02, then 0A.
                     Assert.Equal("@RT01020A" & vbCrLf, Sent())
                     ' Neither box offers these; the test adds them for the rule's sake.
                     .ComboBox1.Items.Add("NA")
                     .ComboBox2.Items.Add("0G")
                     Try
                         ' With an NA destination only @RTNA is sent, even though relays 01 and 02
                         ' are still chosen.
                         Choose(.ComboBox1, "NA")
                         Assert.Equal("OK", Com_RT_Set(2, "W"))
                         Assert.Equal("@RTNA" & vbCrLf, Sent())
                         Choose(.ComboBox1, "0A")
                         Choose(.ComboBox2, "0G")
                         ' 0G is not a hex pair, so Com_RT_Set answers R1 for that hop.
                         Assert.Equal("R1", Com_RT_Set(2, "W"))
                     Finally
                         .ComboBox1.Items.Remove("NA")
                         .ComboBox2.Items.Remove("0G")
                     End Try
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub Data_frames_send_the_payload_with_its_spaces()
        Assert.Equal("OK", Com_DT_Set("1F", "AB "))
        ' The payload goes out as given, and spaces at either end are kept.
        Assert.Equal("@DT1FAB " & vbCrLf, Sent())
        OnUi(Sub()
                 ' The empty second argument adds nothing between CP and the destination, as the
                 ' expected frame shows.
                 Assert.Equal("OK", Com_DTR_Set("CP", "", "1F", " AB"))
                 Assert.Equal("@CP1F AB" & vbCrLf, Sent())
             End Sub)
    End Sub

    <Fact>
    Public Sub Route_table_puts_the_destination_after_the_last_relay()
        OnUi(Sub()
                 With Main_form()
                     .Dips_Clear()
                     Choose(.ComboBox1, "0A")
                     Dim i As Integer
                     For i = 2 To 11
                         ' Hex(i + 15) for i = 2 to 11 fills ComboBox2 to ComboBox11 with the ten
                         ' relays 11 to 1A.
                         Choose(CType(.GB1.Controls("ComboBox" & i), ComboBox), Hex(i + 15))
                     Next
                     .Root_Tbl_move(2)
                     ' Ten relays fill slots up to 10, so the destination 0A goes into slot 11.
                     Assert.Equal("1A", Pub_Root_Tbl(10))
                     Assert.Equal("0A", Pub_Root_Tbl(11))
                     ' Nine relays after ten: the old destination must not stay behind as a hop.
                     Choose(.ComboBox11, "↓")
                     .Root_Tbl_move(2)
                     ' With nine relays the destination moves to slot 10, and slot 11 must be
                     ' emptied.
                     Assert.Equal("0A", Pub_Root_Tbl(10))
                     Assert.True(String.IsNullOrEmpty(Pub_Root_Tbl(11)))
                     Assert.Equal("OK", Com_RT_Set(2, "W"))
                     Assert.Equal("@RT1112131415161718190A" & vbCrLf, Sent())
                 End With
             End Sub)
    End Sub

    Private Function Sent() As String
        ' Comm_Send_Byte is read from index 1 for Number_of_send bytes, so its first byte is not
        ' part of the frame.
        Return Text.Encoding.ASCII.GetString(Comm_Send_Byte, 1, Number_of_send)
    End Function

End Class
