Partial Class Moniter
    Inherits System.Windows.Forms.Form

    'メモ: 次のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Moniter))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.but_QUIT = New System.Windows.Forms.Button()
        Me.pic_VIEW = New System.Windows.Forms.PictureBox()
        Me.GroupBox_RS = New System.Windows.Forms.GroupBox()
        Me.but_XB = New System.Windows.Forms.Button()
        Me.but_OPEN = New System.Windows.Forms.Button()
        Me.txt_COM_NA = New System.Windows.Forms.TextBox()
        Me.GroupBox_IN = New System.Windows.Forms.GroupBox()
        Me.GroupBox_IN_W = New System.Windows.Forms.GroupBox()
        Me.Label_IN_W = New System.Windows.Forms.Label()
        Me.GroupBox_IN_I = New System.Windows.Forms.GroupBox()
        Me.Label_IN_I = New System.Windows.Forms.Label()
        Me.GroupBox_RPM = New System.Windows.Forms.GroupBox()
        Me.Label_RPM = New System.Windows.Forms.Label()
        Me.GroupBox_OBJ_W = New System.Windows.Forms.GroupBox()
        Me.Label_OBJ_W = New System.Windows.Forms.Label()
        Me.GroupBox_IN_V = New System.Windows.Forms.GroupBox()
        Me.Label_IN_V = New System.Windows.Forms.Label()
        Me.pic_X = New System.Windows.Forms.PictureBox()
        Me.pic_Y = New System.Windows.Forms.PictureBox()
        Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.枠レンジ設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox_RENZI = New System.Windows.Forms.GroupBox()
        Me.Button_RENZI_SAVE = New System.Windows.Forms.Button()
        Me.GroupBox_Y3 = New System.Windows.Forms.GroupBox()
        Me.txt_Y31 = New System.Windows.Forms.TextBox()
        Me.txt_Y30 = New System.Windows.Forms.TextBox()
        Me.GroupBox_Y2 = New System.Windows.Forms.GroupBox()
        Me.txt_Y21 = New System.Windows.Forms.TextBox()
        Me.txt_Y20 = New System.Windows.Forms.TextBox()
        Me.GroupBox_Y1 = New System.Windows.Forms.GroupBox()
        Me.txt_Y11 = New System.Windows.Forms.TextBox()
        Me.txt_Y10 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lab_DATE = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.終了ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.枠レンジ設定ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.txt_READ = New System.Windows.Forms.TextBox()
        Me.GroupBox_UDP = New System.Windows.Forms.GroupBox()
        Me.Button_UDP_QUIT = New System.Windows.Forms.Button()
        Me.GroupBox_PO = New System.Windows.Forms.GroupBox()
        Me.txt_PORT = New System.Windows.Forms.TextBox()
        Me.GroupBox_H = New System.Windows.Forms.GroupBox()
        Me.txt_HOST = New System.Windows.Forms.TextBox()
        Me.but_auto = New System.Windows.Forms.Button()
        Me.GroupBox_OUT = New System.Windows.Forms.GroupBox()
        Me.GroupBox_OUT_V = New System.Windows.Forms.GroupBox()
        Me.Label_OUT_V = New System.Windows.Forms.Label()
        Me.GroupBox_OUT_I = New System.Windows.Forms.GroupBox()
        Me.Label_OUT_I = New System.Windows.Forms.Label()
        Me.GroupBox_OUT_W = New System.Windows.Forms.GroupBox()
        Me.Label_OUT_W = New System.Windows.Forms.Label()
        Me.GroupBox_SET = New System.Windows.Forms.GroupBox()
        Me.GroupBox_SET_W = New System.Windows.Forms.GroupBox()
        Me.Label_SET_W = New System.Windows.Forms.Label()
        Me.GroupBox_SET_V = New System.Windows.Forms.GroupBox()
        Me.Label_SET_V = New System.Windows.Forms.Label()
        Me.GroupBox_DIP_SW = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label_DIP_SW = New System.Windows.Forms.Label()
        Me.GroupBox_ComList = New System.Windows.Forms.GroupBox()
        Me.but_LIST_QUIT = New System.Windows.Forms.Button()
        Me.List_COM = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.開くToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SKYGB501ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SKYGB302ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SKYGB102ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.枠レンジ設定ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.自動保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.デモ調整モードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RS232Cを使用ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.シリアルポートの一覧ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pic_VIEW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_RS.SuspendLayout()
        Me.GroupBox_IN.SuspendLayout()
        Me.GroupBox_IN_W.SuspendLayout()
        Me.GroupBox_IN_I.SuspendLayout()
        Me.GroupBox_RPM.SuspendLayout()
        Me.GroupBox_OBJ_W.SuspendLayout()
        Me.GroupBox_IN_V.SuspendLayout()
        CType(Me.pic_X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_RENZI.SuspendLayout()
        Me.GroupBox_Y3.SuspendLayout()
        Me.GroupBox_Y2.SuspendLayout()
        Me.GroupBox_Y1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.GroupBox_UDP.SuspendLayout()
        Me.GroupBox_PO.SuspendLayout()
        Me.GroupBox_H.SuspendLayout()
        Me.GroupBox_OUT.SuspendLayout()
        Me.GroupBox_OUT_V.SuspendLayout()
        Me.GroupBox_OUT_I.SuspendLayout()
        Me.GroupBox_OUT_W.SuspendLayout()
        Me.GroupBox_SET.SuspendLayout()
        Me.GroupBox_SET_W.SuspendLayout()
        Me.GroupBox_SET_V.SuspendLayout()
        Me.GroupBox_DIP_SW.SuspendLayout()
        Me.GroupBox_ComList.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        Me.SerialPort1.PortName = "COM3"
        Me.SerialPort1.ReadBufferSize = 16
        Me.SerialPort1.RtsEnable = True
        Me.SerialPort1.WriteBufferSize = 16
        '
        'but_QUIT
        '
        Me.but_QUIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.but_QUIT.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.but_QUIT.Location = New System.Drawing.Point(909, 307)
        Me.but_QUIT.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.but_QUIT.Name = "but_QUIT"
        Me.but_QUIT.Size = New System.Drawing.Size(68, 25)
        Me.but_QUIT.TabIndex = 3
        Me.but_QUIT.Text = "終了"
        Me.but_QUIT.UseVisualStyleBackColor = False
        '
        'pic_VIEW
        '
        Me.pic_VIEW.BackColor = System.Drawing.Color.Black
        Me.pic_VIEW.Location = New System.Drawing.Point(136, 26)
        Me.pic_VIEW.Name = "pic_VIEW"
        Me.pic_VIEW.Size = New System.Drawing.Size(564, 232)
        Me.pic_VIEW.TabIndex = 1
        Me.pic_VIEW.TabStop = False
        '
        'GroupBox_RS
        '
        Me.GroupBox_RS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_RS.Controls.Add(Me.but_XB)
        Me.GroupBox_RS.Controls.Add(Me.but_OPEN)
        Me.GroupBox_RS.Controls.Add(Me.txt_COM_NA)
        Me.GroupBox_RS.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_RS.Location = New System.Drawing.Point(5, 289)
        Me.GroupBox_RS.Name = "GroupBox_RS"
        Me.GroupBox_RS.Size = New System.Drawing.Size(250, 60)
        Me.GroupBox_RS.TabIndex = 8
        Me.GroupBox_RS.TabStop = False
        Me.GroupBox_RS.Text = "RS232C"
        '
        'but_XB
        '
        Me.but_XB.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.but_XB.Location = New System.Drawing.Point(160, 25)
        Me.but_XB.Name = "but_XB"
        Me.but_XB.Size = New System.Drawing.Size(65, 24)
        Me.but_XB.TabIndex = 24
        Me.but_XB.Text = "xBee"
        Me.but_XB.UseVisualStyleBackColor = False
        '
        'but_OPEN
        '
        Me.but_OPEN.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.but_OPEN.Location = New System.Drawing.Point(73, 25)
        Me.but_OPEN.Name = "but_OPEN"
        Me.but_OPEN.Size = New System.Drawing.Size(81, 24)
        Me.but_OPEN.TabIndex = 23
        Me.but_OPEN.Text = "接続"
        Me.but_OPEN.UseVisualStyleBackColor = False
        '
        'txt_COM_NA
        '
        Me.txt_COM_NA.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.txt_COM_NA.Location = New System.Drawing.Point(6, 25)
        Me.txt_COM_NA.Name = "txt_COM_NA"
        Me.txt_COM_NA.Size = New System.Drawing.Size(61, 22)
        Me.txt_COM_NA.TabIndex = 10
        Me.txt_COM_NA.Text = "COM1"
        '
        'GroupBox_IN
        '
        Me.GroupBox_IN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_IN.BackColor = System.Drawing.SystemColors.GrayText
        Me.GroupBox_IN.Controls.Add(Me.GroupBox_IN_W)
        Me.GroupBox_IN.Controls.Add(Me.GroupBox_IN_I)
        Me.GroupBox_IN.Controls.Add(Me.GroupBox_RPM)
        Me.GroupBox_IN.Controls.Add(Me.GroupBox_OBJ_W)
        Me.GroupBox_IN.Controls.Add(Me.GroupBox_IN_V)
        Me.GroupBox_IN.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_IN.Location = New System.Drawing.Point(5, 355)
        Me.GroupBox_IN.Name = "GroupBox_IN"
        Me.GroupBox_IN.Size = New System.Drawing.Size(640, 60)
        Me.GroupBox_IN.TabIndex = 10
        Me.GroupBox_IN.TabStop = False
        Me.GroupBox_IN.Text = "INPUT"
        '
        'GroupBox_IN_W
        '
        Me.GroupBox_IN_W.Controls.Add(Me.Label_IN_W)
        Me.GroupBox_IN_W.Location = New System.Drawing.Point(490, 18)
        Me.GroupBox_IN_W.Name = "GroupBox_IN_W"
        Me.GroupBox_IN_W.Size = New System.Drawing.Size(90, 36)
        Me.GroupBox_IN_W.TabIndex = 4
        Me.GroupBox_IN_W.TabStop = False
        Me.GroupBox_IN_W.Text = "電力(W)"
        '
        'Label_IN_W
        '
        Me.Label_IN_W.AutoSize = True
        Me.Label_IN_W.Location = New System.Drawing.Point(25, 18)
        Me.Label_IN_W.Name = "Label_IN_W"
        Me.Label_IN_W.Size = New System.Drawing.Size(0, 15)
        Me.Label_IN_W.TabIndex = 0
        '
        'GroupBox_IN_I
        '
        Me.GroupBox_IN_I.Controls.Add(Me.Label_IN_I)
        Me.GroupBox_IN_I.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_IN_I.Location = New System.Drawing.Point(380, 18)
        Me.GroupBox_IN_I.Name = "GroupBox_IN_I"
        Me.GroupBox_IN_I.Size = New System.Drawing.Size(90, 36)
        Me.GroupBox_IN_I.TabIndex = 3
        Me.GroupBox_IN_I.TabStop = False
        Me.GroupBox_IN_I.Text = "電流（A)"
        '
        'Label_IN_I
        '
        Me.Label_IN_I.AutoSize = True
        Me.Label_IN_I.Location = New System.Drawing.Point(25, 18)
        Me.Label_IN_I.Name = "Label_IN_I"
        Me.Label_IN_I.Size = New System.Drawing.Size(0, 15)
        Me.Label_IN_I.TabIndex = 0
        '
        'GroupBox_RPM
        '
        Me.GroupBox_RPM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox_RPM.Controls.Add(Me.Label_RPM)
        Me.GroupBox_RPM.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_RPM.Location = New System.Drawing.Point(121, 18)
        Me.GroupBox_RPM.Name = "GroupBox_RPM"
        Me.GroupBox_RPM.Size = New System.Drawing.Size(120, 36)
        Me.GroupBox_RPM.TabIndex = 2
        Me.GroupBox_RPM.TabStop = False
        Me.GroupBox_RPM.Text = "回転(rpm)"
        '
        'Label_RPM
        '
        Me.Label_RPM.AutoSize = True
        Me.Label_RPM.Location = New System.Drawing.Point(25, 18)
        Me.Label_RPM.Name = "Label_RPM"
        Me.Label_RPM.Size = New System.Drawing.Size(0, 15)
        Me.Label_RPM.TabIndex = 0
        '
        'GroupBox_OBJ_W
        '
        Me.GroupBox_OBJ_W.Controls.Add(Me.Label_OBJ_W)
        Me.GroupBox_OBJ_W.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_OBJ_W.Location = New System.Drawing.Point(250, 18)
        Me.GroupBox_OBJ_W.Name = "GroupBox_OBJ_W"
        Me.GroupBox_OBJ_W.Size = New System.Drawing.Size(120, 36)
        Me.GroupBox_OBJ_W.TabIndex = 1
        Me.GroupBox_OBJ_W.TabStop = False
        Me.GroupBox_OBJ_W.Text = "目標電力(W)"
        '
        'Label_OBJ_W
        '
        Me.Label_OBJ_W.AutoSize = True
        Me.Label_OBJ_W.Location = New System.Drawing.Point(31, 18)
        Me.Label_OBJ_W.Name = "Label_OBJ_W"
        Me.Label_OBJ_W.Size = New System.Drawing.Size(0, 15)
        Me.Label_OBJ_W.TabIndex = 0
        '
        'GroupBox_IN_V
        '
        Me.GroupBox_IN_V.Controls.Add(Me.Label_IN_V)
        Me.GroupBox_IN_V.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_IN_V.Location = New System.Drawing.Point(20, 18)
        Me.GroupBox_IN_V.Name = "GroupBox_IN_V"
        Me.GroupBox_IN_V.Size = New System.Drawing.Size(90, 36)
        Me.GroupBox_IN_V.TabIndex = 0
        Me.GroupBox_IN_V.TabStop = False
        Me.GroupBox_IN_V.Text = "電圧(V)"
        '
        'Label_IN_V
        '
        Me.Label_IN_V.AutoSize = True
        Me.Label_IN_V.Location = New System.Drawing.Point(25, 18)
        Me.Label_IN_V.Name = "Label_IN_V"
        Me.Label_IN_V.Size = New System.Drawing.Size(0, 15)
        Me.Label_IN_V.TabIndex = 0
        '
        'pic_X
        '
        Me.pic_X.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pic_X.BackColor = System.Drawing.Color.Black
        Me.pic_X.Location = New System.Drawing.Point(-15, 261)
        Me.pic_X.Name = "pic_X"
        Me.pic_X.Size = New System.Drawing.Size(700, 24)
        Me.pic_X.TabIndex = 12
        Me.pic_X.TabStop = False
        '
        'pic_Y
        '
        Me.pic_Y.BackColor = System.Drawing.Color.Black
        Me.pic_Y.Location = New System.Drawing.Point(0, 28)
        Me.pic_Y.Name = "pic_Y"
        Me.pic_Y.Size = New System.Drawing.Size(140, 228)
        Me.pic_Y.TabIndex = 13
        Me.pic_Y.TabStop = False
        '
        'ファイルToolStripMenuItem
        '
        Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
        Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(68, 22)
        Me.ファイルToolStripMenuItem.Text = "ファイル"
        '
        '開くToolStripMenuItem
        '
        Me.開くToolStripMenuItem.Name = "開くToolStripMenuItem"
        Me.開くToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.開くToolStripMenuItem.Text = "開く"
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.保存ToolStripMenuItem.Text = "保存"
        '
        '終了ToolStripMenuItem
        '
        Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
        Me.終了ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.終了ToolStripMenuItem.Text = "終了"
        '
        '編集ToolStripMenuItem
        '
        Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
        Me.編集ToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.編集ToolStripMenuItem.Text = "編集"
        '
        'ツールToolStripMenuItem
        '
        Me.ツールToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.枠レンジ設定ToolStripMenuItem})
        Me.ツールToolStripMenuItem.Name = "ツールToolStripMenuItem"
        Me.ツールToolStripMenuItem.Size = New System.Drawing.Size(56, 22)
        '
        '枠レンジ設定ToolStripMenuItem
        '
        Me.枠レンジ設定ToolStripMenuItem.Name = "枠レンジ設定ToolStripMenuItem"
        Me.枠レンジ設定ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.枠レンジ設定ToolStripMenuItem.Text = "枠レンジ設定"
        '
        'GroupBox_RENZI
        '
        Me.GroupBox_RENZI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_RENZI.Controls.Add(Me.Button_RENZI_SAVE)
        Me.GroupBox_RENZI.Controls.Add(Me.GroupBox_Y3)
        Me.GroupBox_RENZI.Controls.Add(Me.GroupBox_Y2)
        Me.GroupBox_RENZI.Controls.Add(Me.GroupBox_Y1)
        Me.GroupBox_RENZI.Location = New System.Drawing.Point(386, 84)
        Me.GroupBox_RENZI.Name = "GroupBox_RENZI"
        Me.GroupBox_RENZI.Size = New System.Drawing.Size(296, 172)
        Me.GroupBox_RENZI.TabIndex = 16
        Me.GroupBox_RENZI.TabStop = False
        Me.GroupBox_RENZI.Text = "  間隔　最大値"
        '
        'Button_RENZI_SAVE
        '
        Me.Button_RENZI_SAVE.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button_RENZI_SAVE.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Button_RENZI_SAVE.Location = New System.Drawing.Point(211, 121)
        Me.Button_RENZI_SAVE.Name = "Button_RENZI_SAVE"
        Me.Button_RENZI_SAVE.Size = New System.Drawing.Size(75, 26)
        Me.Button_RENZI_SAVE.TabIndex = 5
        Me.Button_RENZI_SAVE.Text = "登録"
        Me.Button_RENZI_SAVE.UseVisualStyleBackColor = False
        '
        'GroupBox_Y3
        '
        Me.GroupBox_Y3.Controls.Add(Me.txt_Y31)
        Me.GroupBox_Y3.Controls.Add(Me.txt_Y30)
        Me.GroupBox_Y3.Location = New System.Drawing.Point(21, 107)
        Me.GroupBox_Y3.Name = "GroupBox_Y3"
        Me.GroupBox_Y3.Size = New System.Drawing.Size(160, 40)
        Me.GroupBox_Y3.TabIndex = 4
        Me.GroupBox_Y3.TabStop = False
        Me.GroupBox_Y3.Text = "充電電力"
        '
        'txt_Y31
        '
        Me.txt_Y31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_Y31.Location = New System.Drawing.Point(91, 13)
        Me.txt_Y31.Name = "txt_Y31"
        Me.txt_Y31.Size = New System.Drawing.Size(55, 24)
        Me.txt_Y31.TabIndex = 2
        Me.txt_Y31.Text = "500"
        Me.txt_Y31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Y30
        '
        Me.txt_Y30.Location = New System.Drawing.Point(10, 13)
        Me.txt_Y30.Name = "txt_Y30"
        Me.txt_Y30.Size = New System.Drawing.Size(55, 24)
        Me.txt_Y30.TabIndex = 1
        Me.txt_Y30.Text = "100"
        Me.txt_Y30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox_Y2
        '
        Me.GroupBox_Y2.Controls.Add(Me.txt_Y21)
        Me.GroupBox_Y2.Controls.Add(Me.txt_Y20)
        Me.GroupBox_Y2.Location = New System.Drawing.Point(21, 68)
        Me.GroupBox_Y2.Name = "GroupBox_Y2"
        Me.GroupBox_Y2.Size = New System.Drawing.Size(160, 40)
        Me.GroupBox_Y2.TabIndex = 3
        Me.GroupBox_Y2.TabStop = False
        Me.GroupBox_Y2.Text = "充電電圧"
        '
        'txt_Y21
        '
        Me.txt_Y21.Location = New System.Drawing.Point(91, 14)
        Me.txt_Y21.Name = "txt_Y21"
        Me.txt_Y21.Size = New System.Drawing.Size(55, 24)
        Me.txt_Y21.TabIndex = 2
        Me.txt_Y21.Text = "300"
        Me.txt_Y21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Y20
        '
        Me.txt_Y20.Location = New System.Drawing.Point(13, 14)
        Me.txt_Y20.Name = "txt_Y20"
        Me.txt_Y20.Size = New System.Drawing.Size(55, 24)
        Me.txt_Y20.TabIndex = 1
        Me.txt_Y20.Text = "100"
        Me.txt_Y20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox_Y1
        '
        Me.GroupBox_Y1.Controls.Add(Me.txt_Y11)
        Me.GroupBox_Y1.Controls.Add(Me.txt_Y10)
        Me.GroupBox_Y1.Location = New System.Drawing.Point(21, 22)
        Me.GroupBox_Y1.Name = "GroupBox_Y1"
        Me.GroupBox_Y1.Size = New System.Drawing.Size(160, 40)
        Me.GroupBox_Y1.TabIndex = 2
        Me.GroupBox_Y1.TabStop = False
        Me.GroupBox_Y1.Text = "発電電圧"
        '
        'txt_Y11
        '
        Me.txt_Y11.Location = New System.Drawing.Point(91, 15)
        Me.txt_Y11.Name = "txt_Y11"
        Me.txt_Y11.Size = New System.Drawing.Size(55, 24)
        Me.txt_Y11.TabIndex = 1
        Me.txt_Y11.Text = "800"
        Me.txt_Y11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Y10
        '
        Me.txt_Y10.Location = New System.Drawing.Point(13, 15)
        Me.txt_Y10.Name = "txt_Y10"
        Me.txt_Y10.Size = New System.Drawing.Size(55, 24)
        Me.txt_Y10.TabIndex = 0
        Me.txt_Y10.Text = "200"
        Me.txt_Y10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lab_DATE
        '
        Me.lab_DATE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_DATE.AutoSize = True
        Me.lab_DATE.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lab_DATE.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lab_DATE.Location = New System.Drawing.Point(806, 336)
        Me.lab_DATE.Name = "lab_DATE"
        Me.lab_DATE.Size = New System.Drawing.Size(193, 17)
        Me.lab_DATE.TabIndex = 17
        Me.lab_DATE.Text = "現在の日付と時刻を表示"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        '終了ToolStripMenuItem1
        '
        Me.終了ToolStripMenuItem1.Name = "終了ToolStripMenuItem1"
        Me.終了ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.終了ToolStripMenuItem1.Text = "終了"
        '
        'ファイルToolStripMenuItem1
        '
        Me.ファイルToolStripMenuItem1.Name = "ファイルToolStripMenuItem1"
        Me.ファイルToolStripMenuItem1.Size = New System.Drawing.Size(68, 22)
        Me.ファイルToolStripMenuItem1.Text = "ファイル"
        '
        '開くToolStripMenuItem1
        '
        Me.開くToolStripMenuItem1.Name = "開くToolStripMenuItem1"
        Me.開くToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.開くToolStripMenuItem1.Text = "開く"
        '
        '保存ToolStripMenuItem1
        '
        Me.保存ToolStripMenuItem1.Name = "保存ToolStripMenuItem1"
        Me.保存ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.保存ToolStripMenuItem1.Text = "保存"
        '
        'ファイルToolStripMenuItem2
        '
        Me.ファイルToolStripMenuItem2.Name = "ファイルToolStripMenuItem2"
        Me.ファイルToolStripMenuItem2.Size = New System.Drawing.Size(68, 22)
        Me.ファイルToolStripMenuItem2.Text = "ファイル"
        '
        '開くToolStripMenuItem2
        '
        Me.開くToolStripMenuItem2.Name = "開くToolStripMenuItem2"
        Me.開くToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.開くToolStripMenuItem2.Text = "開く"
        '
        '保存ToolStripMenuItem2
        '
        Me.保存ToolStripMenuItem2.Name = "保存ToolStripMenuItem2"
        Me.保存ToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.保存ToolStripMenuItem2.Text = "保存"
        '
        '終了ToolStripMenuItem2
        '
        Me.終了ToolStripMenuItem2.Name = "終了ToolStripMenuItem2"
        Me.終了ToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.終了ToolStripMenuItem2.Text = "終了"
        '
        '編集ToolStripMenuItem1
        '
        Me.編集ToolStripMenuItem1.Name = "編集ToolStripMenuItem1"
        Me.編集ToolStripMenuItem1.Size = New System.Drawing.Size(44, 22)
        Me.編集ToolStripMenuItem1.Text = "編集"
        '
        'ツールToolStripMenuItem1
        '
        Me.ツールToolStripMenuItem1.Name = "ツールToolStripMenuItem1"
        Me.ツールToolStripMenuItem1.Size = New System.Drawing.Size(56, 22)
        Me.ツールToolStripMenuItem1.Text = "ツール"
        '
        'ファイルToolStripMenuItem3
        '
        Me.ファイルToolStripMenuItem3.Name = "ファイルToolStripMenuItem3"
        Me.ファイルToolStripMenuItem3.Size = New System.Drawing.Size(68, 22)
        Me.ファイルToolStripMenuItem3.Text = "ファイル"
        '
        '開くToolStripMenuItem3
        '
        Me.開くToolStripMenuItem3.Name = "開くToolStripMenuItem3"
        Me.開くToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.開くToolStripMenuItem3.Text = "開く"
        '
        '保存ToolStripMenuItem3
        '
        Me.保存ToolStripMenuItem3.Name = "保存ToolStripMenuItem3"
        Me.保存ToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.保存ToolStripMenuItem3.Text = "保存"
        '
        '終了ToolStripMenuItem3
        '
        Me.終了ToolStripMenuItem3.Name = "終了ToolStripMenuItem3"
        Me.終了ToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.終了ToolStripMenuItem3.Text = "終了"
        '
        '編集ToolStripMenuItem2
        '
        Me.編集ToolStripMenuItem2.Name = "編集ToolStripMenuItem2"
        Me.編集ToolStripMenuItem2.Size = New System.Drawing.Size(44, 22)
        Me.編集ToolStripMenuItem2.Text = "編集"
        '
        'ツールToolStripMenuItem2
        '
        Me.ツールToolStripMenuItem2.Name = "ツールToolStripMenuItem2"
        Me.ツールToolStripMenuItem2.Size = New System.Drawing.Size(56, 22)
        Me.ツールToolStripMenuItem2.Text = "ツール"
        '
        '枠レンジ設定ToolStripMenuItem1
        '
        Me.枠レンジ設定ToolStripMenuItem1.Name = "枠レンジ設定ToolStripMenuItem1"
        Me.枠レンジ設定ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.枠レンジ設定ToolStripMenuItem1.Text = "枠レンジ設定"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.AutoScroll = True
        Me.ToolStripContainer1.ContentPanel.BackColor = System.Drawing.SystemColors.GrayText
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.txt_READ)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_UDP)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.but_auto)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_OUT)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_SET)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_ComList)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.pic_X)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.lab_DATE)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_RENZI)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.pic_Y)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_IN)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_RS)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.pic_VIEW)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.but_QUIT)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1004, 451)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanel.BackColor = System.Drawing.SystemColors.GrayText
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1004, 451)
        Me.ToolStripContainer1.TabIndex = 20
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        Me.ToolStripContainer1.TopToolStripPanelVisible = False
        '
        'txt_READ
        '
        Me.txt_READ.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.txt_READ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt_READ.Location = New System.Drawing.Point(666, 295)
        Me.txt_READ.Name = "txt_READ"
        Me.txt_READ.Size = New System.Drawing.Size(119, 24)
        Me.txt_READ.TabIndex = 27
        Me.txt_READ.Text = "受信データ"
        '
        'GroupBox_UDP
        '
        Me.GroupBox_UDP.Controls.Add(Me.Button_UDP_QUIT)
        Me.GroupBox_UDP.Controls.Add(Me.GroupBox_PO)
        Me.GroupBox_UDP.Controls.Add(Me.GroupBox_H)
        Me.GroupBox_UDP.Location = New System.Drawing.Point(370, 84)
        Me.GroupBox_UDP.Name = "GroupBox_UDP"
        Me.GroupBox_UDP.Size = New System.Drawing.Size(176, 160)
        Me.GroupBox_UDP.TabIndex = 26
        Me.GroupBox_UDP.TabStop = False
        Me.GroupBox_UDP.Text = "UDP/IP 設定"
        '
        'Button_UDP_QUIT
        '
        Me.Button_UDP_QUIT.Location = New System.Drawing.Point(93, 130)
        Me.Button_UDP_QUIT.Name = "Button_UDP_QUIT"
        Me.Button_UDP_QUIT.Size = New System.Drawing.Size(60, 24)
        Me.Button_UDP_QUIT.TabIndex = 4
        Me.Button_UDP_QUIT.Text = "終了"
        Me.Button_UDP_QUIT.UseVisualStyleBackColor = True
        '
        'GroupBox_PO
        '
        Me.GroupBox_PO.Controls.Add(Me.txt_PORT)
        Me.GroupBox_PO.Location = New System.Drawing.Point(17, 73)
        Me.GroupBox_PO.Name = "GroupBox_PO"
        Me.GroupBox_PO.Size = New System.Drawing.Size(136, 50)
        Me.GroupBox_PO.TabIndex = 3
        Me.GroupBox_PO.TabStop = False
        Me.GroupBox_PO.Text = "ポート"
        '
        'txt_PORT
        '
        Me.txt_PORT.Location = New System.Drawing.Point(11, 20)
        Me.txt_PORT.Name = "txt_PORT"
        Me.txt_PORT.Size = New System.Drawing.Size(125, 24)
        Me.txt_PORT.TabIndex = 2
        Me.txt_PORT.Text = "9705"
        '
        'GroupBox_H
        '
        Me.GroupBox_H.Controls.Add(Me.txt_HOST)
        Me.GroupBox_H.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox_H.Name = "GroupBox_H"
        Me.GroupBox_H.Size = New System.Drawing.Size(143, 48)
        Me.GroupBox_H.TabIndex = 2
        Me.GroupBox_H.TabStop = False
        Me.GroupBox_H.Text = "ホスト"
        '
        'txt_HOST
        '
        Me.txt_HOST.Location = New System.Drawing.Point(6, 18)
        Me.txt_HOST.Name = "txt_HOST"
        Me.txt_HOST.Size = New System.Drawing.Size(119, 24)
        Me.txt_HOST.TabIndex = 1
        Me.txt_HOST.Text = "203.0.113.6"
        '
        'but_auto
        '
        Me.but_auto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.but_auto.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.but_auto.Location = New System.Drawing.Point(804, 307)
        Me.but_auto.Name = "but_auto"
        Me.but_auto.Size = New System.Drawing.Size(95, 25)
        Me.but_auto.TabIndex = 0
        Me.but_auto.Text = "待機中"
        Me.but_auto.UseVisualStyleBackColor = False
        '
        'GroupBox_OUT
        '
        Me.GroupBox_OUT.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GroupBox_OUT.Controls.Add(Me.GroupBox_OUT_V)
        Me.GroupBox_OUT.Controls.Add(Me.GroupBox_OUT_I)
        Me.GroupBox_OUT.Controls.Add(Me.GroupBox_OUT_W)
        Me.GroupBox_OUT.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_OUT.Location = New System.Drawing.Point(642, 355)
        Me.GroupBox_OUT.Name = "GroupBox_OUT"
        Me.GroupBox_OUT.Size = New System.Drawing.Size(320, 60)
        Me.GroupBox_OUT.TabIndex = 23
        Me.GroupBox_OUT.TabStop = False
        Me.GroupBox_OUT.Text = "OUTPUT"
        '
        'GroupBox_OUT_V
        '
        Me.GroupBox_OUT_V.Controls.Add(Me.Label_OUT_V)
        Me.GroupBox_OUT_V.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_OUT_V.Location = New System.Drawing.Point(10, 18)
        Me.GroupBox_OUT_V.Name = "GroupBox_OUT_V"
        Me.GroupBox_OUT_V.Size = New System.Drawing.Size(90, 36)
        Me.GroupBox_OUT_V.TabIndex = 15
        Me.GroupBox_OUT_V.TabStop = False
        Me.GroupBox_OUT_V.Text = "電圧(V)"
        '
        'Label_OUT_V
        '
        Me.Label_OUT_V.AutoSize = True
        Me.Label_OUT_V.Location = New System.Drawing.Point(25, 18)
        Me.Label_OUT_V.Name = "Label_OUT_V"
        Me.Label_OUT_V.Size = New System.Drawing.Size(0, 15)
        Me.Label_OUT_V.TabIndex = 0
        '
        'GroupBox_OUT_I
        '
        Me.GroupBox_OUT_I.Controls.Add(Me.Label_OUT_I)
        Me.GroupBox_OUT_I.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_OUT_I.Location = New System.Drawing.Point(110, 18)
        Me.GroupBox_OUT_I.Name = "GroupBox_OUT_I"
        Me.GroupBox_OUT_I.Size = New System.Drawing.Size(90, 36)
        Me.GroupBox_OUT_I.TabIndex = 14
        Me.GroupBox_OUT_I.TabStop = False
        Me.GroupBox_OUT_I.Text = "電流(A)"
        '
        'Label_OUT_I
        '
        Me.Label_OUT_I.AutoSize = True
        Me.Label_OUT_I.Location = New System.Drawing.Point(22, 18)
        Me.Label_OUT_I.Name = "Label_OUT_I"
        Me.Label_OUT_I.Size = New System.Drawing.Size(0, 15)
        Me.Label_OUT_I.TabIndex = 0
        '
        'GroupBox_OUT_W
        '
        Me.GroupBox_OUT_W.Controls.Add(Me.Label_OUT_W)
        Me.GroupBox_OUT_W.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_OUT_W.Location = New System.Drawing.Point(210, 18)
        Me.GroupBox_OUT_W.Name = "GroupBox_OUT_W"
        Me.GroupBox_OUT_W.Size = New System.Drawing.Size(90, 36)
        Me.GroupBox_OUT_W.TabIndex = 13
        Me.GroupBox_OUT_W.TabStop = False
        Me.GroupBox_OUT_W.Text = "電力(W)"
        '
        'Label_OUT_W
        '
        Me.Label_OUT_W.AutoSize = True
        Me.Label_OUT_W.Location = New System.Drawing.Point(22, 18)
        Me.Label_OUT_W.Name = "Label_OUT_W"
        Me.Label_OUT_W.Size = New System.Drawing.Size(0, 15)
        Me.Label_OUT_W.TabIndex = 0
        '
        'GroupBox_SET
        '
        Me.GroupBox_SET.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_SET.Controls.Add(Me.GroupBox_SET_W)
        Me.GroupBox_SET.Controls.Add(Me.GroupBox_SET_V)
        Me.GroupBox_SET.Controls.Add(Me.GroupBox_DIP_SW)
        Me.GroupBox_SET.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_SET.Location = New System.Drawing.Point(350, 289)
        Me.GroupBox_SET.Name = "GroupBox_SET"
        Me.GroupBox_SET.Size = New System.Drawing.Size(305, 60)
        Me.GroupBox_SET.TabIndex = 22
        Me.GroupBox_SET.TabStop = False
        Me.GroupBox_SET.Text = "設定"
        '
        'GroupBox_SET_W
        '
        Me.GroupBox_SET_W.Controls.Add(Me.Label_SET_W)
        Me.GroupBox_SET_W.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_SET_W.Location = New System.Drawing.Point(195, 18)
        Me.GroupBox_SET_W.Name = "GroupBox_SET_W"
        Me.GroupBox_SET_W.Size = New System.Drawing.Size(88, 36)
        Me.GroupBox_SET_W.TabIndex = 15
        Me.GroupBox_SET_W.TabStop = False
        Me.GroupBox_SET_W.Text = "電力(W)"
        '
        'Label_SET_W
        '
        Me.Label_SET_W.AutoSize = True
        Me.Label_SET_W.Location = New System.Drawing.Point(25, 18)
        Me.Label_SET_W.Name = "Label_SET_W"
        Me.Label_SET_W.Size = New System.Drawing.Size(0, 15)
        Me.Label_SET_W.TabIndex = 0
        '
        'GroupBox_SET_V
        '
        Me.GroupBox_SET_V.Controls.Add(Me.Label_SET_V)
        Me.GroupBox_SET_V.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_SET_V.Location = New System.Drawing.Point(98, 18)
        Me.GroupBox_SET_V.Name = "GroupBox_SET_V"
        Me.GroupBox_SET_V.Size = New System.Drawing.Size(86, 36)
        Me.GroupBox_SET_V.TabIndex = 14
        Me.GroupBox_SET_V.TabStop = False
        Me.GroupBox_SET_V.Text = "電圧(V)"
        '
        'Label_SET_V
        '
        Me.Label_SET_V.AutoSize = True
        Me.Label_SET_V.Location = New System.Drawing.Point(25, 18)
        Me.Label_SET_V.Name = "Label_SET_V"
        Me.Label_SET_V.Size = New System.Drawing.Size(0, 15)
        Me.Label_SET_V.TabIndex = 0
        '
        'GroupBox_DIP_SW
        '
        Me.GroupBox_DIP_SW.Controls.Add(Me.GroupBox2)
        Me.GroupBox_DIP_SW.Controls.Add(Me.Label_DIP_SW)
        Me.GroupBox_DIP_SW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox_DIP_SW.Location = New System.Drawing.Point(11, 18)
        Me.GroupBox_DIP_SW.Name = "GroupBox_DIP_SW"
        Me.GroupBox_DIP_SW.Size = New System.Drawing.Size(57, 36)
        Me.GroupBox_DIP_SW.TabIndex = 10
        Me.GroupBox_DIP_SW.TabStop = False
        Me.GroupBox_DIP_SW.Text = "SW"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(443, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(71, 45)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Label_DIP_SW
        '
        Me.Label_DIP_SW.AutoSize = True
        Me.Label_DIP_SW.Location = New System.Drawing.Point(17, 18)
        Me.Label_DIP_SW.Name = "Label_DIP_SW"
        Me.Label_DIP_SW.Size = New System.Drawing.Size(0, 15)
        Me.Label_DIP_SW.TabIndex = 0
        '
        'GroupBox_ComList
        '
        Me.GroupBox_ComList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_ComList.Controls.Add(Me.but_LIST_QUIT)
        Me.GroupBox_ComList.Controls.Add(Me.List_COM)
        Me.GroupBox_ComList.Location = New System.Drawing.Point(165, 94)
        Me.GroupBox_ComList.Name = "GroupBox_ComList"
        Me.GroupBox_ComList.Size = New System.Drawing.Size(215, 138)
        Me.GroupBox_ComList.TabIndex = 21
        Me.GroupBox_ComList.TabStop = False
        Me.GroupBox_ComList.Text = "シリアル ポートの一覧"
        '
        'but_LIST_QUIT
        '
        Me.but_LIST_QUIT.Location = New System.Drawing.Point(124, 107)
        Me.but_LIST_QUIT.Name = "but_LIST_QUIT"
        Me.but_LIST_QUIT.Size = New System.Drawing.Size(75, 23)
        Me.but_LIST_QUIT.TabIndex = 1
        Me.but_LIST_QUIT.Text = "表示終了"
        Me.but_LIST_QUIT.UseVisualStyleBackColor = True
        '
        'List_COM
        '
        Me.List_COM.FormattingEnabled = True
        Me.List_COM.ItemHeight = 16
        Me.List_COM.Location = New System.Drawing.Point(16, 30)
        Me.List_COM.Name = "List_COM"
        Me.List_COM.Size = New System.Drawing.Size(183, 68)
        Me.List_COM.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton3, Me.ToolStripDropDownButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(299, 30)
        Me.ToolStrip1.TabIndex = 20
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.BackColor = System.Drawing.SystemColors.GrayText
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くToolStripMenuItem4, Me.保存ToolStripMenuItem4, Me.終了ToolStripMenuItem4})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(83, 27)
        Me.ToolStripDropDownButton1.Text = "ファイル"
        '
        '開くToolStripMenuItem4
        '
        Me.開くToolStripMenuItem4.BackColor = System.Drawing.SystemColors.Control
        Me.開くToolStripMenuItem4.Name = "開くToolStripMenuItem4"
        Me.開くToolStripMenuItem4.Size = New System.Drawing.Size(152, 28)
        Me.開くToolStripMenuItem4.Text = "開く"
        '
        '保存ToolStripMenuItem4
        '
        Me.保存ToolStripMenuItem4.BackColor = System.Drawing.SystemColors.Control
        Me.保存ToolStripMenuItem4.Name = "保存ToolStripMenuItem4"
        Me.保存ToolStripMenuItem4.Size = New System.Drawing.Size(152, 28)
        Me.保存ToolStripMenuItem4.Text = "保存"
        '
        '終了ToolStripMenuItem4
        '
        Me.終了ToolStripMenuItem4.Name = "終了ToolStripMenuItem4"
        Me.終了ToolStripMenuItem4.Size = New System.Drawing.Size(152, 28)
        Me.終了ToolStripMenuItem4.Text = "終了"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SKYGB501ToolStripMenuItem, Me.SKYGB302ToolStripMenuItem, Me.SKYGB102ToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(53, 27)
        Me.ToolStripDropDownButton2.Text = "機種"
        '
        'SKYGB501ToolStripMenuItem
        '
        Me.SKYGB501ToolStripMenuItem.Name = "SKYGB501ToolStripMenuItem"
        Me.SKYGB501ToolStripMenuItem.Size = New System.Drawing.Size(163, 28)
        Me.SKYGB501ToolStripMenuItem.Text = "SKY-GB501"
        '
        'SKYGB302ToolStripMenuItem
        '
        Me.SKYGB302ToolStripMenuItem.Name = "SKYGB302ToolStripMenuItem"
        Me.SKYGB302ToolStripMenuItem.Size = New System.Drawing.Size(163, 28)
        Me.SKYGB302ToolStripMenuItem.Text = "SKY-GB302"
        '
        'SKYGB102ToolStripMenuItem
        '
        Me.SKYGB102ToolStripMenuItem.Name = "SKYGB102ToolStripMenuItem"
        Me.SKYGB102ToolStripMenuItem.Size = New System.Drawing.Size(163, 28)
        Me.SKYGB102ToolStripMenuItem.Text = "SKY-GB102"
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.枠レンジ設定ToolStripMenuItem2, Me.自動保存ToolStripMenuItem, Me.デモ調整モードToolStripMenuItem})
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(68, 27)
        Me.ToolStripDropDownButton3.Text = "ツール"
        '
        '枠レンジ設定ToolStripMenuItem2
        '
        Me.枠レンジ設定ToolStripMenuItem2.Name = "枠レンジ設定ToolStripMenuItem2"
        Me.枠レンジ設定ToolStripMenuItem2.Size = New System.Drawing.Size(185, 28)
        Me.枠レンジ設定ToolStripMenuItem2.Text = "枠レンジ設定"
        '
        '自動保存ToolStripMenuItem
        '
        Me.自動保存ToolStripMenuItem.Name = "自動保存ToolStripMenuItem"
        Me.自動保存ToolStripMenuItem.Size = New System.Drawing.Size(185, 28)
        Me.自動保存ToolStripMenuItem.Text = "自動保存"
        '
        'デモ調整モードToolStripMenuItem
        '
        Me.デモ調整モードToolStripMenuItem.AutoSize = False
        Me.デモ調整モードToolStripMenuItem.Name = "デモ調整モードToolStripMenuItem"
        Me.デモ調整モードToolStripMenuItem.Size = New System.Drawing.Size(185, 28)
        Me.デモ調整モードToolStripMenuItem.Text = "デモ調整モード"
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ToolStripDropDownButton4.Image = CType(resources.GetObject("ToolStripDropDownButton4.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Size = New System.Drawing.Size(83, 27)
        Me.ToolStripDropDownButton4.Text = "入力切替"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RS232Cを使用ToolStripMenuItem, Me.シリアルポートの一覧ToolStripMenuItem1})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(137, 28)
        Me.ToolStripMenuItem2.Text = "RS232C"
        '
        'RS232Cを使用ToolStripMenuItem
        '
        Me.RS232Cを使用ToolStripMenuItem.Name = "RS232Cを使用ToolStripMenuItem"
        Me.RS232Cを使用ToolStripMenuItem.Size = New System.Drawing.Size(235, 28)
        Me.RS232Cを使用ToolStripMenuItem.Text = "RS232Cを使用"
        '
        'シリアルポートの一覧ToolStripMenuItem1
        '
        Me.シリアルポートの一覧ToolStripMenuItem1.Name = "シリアルポートの一覧ToolStripMenuItem1"
        Me.シリアルポートの一覧ToolStripMenuItem1.Size = New System.Drawing.Size(235, 28)
        Me.シリアルポートの一覧ToolStripMenuItem1.Text = "シリアル ポートの一覧"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(137, 28)
        Me.ToolStripMenuItem3.Text = "UDP/IP"
        '
        'Timer2
        '
        Me.Timer2.Interval = 20
        '
        'Moniter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(1004, 451)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MinimizeBox = False
        Me.Name = "Moniter"
        Me.ShowInTaskbar = False
        Me.Text = "ObraLor　(Contoso Power)"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CType(Me.pic_VIEW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_RS.ResumeLayout(False)
        Me.GroupBox_RS.PerformLayout()
        Me.GroupBox_IN.ResumeLayout(False)
        Me.GroupBox_IN_W.ResumeLayout(False)
        Me.GroupBox_IN_W.PerformLayout()
        Me.GroupBox_IN_I.ResumeLayout(False)
        Me.GroupBox_IN_I.PerformLayout()
        Me.GroupBox_RPM.ResumeLayout(False)
        Me.GroupBox_RPM.PerformLayout()
        Me.GroupBox_OBJ_W.ResumeLayout(False)
        Me.GroupBox_OBJ_W.PerformLayout()
        Me.GroupBox_IN_V.ResumeLayout(False)
        Me.GroupBox_IN_V.PerformLayout()
        CType(Me.pic_X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_RENZI.ResumeLayout(False)
        Me.GroupBox_Y3.ResumeLayout(False)
        Me.GroupBox_Y3.PerformLayout()
        Me.GroupBox_Y2.ResumeLayout(False)
        Me.GroupBox_Y2.PerformLayout()
        Me.GroupBox_Y1.ResumeLayout(False)
        Me.GroupBox_Y1.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.GroupBox_UDP.ResumeLayout(False)
        Me.GroupBox_PO.ResumeLayout(False)
        Me.GroupBox_PO.PerformLayout()
        Me.GroupBox_H.ResumeLayout(False)
        Me.GroupBox_H.PerformLayout()
        Me.GroupBox_OUT.ResumeLayout(False)
        Me.GroupBox_OUT_V.ResumeLayout(False)
        Me.GroupBox_OUT_V.PerformLayout()
        Me.GroupBox_OUT_I.ResumeLayout(False)
        Me.GroupBox_OUT_I.PerformLayout()
        Me.GroupBox_OUT_W.ResumeLayout(False)
        Me.GroupBox_OUT_W.PerformLayout()
        Me.GroupBox_SET.ResumeLayout(False)
        Me.GroupBox_SET_W.ResumeLayout(False)
        Me.GroupBox_SET_W.PerformLayout()
        Me.GroupBox_SET_V.ResumeLayout(False)
        Me.GroupBox_SET_V.PerformLayout()
        Me.GroupBox_DIP_SW.ResumeLayout(False)
        Me.GroupBox_DIP_SW.PerformLayout()
        Me.GroupBox_ComList.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
