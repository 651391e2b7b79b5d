Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.TSMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ｱﾌﾟﾘｹｰｼｮﾝの終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.機能ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ｴｱｰﾓﾆﾀToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mess_bord = New System.Windows.Forms.ListBox
        Me.S_Port1 = New System.IO.Ports.SerialPort(Me.components)
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Port_Number = New System.Windows.Forms.ComboBox
        Me.GB4 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PBox1 = New System.Windows.Forms.PictureBox
        Me.Port_on_off = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GB3 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Bu6 = New System.Windows.Forms.Button
        Me.La6 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.GB2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.La5 = New System.Windows.Forms.Label
        Me.La1 = New System.Windows.Forms.Label
        Me.La4 = New System.Windows.Forms.Label
        Me.La3 = New System.Windows.Forms.Label
        Me.La2 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Bu4 = New System.Windows.Forms.Button
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.Bu3 = New System.Windows.Forms.Button
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.L6 = New System.Windows.Forms.Label
        Me.L5 = New System.Windows.Forms.Label
        Me.B7 = New System.Windows.Forms.Button
        Me.SI_flag = New System.Windows.Forms.ComboBox
        Me.B1 = New System.Windows.Forms.Button
        Me.EC_flag = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.L4 = New System.Windows.Forms.Label
        Me.PW_flag = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.L3 = New System.Windows.Forms.Label
        Me.L2 = New System.Windows.Forms.Label
        Me.Combo_Auto_CH = New System.Windows.Forms.ComboBox
        Me.Label_ch1 = New System.Windows.Forms.Label
        Me.Combo_kiki1 = New System.Windows.Forms.ComboBox
        Me.Combo_GID = New System.Windows.Forms.ComboBox
        Me.L1 = New System.Windows.Forms.Label
        Me.Label_kiki1 = New System.Windows.Forms.Label
        Me.sysID_Lbl1 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.GB4.SuspendLayout()
        CType(Me.PBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB3.SuspendLayout()
        Me.GB2.SuspendLayout()
        Me.GB1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenu, Me.機能ToolStripMenuItem, Me.ヘルプToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(690, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSMenu
        '
        Me.TSMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ｱﾌﾟﾘｹｰｼｮﾝの終了ToolStripMenuItem})
        Me.TSMenu.Name = "TSMenu"
        Me.TSMenu.Size = New System.Drawing.Size(51, 20)
        Me.TSMenu.Text = "ファイル"
        '
        'ｱﾌﾟﾘｹｰｼｮﾝの終了ToolStripMenuItem
        '
        Me.ｱﾌﾟﾘｹｰｼｮﾝの終了ToolStripMenuItem.Name = "ｱﾌﾟﾘｹｰｼｮﾝの終了ToolStripMenuItem"
        Me.ｱﾌﾟﾘｹｰｼｮﾝの終了ToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ｱﾌﾟﾘｹｰｼｮﾝの終了ToolStripMenuItem.Text = "ｱﾌﾟﾘｹｰｼｮﾝの終了"
        '
        '機能ToolStripMenuItem
        '
        Me.機能ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ｴｱｰﾓﾆﾀToolStripMenuItem})
        Me.機能ToolStripMenuItem.Name = "機能ToolStripMenuItem"
        Me.機能ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.機能ToolStripMenuItem.Text = "機能"
        '
        'ｴｱｰﾓﾆﾀToolStripMenuItem
        '
        Me.ｴｱｰﾓﾆﾀToolStripMenuItem.Name = "ｴｱｰﾓﾆﾀToolStripMenuItem"
        Me.ｴｱｰﾓﾆﾀToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.ｴｱｰﾓﾆﾀToolStripMenuItem.Text = "ｴｱｰﾓﾆﾀ"
        '
        'ヘルプToolStripMenuItem
        '
        Me.ヘルプToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem})
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ"
        '
        'ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem
        '
        Me.ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem.Name = "ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem"
        Me.ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ﾊﾞｰｼﾞｮﾝ情報ToolStripMenuItem.Text = "ﾊﾞｰｼﾞｮﾝ情報"
        '
        'Mess_bord
        '
        Me.Mess_bord.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Mess_bord.FormattingEnabled = True
        Me.Mess_bord.HorizontalScrollbar = True
        Me.Mess_bord.ItemHeight = 12
        Me.Mess_bord.Location = New System.Drawing.Point(12, 510)
        Me.Mess_bord.Name = "Mess_bord"
        Me.Mess_bord.Size = New System.Drawing.Size(664, 136)
        Me.Mess_bord.TabIndex = 2
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(30, 87)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(45, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "RTS"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(30, 65)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(45, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "RTS"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(30, 43)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(69, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Xon/Xoff"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(30, 21)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "なし"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox12.Location = New System.Drawing.Point(66, 131)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox12.TabIndex = 8
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.ComboBox13.Location = New System.Drawing.Point(66, 93)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox13.TabIndex = 7
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"8"})
        Me.ComboBox14.Location = New System.Drawing.Point(66, 58)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox14.TabIndex = 6
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {" 9600", "19200", "38400", "57600"})
        Me.ComboBox15.Location = New System.Drawing.Point(66, 22)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox15.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(7, 134)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 12)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "ｽﾄｯﾌﾟﾋﾞｯﾄ"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(7, 98)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 12)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "パリティ"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 61)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(50, 12)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "ﾃﾞｰﾀﾋﾞｯﾄ"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(7, 25)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "通信速度"
        '
        'Port_Number
        '
        Me.Port_Number.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Port_Number.Enabled = False
        Me.Port_Number.FormattingEnabled = True
        Me.Port_Number.Location = New System.Drawing.Point(6, 77)
        Me.Port_Number.Name = "Port_Number"
        Me.Port_Number.Size = New System.Drawing.Size(68, 20)
        Me.Port_Number.TabIndex = 8
        '
        'GB4
        '
        Me.GB4.Controls.Add(Me.Label4)
        Me.GB4.Controls.Add(Me.Label3)
        Me.GB4.Controls.Add(Me.PBox1)
        Me.GB4.Controls.Add(Me.Port_on_off)
        Me.GB4.Controls.Add(Me.Port_Number)
        Me.GB4.Location = New System.Drawing.Point(338, 498)
        Me.GB4.Name = "GB4"
        Me.GB4.Size = New System.Drawing.Size(338, 68)
        Me.GB4.TabIndex = 10
        Me.GB4.TabStop = False
        Me.GB4.Text = "シリアルﾎﾟｰﾄ状態"
        Me.GB4.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 12)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "ｸﾛｰｽﾞ　灰"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "ｵｰﾌﾟﾝ　緑"
        '
        'PBox1
        '
        Me.PBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PBox1.Image = My.Resources.Resources.C_Gray
        Me.PBox1.Location = New System.Drawing.Point(117, 23)
        Me.PBox1.Name = "PBox1"
        Me.PBox1.Size = New System.Drawing.Size(27, 27)
        Me.PBox1.TabIndex = 33
        Me.PBox1.TabStop = False
        '
        'Port_on_off
        '
        Me.Port_on_off.Enabled = False
        Me.Port_on_off.Location = New System.Drawing.Point(87, 74)
        Me.Port_on_off.Name = "Port_on_off"
        Me.Port_on_off.Size = New System.Drawing.Size(94, 23)
        Me.Port_on_off.TabIndex = 11
        Me.Port_on_off.Text = "通信ﾎﾟｰﾄon"
        Me.Port_on_off.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(437, 451)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 34)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "設定ｿﾌﾄ終了"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GB3
        '
        Me.GB3.Controls.Add(Me.Label2)
        Me.GB3.Controls.Add(Me.Bu6)
        Me.GB3.Location = New System.Drawing.Point(338, 336)
        Me.GB3.Name = "GB3"
        Me.GB3.Size = New System.Drawing.Size(338, 94)
        Me.GB3.TabIndex = 12
        Me.GB3.TabStop = False
        Me.GB3.Text = "設定初期化"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 48)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "無線関係の設定と" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ユーザーシステムとの連携関連" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の設定を工場出荷時の状態に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "戻します。"
        '
        'Bu6
        '
        Me.Bu6.Location = New System.Drawing.Point(211, 38)
        Me.Bu6.Name = "Bu6"
        Me.Bu6.Size = New System.Drawing.Size(82, 27)
        Me.Bu6.TabIndex = 26
        Me.Bu6.Tag = "46"
        Me.Bu6.Text = "初期化実行"
        Me.Bu6.UseVisualStyleBackColor = True
        '
        'La6
        '
        Me.La6.BackColor = System.Drawing.Color.White
        Me.La6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.La6.Location = New System.Drawing.Point(210, 208)
        Me.La6.Name = "La6"
        Me.La6.Size = New System.Drawing.Size(82, 20)
        Me.La6.TabIndex = 26
        Me.La6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(17, 212)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(62, 12)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "ﾌｧｰﾑ　Ver."
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.Label1)
        Me.GB2.Controls.Add(Me.ComboBox20)
        Me.GB2.Controls.Add(Me.La6)
        Me.GB2.Controls.Add(Me.La5)
        Me.GB2.Controls.Add(Me.La1)
        Me.GB2.Controls.Add(Me.Label51)
        Me.GB2.Controls.Add(Me.La4)
        Me.GB2.Controls.Add(Me.La3)
        Me.GB2.Controls.Add(Me.La2)
        Me.GB2.Controls.Add(Me.Label38)
        Me.GB2.Controls.Add(Me.Label41)
        Me.GB2.Controls.Add(Me.Bu4)
        Me.GB2.Controls.Add(Me.ComboBox19)
        Me.GB2.Controls.Add(Me.Label40)
        Me.GB2.Controls.Add(Me.ComboBox16)
        Me.GB2.Controls.Add(Me.Bu3)
        Me.GB2.Controls.Add(Me.ComboBox18)
        Me.GB2.Controls.Add(Me.ComboBox17)
        Me.GB2.Controls.Add(Me.Label39)
        Me.GB2.Location = New System.Drawing.Point(338, 33)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(338, 296)
        Me.GB2.TabIndex = 4
        Me.GB2.TabStop = False
        Me.GB2.Text = "ユーザーシステムとの連携関連の設定"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 12)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "運用ﾀｲﾌﾟ"
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {"ｺﾏﾝﾄﾞﾓｰﾄﾞ", "転送ﾓｰﾄﾞ"})
        Me.ComboBox20.Location = New System.Drawing.Point(96, 26)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(91, 20)
        Me.ComboBox20.TabIndex = 26
        '
        'La5
        '
        Me.La5.BackColor = System.Drawing.Color.White
        Me.La5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.La5.Location = New System.Drawing.Point(210, 168)
        Me.La5.Name = "La5"
        Me.La5.Size = New System.Drawing.Size(82, 20)
        Me.La5.TabIndex = 25
        Me.La5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La1
        '
        Me.La1.BackColor = System.Drawing.Color.White
        Me.La1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.La1.Location = New System.Drawing.Point(211, 24)
        Me.La1.Name = "La1"
        Me.La1.Size = New System.Drawing.Size(82, 20)
        Me.La1.TabIndex = 4
        Me.La1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La4
        '
        Me.La4.BackColor = System.Drawing.Color.White
        Me.La4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.La4.Location = New System.Drawing.Point(210, 134)
        Me.La4.Name = "La4"
        Me.La4.Size = New System.Drawing.Size(82, 20)
        Me.La4.TabIndex = 24
        Me.La4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La3
        '
        Me.La3.BackColor = System.Drawing.Color.White
        Me.La3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.La3.Location = New System.Drawing.Point(210, 100)
        Me.La3.Name = "La3"
        Me.La3.Size = New System.Drawing.Size(82, 20)
        Me.La3.TabIndex = 23
        Me.La3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La2
        '
        Me.La2.BackColor = System.Drawing.Color.White
        Me.La2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.La2.Location = New System.Drawing.Point(210, 66)
        Me.La2.Name = "La2"
        Me.La2.Size = New System.Drawing.Size(82, 20)
        Me.La2.TabIndex = 6
        Me.La2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(16, 70)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "通信速度"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(16, 172)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 12)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "ｽﾄｯﾌﾟﾋﾞｯﾄ"
        '
        'Bu4
        '
        Me.Bu4.Location = New System.Drawing.Point(197, 250)
        Me.Bu4.Name = "Bu4"
        Me.Bu4.Size = New System.Drawing.Size(109, 27)
        Me.Bu4.TabIndex = 22
        Me.Bu4.Tag = "44"
        Me.Bu4.Text = "ﾕｰｻﾞｰｼｽﾃﾑ確認"
        Me.Bu4.UseVisualStyleBackColor = True
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox19.Location = New System.Drawing.Point(96, 169)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(91, 20)
        Me.ComboBox19.TabIndex = 15
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 138)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(38, 12)
        Me.Label40.TabIndex = 10
        Me.Label40.Text = "パリティ"
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {" 1200", " 2400", " 4800", " 9600", "19200", "38400"})
        Me.ComboBox16.Location = New System.Drawing.Point(96, 66)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(91, 20)
        Me.ComboBox16.TabIndex = 12
        '
        'Bu3
        '
        Me.Bu3.Location = New System.Drawing.Point(87, 250)
        Me.Bu3.Name = "Bu3"
        Me.Bu3.Size = New System.Drawing.Size(109, 27)
        Me.Bu3.TabIndex = 21
        Me.Bu3.Tag = "43"
        Me.Bu3.Text = "ﾕｰｻﾞｰｼｽﾃﾑ設定"
        Me.Bu3.UseVisualStyleBackColor = True
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.ComboBox18.Location = New System.Drawing.Point(96, 134)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(91, 20)
        Me.ComboBox18.TabIndex = 14
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"7", "8"})
        Me.ComboBox17.Location = New System.Drawing.Point(96, 100)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(91, 20)
        Me.ComboBox17.TabIndex = 13
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 103)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(41, 12)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "ﾃﾞｰﾀ長"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(20, 171)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(51, 12)
        Me.Label46.TabIndex = 59
        Me.Label46.Text = "ﾙｰﾄ設定"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Location = New System.Drawing.Point(222, 378)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(58, 19)
        Me.Label30.TabIndex = 32
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Location = New System.Drawing.Point(222, 357)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 19)
        Me.Label29.TabIndex = 31
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Location = New System.Drawing.Point(222, 336)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(58, 19)
        Me.Label28.TabIndex = 30
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Location = New System.Drawing.Point(222, 315)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 19)
        Me.Label27.TabIndex = 29
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Location = New System.Drawing.Point(222, 294)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 19)
        Me.Label26.TabIndex = 26
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Location = New System.Drawing.Point(222, 273)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 19)
        Me.Label25.TabIndex = 28
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Location = New System.Drawing.Point(222, 252)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 19)
        Me.Label24.TabIndex = 27
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Location = New System.Drawing.Point(222, 231)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 19)
        Me.Label23.TabIndex = 26
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Location = New System.Drawing.Point(222, 210)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 19)
        Me.Label22.TabIndex = 25
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(222, 189)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 19)
        Me.Label21.TabIndex = 24
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Location = New System.Drawing.Point(222, 399)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 19)
        Me.Label20.TabIndex = 23
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"↓", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox11.Location = New System.Drawing.Point(126, 377)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox11.TabIndex = 22
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"↓", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox10.Location = New System.Drawing.Point(126, 356)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox10.TabIndex = 21
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"↓", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox9.Location = New System.Drawing.Point(126, 335)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox9.TabIndex = 20
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"↓", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox8.Location = New System.Drawing.Point(126, 314)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox8.TabIndex = 19
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"↓", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox7.Location = New System.Drawing.Point(126, 293)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox7.TabIndex = 18
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"↓", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox6.Location = New System.Drawing.Point(126, 272)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox6.TabIndex = 17
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"↓", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox5.Location = New System.Drawing.Point(126, 251)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox5.TabIndex = 16
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"↓", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox4.Location = New System.Drawing.Point(126, 230)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox4.TabIndex = 15
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"↓", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox3.Location = New System.Drawing.Point(126, 209)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox3.TabIndex = 14
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"↓", "00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox2.Location = New System.Drawing.Point(126, 188)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox2.TabIndex = 13
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"", "00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE"})
        Me.ComboBox1.Location = New System.Drawing.Point(126, 398)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox1.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(50, 382)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "中継局10"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(50, 361)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 12)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "中継局9"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(50, 340)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 12)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "中継局8"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(50, 319)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 12)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "中継局7"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(50, 298)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 12)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "中継局6"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(50, 277)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 12)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "中継局5"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(50, 256)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "中継局4"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(50, 235)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 12)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "中継局3"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(50, 214)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "中継局2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(50, 193)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "中継局1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(51, 402)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "目的局"
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.Label46)
        Me.GB1.Controls.Add(Me.Label30)
        Me.GB1.Controls.Add(Me.Label29)
        Me.GB1.Controls.Add(Me.L6)
        Me.GB1.Controls.Add(Me.Label28)
        Me.GB1.Controls.Add(Me.L5)
        Me.GB1.Controls.Add(Me.B7)
        Me.GB1.Controls.Add(Me.SI_flag)
        Me.GB1.Controls.Add(Me.B1)
        Me.GB1.Controls.Add(Me.Label27)
        Me.GB1.Controls.Add(Me.EC_flag)
        Me.GB1.Controls.Add(Me.Label26)
        Me.GB1.Controls.Add(Me.Label45)
        Me.GB1.Controls.Add(Me.Label25)
        Me.GB1.Controls.Add(Me.Label44)
        Me.GB1.Controls.Add(Me.Label24)
        Me.GB1.Controls.Add(Me.L4)
        Me.GB1.Controls.Add(Me.Label23)
        Me.GB1.Controls.Add(Me.PW_flag)
        Me.GB1.Controls.Add(Me.Label22)
        Me.GB1.Controls.Add(Me.Label42)
        Me.GB1.Controls.Add(Me.Label21)
        Me.GB1.Controls.Add(Me.L3)
        Me.GB1.Controls.Add(Me.Label20)
        Me.GB1.Controls.Add(Me.L2)
        Me.GB1.Controls.Add(Me.ComboBox11)
        Me.GB1.Controls.Add(Me.Combo_Auto_CH)
        Me.GB1.Controls.Add(Me.ComboBox10)
        Me.GB1.Controls.Add(Me.Label_ch1)
        Me.GB1.Controls.Add(Me.ComboBox9)
        Me.GB1.Controls.Add(Me.Combo_kiki1)
        Me.GB1.Controls.Add(Me.ComboBox8)
        Me.GB1.Controls.Add(Me.Combo_GID)
        Me.GB1.Controls.Add(Me.ComboBox7)
        Me.GB1.Controls.Add(Me.L1)
        Me.GB1.Controls.Add(Me.ComboBox6)
        Me.GB1.Controls.Add(Me.Label_kiki1)
        Me.GB1.Controls.Add(Me.ComboBox5)
        Me.GB1.Controls.Add(Me.sysID_Lbl1)
        Me.GB1.Controls.Add(Me.ComboBox4)
        Me.GB1.Controls.Add(Me.Label9)
        Me.GB1.Controls.Add(Me.ComboBox3)
        Me.GB1.Controls.Add(Me.Label10)
        Me.GB1.Controls.Add(Me.ComboBox2)
        Me.GB1.Controls.Add(Me.Label11)
        Me.GB1.Controls.Add(Me.ComboBox1)
        Me.GB1.Controls.Add(Me.Label12)
        Me.GB1.Controls.Add(Me.Label19)
        Me.GB1.Controls.Add(Me.Label13)
        Me.GB1.Controls.Add(Me.Label18)
        Me.GB1.Controls.Add(Me.Label14)
        Me.GB1.Controls.Add(Me.Label17)
        Me.GB1.Controls.Add(Me.Label15)
        Me.GB1.Controls.Add(Me.Label16)
        Me.GB1.Location = New System.Drawing.Point(12, 33)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(320, 471)
        Me.GB1.TabIndex = 3
        Me.GB1.TabStop = False
        Me.GB1.Text = "無線関係の設定"
        '
        'L6
        '
        Me.L6.BackColor = System.Drawing.Color.White
        Me.L6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L6.Location = New System.Drawing.Point(222, 146)
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(58, 19)
        Me.L6.TabIndex = 44
        Me.L6.Tag = "32"
        Me.L6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L5
        '
        Me.L5.BackColor = System.Drawing.Color.White
        Me.L5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L5.Location = New System.Drawing.Point(222, 121)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(58, 19)
        Me.L5.TabIndex = 43
        Me.L5.Tag = "31"
        Me.L5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B7
        '
        Me.B7.Location = New System.Drawing.Point(207, 437)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(89, 23)
        Me.B7.TabIndex = 51
        Me.B7.Tag = "27"
        Me.B7.Text = "無線確認"
        Me.B7.UseVisualStyleBackColor = True
        '
        'SI_flag
        '
        Me.SI_flag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SI_flag.FormattingEnabled = True
        Me.SI_flag.Items.AddRange(New Object() {"", "ON", "OFF"})
        Me.SI_flag.Location = New System.Drawing.Point(126, 121)
        Me.SI_flag.Name = "SI_flag"
        Me.SI_flag.Size = New System.Drawing.Size(58, 20)
        Me.SI_flag.TabIndex = 4
        '
        'B1
        '
        Me.B1.Location = New System.Drawing.Point(108, 437)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(89, 23)
        Me.B1.TabIndex = 45
        Me.B1.Tag = "21"
        Me.B1.Text = "無線設定"
        Me.B1.UseVisualStyleBackColor = True
        '
        'EC_flag
        '
        Me.EC_flag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EC_flag.FormattingEnabled = True
        Me.EC_flag.Items.AddRange(New Object() {"", "ON", "OFF"})
        Me.EC_flag.Location = New System.Drawing.Point(126, 146)
        Me.EC_flag.Name = "EC_flag"
        Me.EC_flag.Size = New System.Drawing.Size(58, 20)
        Me.EC_flag.TabIndex = 6
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(20, 149)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(51, 12)
        Me.Label45.TabIndex = 42
        Me.Label45.Text = "ｴﾗｰ訂正"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(20, 124)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(77, 12)
        Me.Label44.TabIndex = 41
        Me.Label44.Text = "受信感度表示"
        '
        'L4
        '
        Me.L4.BackColor = System.Drawing.Color.White
        Me.L4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L4.Location = New System.Drawing.Point(222, 96)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(58, 19)
        Me.L4.TabIndex = 40
        Me.L4.Tag = "30"
        Me.L4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PW_flag
        '
        Me.PW_flag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PW_flag.FormattingEnabled = True
        Me.PW_flag.Items.AddRange(New Object() {"", "Low", "Hi"})
        Me.PW_flag.Location = New System.Drawing.Point(126, 96)
        Me.PW_flag.Name = "PW_flag"
        Me.PW_flag.Size = New System.Drawing.Size(58, 20)
        Me.PW_flag.TabIndex = 8
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(20, 99)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(78, 12)
        Me.Label42.TabIndex = 39
        Me.Label42.Text = "無線出力ﾚﾍﾞﾙ"
        '
        'L3
        '
        Me.L3.BackColor = System.Drawing.Color.White
        Me.L3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L3.Location = New System.Drawing.Point(222, 70)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(58, 19)
        Me.L3.TabIndex = 33
        Me.L3.Tag = "29"
        Me.L3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L2
        '
        Me.L2.BackColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L2.Location = New System.Drawing.Point(222, 45)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(58, 19)
        Me.L2.TabIndex = 35
        Me.L2.Tag = "28"
        Me.L2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Combo_Auto_CH
        '
        Me.Combo_Auto_CH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Auto_CH.FormattingEnabled = True
        Me.Combo_Auto_CH.Items.AddRange(New Object() {"", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46"})
        Me.Combo_Auto_CH.Location = New System.Drawing.Point(126, 71)
        Me.Combo_Auto_CH.Name = "Combo_Auto_CH"
        Me.Combo_Auto_CH.Size = New System.Drawing.Size(58, 20)
        Me.Combo_Auto_CH.TabIndex = 13
        '
        'Label_ch1
        '
        Me.Label_ch1.AutoSize = True
        Me.Label_ch1.Location = New System.Drawing.Point(20, 74)
        Me.Label_ch1.Name = "Label_ch1"
        Me.Label_ch1.Size = New System.Drawing.Size(41, 12)
        Me.Label_ch1.TabIndex = 38
        Me.Label_ch1.Text = "ﾁｬﾝﾈﾙ"
        '
        'Combo_kiki1
        '
        Me.Combo_kiki1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_kiki1.FormattingEnabled = True
        Me.Combo_kiki1.Items.AddRange(New Object() {"", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE", "FF"})
        Me.Combo_kiki1.Location = New System.Drawing.Point(126, 45)
        Me.Combo_kiki1.Name = "Combo_kiki1"
        Me.Combo_kiki1.Size = New System.Drawing.Size(58, 20)
        Me.Combo_kiki1.TabIndex = 37
        '
        'Combo_GID
        '
        Me.Combo_GID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_GID.FormattingEnabled = True
        Me.Combo_GID.Items.AddRange(New Object() {"", "00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "1A", "1B", "1C", "1D", "1E", "1F", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "2A", "2B", "2C", "2D", "2E", "2F", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "3A", "3B", "3C", "3D", "3E", "3F", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "4A", "4B", "4C", "4D", "4E", "4F", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "5A", "5B", "5C", "5D", "5E", "5F", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "6A", "6B", "6C", "6D", "6E", "6F", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "7A", "7B", "7C", "7D", "7E", "7F", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "8A", "8B", "8C", "8D", "8E", "8F", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "9A", "9B", "9C", "9D", "9E", "9F", "A0", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "B0", "B1", "B2", "B3", "B4", "B5", "B6", "B7", "B8", "B9", "BA", "BB", "BC", "BD", "BE", "BF", "C0", "C1", "C2", "C3", "C4", "C5", "C6", "C7", "C8", "C9", "CA", "CB", "CC", "CD", "CE", "CF", "D0", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "DB", "DC", "DD", "DE", "DF", "E0", "E1", "E2", "E3", "E4", "E5", "E6", "E7", "E8", "E9", "EA", "EB", "EC", "ED", "EE", "EF", "F0", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "FA", "FB", "FC", "FD", "FE", "FF"})
        Me.Combo_GID.Location = New System.Drawing.Point(126, 20)
        Me.Combo_GID.Name = "Combo_GID"
        Me.Combo_GID.Size = New System.Drawing.Size(58, 20)
        Me.Combo_GID.TabIndex = 35
        '
        'L1
        '
        Me.L1.BackColor = System.Drawing.Color.White
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L1.Location = New System.Drawing.Point(222, 20)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(58, 19)
        Me.L1.TabIndex = 36
        Me.L1.Tag = "27"
        Me.L1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_kiki1
        '
        Me.Label_kiki1.AutoSize = True
        Me.Label_kiki1.Location = New System.Drawing.Point(20, 48)
        Me.Label_kiki1.Name = "Label_kiki1"
        Me.Label_kiki1.Size = New System.Drawing.Size(40, 12)
        Me.Label_kiki1.TabIndex = 12
        Me.Label_kiki1.Text = "機器ID"
        '
        'sysID_Lbl1
        '
        Me.sysID_Lbl1.AutoSize = True
        Me.sysID_Lbl1.Location = New System.Drawing.Point(20, 23)
        Me.sysID_Lbl1.Name = "sysID_Lbl1"
        Me.sysID_Lbl1.Size = New System.Drawing.Size(51, 12)
        Me.sysID_Lbl1.TabIndex = 13
        Me.sysID_Lbl1.Text = "ｸﾞﾙｰﾌﾟID"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 655)
        Me.Controls.Add(Me.GB3)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Mess_bord)
        Me.Controls.Add(Me.GB4)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radio Modem SetUp Program Main"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GB4.ResumeLayout(False)
        Me.GB4.PerformLayout()
        CType(Me.PBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB3.ResumeLayout(False)
        Me.GB3.PerformLayout()
        Me.GB2.ResumeLayout(False)
        Me.GB2.PerformLayout()
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
