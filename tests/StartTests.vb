''' <summary>Build, start with the stand-in modem: the port scan and Data_Receive.</summary>
Public Class StartTests

    <Fact>
    Public Sub Start_connects_to_the_stand_in()
        Harness.Start()
        ' Start_messages were captured right after Main_form.Show, so the connect message must
        ' have been posted during start-up.
        Assert.Contains("モジュールと通信接続しました。", Start_messages)
        OnUi(Sub()
                 Assert.Equal(Link, Main_form.Port_Number.Text)
                 Assert.True(Main_form.S_Port1.IsOpen)
             End Sub)
    End Sub

    <Fact>
    Public Sub Data_Receive_shows_a_reply_and_reports_errors_and_silence()
        OnUi(Sub()
                 Mode_flag = "MU2"
                 Com_GI_Set("2A", "W")
                 Assert.Equal("OK", Data_Receive())
                 Assert.Equal("2A", Main_form.L1.Text)

                 ' Two letters the modem does not know.
                 Mode_flag = "RM2"
                 ' ModemStub answers unknown letters with *ER=01. Data_Receive then returns
                 ' something other than OK and adds exactly one line to the board.
                 Make_TE()
                 Dim Lines As Integer = Main_form.Mess_bord.Items.Count
                 Assert.NotEqual("OK", Data_Receive())
                 Assert.Equal(Lines + 1, Main_form.Mess_bord.Items.Count)
             End Sub)
        ' While ModemStub is stopped, no reply comes and Data_Receive returns Time_UP. Resume_stub
        ' then drops the late reply.
        Pause_stub()
        Try
            OnUi(Sub()
                     Res_MO()
                     Assert.Equal("Time_UP", Data_Receive())
                 End Sub)
        Finally
            Resume_stub()
        End Try
    End Sub

End Class
