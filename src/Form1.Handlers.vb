' Wires the main window's controls into index-addressed arrays at load and handles the serial port
' switch, the exit paths and the route selector. Form1_Load fills the arrays, attaches shared
' handlers, shows the gray status image and then calls Com_Search2. The eleven route combo boxes
' in Commbo2 keep each other consistent through one shared handler, and Root_Tbl_move reads them
' into Pub_Root_Tbl. Set_Check_Click sends five read commands in a fixed order and passes each
' reply through send_Receive, which also scrolls Mess_bord to its last entry.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

  Dim Created_by As String = ("Copyright (C) 2007- Contoso Works")

  ''' <summary>
  ''' Every control array is indexed from 1, so element 0 is never assigned. Set_butt and Set_butt2
  ''' are filled only at the indexes wired in Form1_Load.
  ''' </summary>
  Dim Commbo2(11) As ComboBox
  Friend Lb_TBL2(11) As Label
  Dim Set_butt(18) As Button
  Friend confirm(6) As Label
  Friend confirm2(6) As Label
  Dim Set_butt2(6) As Button
  Dim Commbo1(5) As ComboBox

  Public Sub New()
    InitializeComponent()
  End Sub

  Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim ListIndex As Integer
    Main_Path = System.IO.Path.GetDirectoryName( _
     System.Reflection.Assembly.GetExecutingAssembly.Location)
    ' Appending a trailing directory separator lets the bitmap file names below be concatenated
    ' directly onto Main_Path.
    If Strings.Right(Main_Path, 1) <> IO.Path.DirectorySeparatorChar Then
      Main_Path = Main_Path & IO.Path.DirectorySeparatorChar
    End If

    ' All eleven entries must be assigned before the next loop, because setting SelectedIndex
    ' there can raise Commbo2_SelectedIndexChanged, which reads every Commbo2 entry.
    Commbo2(1) = ComboBox1
    Commbo2(2) = ComboBox2
    Commbo2(3) = ComboBox3
    Commbo2(4) = ComboBox4
    Commbo2(5) = ComboBox5
    Commbo2(6) = ComboBox6
    Commbo2(7) = ComboBox7
    Commbo2(8) = ComboBox8
    Commbo2(9) = ComboBox9
    Commbo2(10) = ComboBox10
    Commbo2(11) = ComboBox11

    For ListIndex = 1 To 11
      AddHandler Commbo2(ListIndex).SelectedIndexChanged, AddressOf Commbo2_SelectedIndexChanged
      ' Setting SelectedIndex can run the shared handler before the later boxes are reset. The
      ' handler reads all eleven boxes, so they must all exist by this point.
      Commbo2(ListIndex).SelectedIndex = 0
    Next ListIndex

    Lb_TBL2(1) = Label20
    Lb_TBL2(2) = Label21
    Lb_TBL2(3) = Label22
    Lb_TBL2(4) = Label23
    Lb_TBL2(5) = Label24
    Lb_TBL2(6) = Label25
    Lb_TBL2(7) = Label26
    Lb_TBL2(8) = Label27
    Lb_TBL2(9) = Label28
    Lb_TBL2(10) = Label29
    Lb_TBL2(11) = Label30

    For ListIndex = 1 To 11
      AddHandler Lb_TBL2(ListIndex).Click, AddressOf Label_Click
    Next ListIndex

    ' Set_butt receives only indexes 1 and 7, and Set_butt2 only indexes 3, 4 and 6. Every other
    ' element stays Nothing.
    Set_butt(1) = B1
    Set_butt(7) = B7
    AddHandler Set_butt(1).Click, AddressOf Set_butt_Click
    AddHandler Set_butt(7).Click, AddressOf Set_butt_Click

    confirm(1) = L1
    confirm(2) = L2
    confirm(3) = L3
    confirm(4) = L4
    confirm(5) = L5
    confirm(6) = L6

    For ListIndex = 1 To 6
      AddHandler confirm(ListIndex).Click, AddressOf Label_Click
    Next ListIndex

    Set_butt2(3) = Bu3
    Set_butt2(4) = Bu4
    Set_butt2(6) = Bu6
    AddHandler Set_butt2(3).Click, AddressOf Set_butt2_Click
    AddHandler Set_butt2(4).Click, AddressOf Set_butt2_Click
    AddHandler Set_butt2(6).Click, AddressOf Set_butt2_Click

    confirm2(1) = La1
    confirm2(2) = La2
    confirm2(3) = La3
    confirm2(4) = La4
    confirm2(5) = La5
    confirm2(6) = La6

    For ListIndex = 1 To 6
      AddHandler confirm2(ListIndex).Click, AddressOf Label_Click
    Next ListIndex

    Commbo1(1) = ComboBox16
    Commbo1(2) = ComboBox17
    Commbo1(3) = ComboBox18
    Commbo1(4) = ComboBox19
    Commbo1(5) = ComboBox20

    For ListIndex = 1 To 5
      AddHandler Commbo1(ListIndex).Click, AddressOf Commbo1_Click
    Next ListIndex

    PBox1.Image = System.Drawing.Bitmap.FromFile(Main_Path & "C_Gray.bmp")
    Me.FormBorderStyle = FormBorderStyle.FixedDialog
    ' Com_Search2 is called last, after every array and handler has been set up.
    Call Com_Search2()
  End Sub
  Private Sub Port_on_off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Port_on_off.Click
    If Port_Number.Text = String.Empty Then
      MsgBox("シリアルポートを選択してください。")
    Else
      If S_Port1.IsOpen = False Then
        Comm_Open1(Port_Number.Text) 'シリアルポートをオープン
      Else
        Comm_Close1() 'シリアルポートをクローズ
      End If
      ' The state is read back after the open or close call instead of assumed, so a failed open
      ' still shows the off caption and the gray image. The image it replaces is disposed after.
      Dim Old_image As Image = PBox1.Image
      If S_Port1.IsOpen = False Then
        Port_on_off.Text = "通信ﾎﾟｰﾄon"
        PBox1.Image = System.Drawing.Bitmap.FromFile(Main_Path & "C_Gray.bmp")
      Else
        Port_on_off.Text = "通信ﾎﾟｰﾄoff"
        PBox1.Image = System.Drawing.Bitmap.FromFile(Main_Path & "C_Green.bmp")
      End If
      If Old_image IsNot Nothing Then Old_image.Dispose()
    End If
  End Sub
  Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    'フォームの破棄が通知された

    Call Exit_Appri()
  End Sub
  Private Sub ｱﾌﾟﾘｹｰｼｮﾝの終了ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ｱﾌﾟﾘｹｰｼｮﾝの終了ToolStripMenuItem.Click
    Call Exit_Appri()
  End Sub
  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    Call Exit_Appri()
  End Sub

  Private Sub ｴｱｰﾓﾆﾀToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ｴｱｰﾓﾆﾀToolStripMenuItem.Click
    If Not Open_port_Check() Then
      Exit Sub
    End If
    ' The main form is disabled before Set_communication is shown modelessly. Input then goes only
    ' to that window, and only once Open_port_Check has passed.
    Me.Enabled = False
    Set_communication.Show()
  End Sub

  Private Sub ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem.Click
    Form2.Show()
  End Sub

  Public Function send_Receive() As String
    Dim Receive_data As String = Data_Receive()
    ' This moves the selection to the newest line. If Mess_bord is empty, the index becomes -1.
    Mess_bord.SelectedIndex = Mess_bord.Items.Count - 1
    Return Receive_data
  End Function

  ''' <summary>
  ''' Only ID 2 fills the table, and any other ID leaves the whole table cleared.
  ''' </summary>
  Public Sub Root_Tbl_move(ByVal ID As Integer)
    Array.Clear(Pub_Root_Tbl, 0, Pub_Root_Tbl.Length)
    Dim i As Integer
    Select Case ID
      Case 2
        For i = 2 To 11
          ' Copying stops at the first blank or "↓" box, so later boxes are ignored even when they
          ' hold values. For example, if box 2 holds a value and box 3 holds "↓", slot 1 gets box
          ' 2 and the loop exits with i = 3.
          If Commbo2(i).Text <> String.Empty And Commbo2(i).Text <> "↓" Then
            Pub_Root_Tbl(i - 1) = Commbo2(i).Text
          Else
            Exit For
          End If
        Next i
        ' After the loop, i - 1 is the slot just past the last copied entry, and it receives box
        ' 1's text. In the example above, that is slot 2. When boxes 2 to 11 are all filled, i
        ' ends at 12 and box 1 goes into slot 11.
        Pub_Root_Tbl(i - 1) = Commbo2(1).Text
    End Select
  End Sub

  Private Sub Commbo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Dim Start_no As Integer
    Dim i As Integer
    ' "NA" in box 1 sets Start_no to 2, which resets and disables boxes 2 to 11.
    If Commbo2(1).Text = "NA" Then
      Start_no = 2
    Else
      ' The scan enables the box after each one with a non-zero selection and stops at the first
      ' box whose index is 0. For example, if box 1 has index 3 and box 2 has index 0, box 2 is
      ' enabled and Start_no becomes 3. If no box has index 0, Start_no stays 0 and nothing is
      ' reset.
      For i = 1 To 11
        If Commbo2(i).SelectedIndex = 0 Then
          Start_no = i + 1
          If i < 11 Then i = 11
          Exit For
        End If
        If i < 11 Then Commbo2(i + 1).Enabled = True
      Next i
    End If
    If Start_no <> 0 Then
      For i = Start_no To 11
        ' Setting the index to 0 here can raise this handler again for that box.
        Commbo2(i).SelectedIndex = 0
        Commbo2(i).Enabled = False
      Next i
    End If
    If Commbo2(1).Text = "00" Then
      MsgBox("目的局 00 は、同一グループ内全ての" & vbCrLf & "機器に一斉配信するIDです。")
    End If
  End Sub

  Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
  End Sub

  Private Function Set_Check_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) As Object
    Mode_flag = "MU2"
    Dim Receive_data As String = String.Empty
    ' Only the reply from the last command that returns "OK" is kept. If none of the five succeed,
    ' an empty string is returned.
    If Com_GI_Set(String.Empty, "R") = "OK" Then Receive_data = send_Receive()
    If Com_EI_Set(String.Empty, "R") = "OK" Then Receive_data = send_Receive()
    If Com_DI_Set(String.Empty, "R") = "OK" Then Receive_data = send_Receive()
    If Com_CH_Set(String.Empty, "R") = "OK" Then Receive_data = send_Receive()
    If Com_RT_Set(2, "R") = "OK" Then Receive_data = send_Receive()
    Return Receive_data
  End Function
End Class
