''' <summary>
''' The air monitor: lists each line the modem sends up on Form1's S_Port1, the *DR lines of radio
''' data heard over the air. Closing it enables Form1 again.
''' </summary>
Public Class Set_communication

    ' Mono's SerialPort raises no DataReceived, so the port is polled.
    Private Sub Poll_timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll_timer.Tick
        Do While Form1.S_Port1.IsOpen AndAlso Form1.S_Port1.BytesToRead > 0
            Air_list.Items.Add(Form1.S_Port1.ReadLine().TrimEnd(ChrW(13)))
            Air_list.SelectedIndex = Air_list.Items.Count - 1
        Loop
    End Sub

    Private Sub Set_communication_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
    End Sub

End Class
