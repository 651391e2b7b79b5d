''' <summary>Air monitor (機能 → ｴｱｰﾓﾆﾀ).</summary>
Public Class MonitorTests

    <Fact>
    Public Sub Monitor_lists_air_data_and_closing_it_enables_the_main_window()
        ' The monitor is the default instance of Set_communication, read after the menu click has
        ' opened it.
        Dim Monitor As Set_communication = Nothing
        OnUi(Sub()
                 Main_form.ｴｱｰﾓﾆﾀToolStripMenuItem.PerformClick()
                 Monitor = WindowsApplication1.My.MyProject.Forms.Set_communication
                 Assert.True(Monitor.Visible)
                 Assert.False(Main_form.Enabled)
             End Sub)
        Try
            ' ModemStub sends each typed line up with its length as two hex digits: "hello" has 5
            ' letters and becomes *DR=05hello, while "radio 2" has 7 and becomes *DR=07radio 2.
            Stub.StandardInput.WriteLine("hello")
            Stub.StandardInput.WriteLine("radio 2")
            Stub.StandardInput.Flush()
            Wait_until(Function() Monitor.Air_list.Items.Count >= 2)
            OnUi(Sub() Assert.Equal({"*DR=05hello", "*DR=07radio 2"}, Monitor.Air_list.Items.Cast(Of String)))
        Finally
            ' Closing the monitor in Finally re-enables the main form even if the wait failed.
            OnUi(Sub() Monitor.Close())
        End Try
        OnUi(Sub() Assert.True(Main_form.Enabled))
    End Sub

End Class
