<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Moniter
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Moniter))
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.but_QUIT = New System.Windows.Forms.Button()
        Me.pic_VIEW = New System.Windows.Forms.PictureBox()
        Me.GroupBox_RS = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.txt_COM_NA = New System.Windows.Forms.TextBox()
        Me.but_READ = New System.Windows.Forms.Button()
        Me.GroupBox_DIP_SW = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label_DIP_SW = New System.Windows.Forms.Label()
        Me.GroupBox_MES = New System.Windows.Forms.GroupBox()
        Me.GroupBox_SET_W = New System.Windows.Forms.GroupBox()
        Me.Label_SET_W = New System.Windows.Forms.Label()
        Me.GroupBox_SET_V = New System.Windows.Forms.GroupBox()
        Me.Label_SET_V = New System.Windows.Forms.Label()
        Me.GroupBox_BAT_W = New System.Windows.Forms.GroupBox()
        Me.Label_BAT_W = New System.Windows.Forms.Label()
        Me.GroupBox_BAT_I = New System.Windows.Forms.GroupBox()
        Me.Label_BAT_I = New System.Windows.Forms.Label()
        Me.GroupBox_BAT_V = New System.Windows.Forms.GroupBox()
        Me.Label_BAT_V = New System.Windows.Forms.Label()
        Me.GroupBox_GEN_W = New System.Windows.Forms.GroupBox()
        Me.Label_GEN_W = New System.Windows.Forms.Label()
        Me.GroupBox_GEN_V = New System.Windows.Forms.GroupBox()
        Me.Label_GEN_V = New System.Windows.Forms.Label()
        Me.but_auto = New System.Windows.Forms.Button()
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
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.GroupBox_ComList = New System.Windows.Forms.GroupBox()
        Me.but_ComList = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.開くToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.枠レンジ設定ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.自動保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.デモ調整モードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.シリアルポートの一覧ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.pic_VIEW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_RS.SuspendLayout()
        Me.GroupBox_DIP_SW.SuspendLayout()
        Me.GroupBox_MES.SuspendLayout()
        Me.GroupBox_SET_W.SuspendLayout()
        Me.GroupBox_SET_V.SuspendLayout()
        Me.GroupBox_BAT_W.SuspendLayout()
        Me.GroupBox_BAT_I.SuspendLayout()
        Me.GroupBox_BAT_V.SuspendLayout()
        Me.GroupBox_GEN_W.SuspendLayout()
        Me.GroupBox_GEN_V.SuspendLayout()
        CType(Me.pic_X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_RENZI.SuspendLayout()
        Me.GroupBox_Y3.SuspendLayout()
        Me.GroupBox_Y2.SuspendLayout()
        Me.GroupBox_Y1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.GroupBox_ComList.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerialPort
        '
        Me.SerialPort.PortName = "COM3"
        Me.SerialPort.ReadBufferSize = 16
        Me.SerialPort.RtsEnable = True
        Me.SerialPort.WriteBufferSize = 16
        '
        'but_QUIT
        '
        Me.but_QUIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.but_QUIT.Location = New System.Drawing.Point(760, 351)
        Me.but_QUIT.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.but_QUIT.Name = "but_QUIT"
        Me.but_QUIT.Size = New System.Drawing.Size(68, 25)
        Me.but_QUIT.TabIndex = 0
        Me.but_QUIT.Text = "終了"
        Me.but_QUIT.UseVisualStyleBackColor = True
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
        Me.GroupBox_RS.Controls.Add(Me.TextBox2)
        Me.GroupBox_RS.Controls.Add(Me.txt_COM_NA)
        Me.GroupBox_RS.Controls.Add(Me.but_READ)
        Me.GroupBox_RS.Location = New System.Drawing.Point(5, 335)
        Me.GroupBox_RS.Name = "GroupBox_RS"
        Me.GroupBox_RS.Size = New System.Drawing.Size(414, 55)
        Me.GroupBox_RS.TabIndex = 8
        Me.GroupBox_RS.TabStop = False
        Me.GroupBox_RS.Text = "RS232C"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(186, 23)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(92, 20)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "受信データ"
        '
        'txt_COM_NA
        '
        Me.txt_COM_NA.Location = New System.Drawing.Point(6, 23)
        Me.txt_COM_NA.Name = "txt_COM_NA"
        Me.txt_COM_NA.Size = New System.Drawing.Size(61, 20)
        Me.txt_COM_NA.TabIndex = 10
        Me.txt_COM_NA.Text = "COM1"
        '
        'but_READ
        '
        Me.but_READ.Location = New System.Drawing.Point(73, 23)
        Me.but_READ.Name = "but_READ"
        Me.but_READ.Size = New System.Drawing.Size(96, 24)
        Me.but_READ.TabIndex = 8
        Me.but_READ.Text = "受信開始"
        Me.but_READ.UseVisualStyleBackColor = True
        '
        'GroupBox_DIP_SW
        '
        Me.GroupBox_DIP_SW.Controls.Add(Me.GroupBox2)
        Me.GroupBox_DIP_SW.Controls.Add(Me.Label_DIP_SW)
        Me.GroupBox_DIP_SW.Location = New System.Drawing.Point(563, 23)
        Me.GroupBox_DIP_SW.Name = "GroupBox_DIP_SW"
        Me.GroupBox_DIP_SW.Size = New System.Drawing.Size(81, 45)
        Me.GroupBox_DIP_SW.TabIndex = 9
        Me.GroupBox_DIP_SW.TabStop = False
        Me.GroupBox_DIP_SW.Text = "DIP_SW"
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
        Me.Label_DIP_SW.Location = New System.Drawing.Point(23, 20)
        Me.Label_DIP_SW.Name = "Label_DIP_SW"
        Me.Label_DIP_SW.Size = New System.Drawing.Size(23, 13)
        Me.Label_DIP_SW.TabIndex = 0
        Me.Label_DIP_SW.Text = "00"
        '
        'GroupBox_MES
        '
        Me.GroupBox_MES.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_MES.BackColor = System.Drawing.SystemColors.ControlDark
        Me.GroupBox_MES.Controls.Add(Me.GroupBox_SET_W)
        Me.GroupBox_MES.Controls.Add(Me.GroupBox_DIP_SW)
        Me.GroupBox_MES.Controls.Add(Me.GroupBox_SET_V)
        Me.GroupBox_MES.Controls.Add(Me.GroupBox_BAT_W)
        Me.GroupBox_MES.Controls.Add(Me.GroupBox_BAT_I)
        Me.GroupBox_MES.Controls.Add(Me.GroupBox_BAT_V)
        Me.GroupBox_MES.Controls.Add(Me.GroupBox_GEN_W)
        Me.GroupBox_MES.Controls.Add(Me.GroupBox_GEN_V)
        Me.GroupBox_MES.Location = New System.Drawing.Point(5, 396)
        Me.GroupBox_MES.Name = "GroupBox_MES"
        Me.GroupBox_MES.Size = New System.Drawing.Size(866, 80)
        Me.GroupBox_MES.TabIndex = 10
        Me.GroupBox_MES.TabStop = False
        Me.GroupBox_MES.Text = "測定データ"
        '
        'GroupBox_SET_W
        '
        Me.GroupBox_SET_W.Controls.Add(Me.Label_SET_W)
        Me.GroupBox_SET_W.Location = New System.Drawing.Point(742, 23)
        Me.GroupBox_SET_W.Name = "GroupBox_SET_W"
        Me.GroupBox_SET_W.Size = New System.Drawing.Size(88, 45)
        Me.GroupBox_SET_W.TabIndex = 14
        Me.GroupBox_SET_W.TabStop = False
        Me.GroupBox_SET_W.Text = "定格(W)"
        '
        'Label_SET_W
        '
        Me.Label_SET_W.AutoSize = True
        Me.Label_SET_W.Location = New System.Drawing.Point(17, 20)
        Me.Label_SET_W.Name = "Label_SET_W"
        Me.Label_SET_W.Size = New System.Drawing.Size(43, 13)
        Me.Label_SET_W.TabIndex = 0
        Me.Label_SET_W.Text = "   (W)"
        '
        'GroupBox_SET_V
        '
        Me.GroupBox_SET_V.Controls.Add(Me.Label_SET_V)
        Me.GroupBox_SET_V.Location = New System.Drawing.Point(650, 23)
        Me.GroupBox_SET_V.Name = "GroupBox_SET_V"
        Me.GroupBox_SET_V.Size = New System.Drawing.Size(86, 45)
        Me.GroupBox_SET_V.TabIndex = 13
        Me.GroupBox_SET_V.TabStop = False
        Me.GroupBox_SET_V.Text = "定格(V)"
        '
        'Label_SET_V
        '
        Me.Label_SET_V.AutoSize = True
        Me.Label_SET_V.Location = New System.Drawing.Point(19, 20)
        Me.Label_SET_V.Name = "Label_SET_V"
        Me.Label_SET_V.Size = New System.Drawing.Size(41, 13)
        Me.Label_SET_V.TabIndex = 0
        Me.Label_SET_V.Text = "   (V)"
        '
        'GroupBox_BAT_W
        '
        Me.GroupBox_BAT_W.Controls.Add(Me.Label_BAT_W)
        Me.GroupBox_BAT_W.Location = New System.Drawing.Point(443, 23)
        Me.GroupBox_BAT_W.Name = "GroupBox_BAT_W"
        Me.GroupBox_BAT_W.Size = New System.Drawing.Size(90, 45)
        Me.GroupBox_BAT_W.TabIndex = 12
        Me.GroupBox_BAT_W.TabStop = False
        Me.GroupBox_BAT_W.Text = "充電(W)"
        '
        'Label_BAT_W
        '
        Me.Label_BAT_W.AutoSize = True
        Me.Label_BAT_W.Location = New System.Drawing.Point(22, 20)
        Me.Label_BAT_W.Name = "Label_BAT_W"
        Me.Label_BAT_W.Size = New System.Drawing.Size(43, 13)
        Me.Label_BAT_W.TabIndex = 0
        Me.Label_BAT_W.Text = "   (W)"
        '
        'GroupBox_BAT_I
        '
        Me.GroupBox_BAT_I.Controls.Add(Me.Label_BAT_I)
        Me.GroupBox_BAT_I.Location = New System.Drawing.Point(358, 23)
        Me.GroupBox_BAT_I.Name = "GroupBox_BAT_I"
        Me.GroupBox_BAT_I.Size = New System.Drawing.Size(79, 45)
        Me.GroupBox_BAT_I.TabIndex = 11
        Me.GroupBox_BAT_I.TabStop = False
        Me.GroupBox_BAT_I.Text = "充電(I)"
        '
        'Label_BAT_I
        '
        Me.Label_BAT_I.AutoSize = True
        Me.Label_BAT_I.Location = New System.Drawing.Point(6, 20)
        Me.Label_BAT_I.Name = "Label_BAT_I"
        Me.Label_BAT_I.Size = New System.Drawing.Size(41, 13)
        Me.Label_BAT_I.TabIndex = 0
        Me.Label_BAT_I.Text = "   (A)"
        '
        'GroupBox_BAT_V
        '
        Me.GroupBox_BAT_V.Controls.Add(Me.Label_BAT_V)
        Me.GroupBox_BAT_V.Location = New System.Drawing.Point(263, 23)
        Me.GroupBox_BAT_V.Name = "GroupBox_BAT_V"
        Me.GroupBox_BAT_V.Size = New System.Drawing.Size(89, 45)
        Me.GroupBox_BAT_V.TabIndex = 10
        Me.GroupBox_BAT_V.TabStop = False
        Me.GroupBox_BAT_V.Text = "充電(V)"
        '
        'Label_BAT_V
        '
        Me.Label_BAT_V.AutoSize = True
        Me.Label_BAT_V.Location = New System.Drawing.Point(15, 20)
        Me.Label_BAT_V.Name = "Label_BAT_V"
        Me.Label_BAT_V.Size = New System.Drawing.Size(56, 13)
        Me.Label_BAT_V.TabIndex = 0
        Me.Label_BAT_V.Text = "　　　(V)"
        '
        'GroupBox_GEN_W
        '
        Me.GroupBox_GEN_W.Controls.Add(Me.Label_GEN_W)
        Me.GroupBox_GEN_W.Location = New System.Drawing.Point(113, 23)
        Me.GroupBox_GEN_W.Name = "GroupBox_GEN_W"
        Me.GroupBox_GEN_W.Size = New System.Drawing.Size(121, 45)
        Me.GroupBox_GEN_W.TabIndex = 1
        Me.GroupBox_GEN_W.TabStop = False
        Me.GroupBox_GEN_W.Text = "目標電力(W)"
        '
        'Label_GEN_W
        '
        Me.Label_GEN_W.AutoSize = True
        Me.Label_GEN_W.Location = New System.Drawing.Point(31, 20)
        Me.Label_GEN_W.Name = "Label_GEN_W"
        Me.Label_GEN_W.Size = New System.Drawing.Size(43, 13)
        Me.Label_GEN_W.TabIndex = 0
        Me.Label_GEN_W.Text = "   (W)"
        '
        'GroupBox_GEN_V
        '
        Me.GroupBox_GEN_V.Controls.Add(Me.Label_GEN_V)
        Me.GroupBox_GEN_V.Location = New System.Drawing.Point(20, 23)
        Me.GroupBox_GEN_V.Name = "GroupBox_GEN_V"
        Me.GroupBox_GEN_V.Size = New System.Drawing.Size(87, 45)
        Me.GroupBox_GEN_V.TabIndex = 0
        Me.GroupBox_GEN_V.TabStop = False
        Me.GroupBox_GEN_V.Text = "発電(V)"
        '
        'Label_GEN_V
        '
        Me.Label_GEN_V.AutoSize = True
        Me.Label_GEN_V.Location = New System.Drawing.Point(15, 20)
        Me.Label_GEN_V.Name = "Label_GEN_V"
        Me.Label_GEN_V.Size = New System.Drawing.Size(41, 13)
        Me.Label_GEN_V.TabIndex = 0
        Me.Label_GEN_V.Text = "   (V)"
        '
        'but_auto
        '
        Me.but_auto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.but_auto.Location = New System.Drawing.Point(489, 351)
        Me.but_auto.Name = "but_auto"
        Me.but_auto.Size = New System.Drawing.Size(95, 25)
        Me.but_auto.TabIndex = 11
        Me.but_auto.Text = "測定中"
        Me.but_auto.UseVisualStyleBackColor = True
        '
        'pic_X
        '
        Me.pic_X.BackColor = System.Drawing.Color.Black
        Me.pic_X.Location = New System.Drawing.Point(0, 267)
        Me.pic_X.Name = "pic_X"
        Me.pic_X.Size = New System.Drawing.Size(700, 24)
        Me.pic_X.TabIndex = 12
        Me.pic_X.TabStop = False
        '
        'pic_Y
        '
        Me.pic_Y.BackColor = System.Drawing.Color.Black
        Me.pic_Y.Location = New System.Drawing.Point(0, 26)
        Me.pic_Y.Name = "pic_Y"
        Me.pic_Y.Size = New System.Drawing.Size(135, 235)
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
        Me.ツールToolStripMenuItem.Text = "ツール"
        '
        '枠レンジ設定ToolStripMenuItem
        '
        Me.枠レンジ設定ToolStripMenuItem.Name = "枠レンジ設定ToolStripMenuItem"
        Me.枠レンジ設定ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.枠レンジ設定ToolStripMenuItem.Text = "枠レンジ設定"
        '
        'GroupBox_RENZI
        '
        Me.GroupBox_RENZI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_RENZI.Controls.Add(Me.Button_RENZI_SAVE)
        Me.GroupBox_RENZI.Controls.Add(Me.GroupBox_Y3)
        Me.GroupBox_RENZI.Controls.Add(Me.GroupBox_Y2)
        Me.GroupBox_RENZI.Controls.Add(Me.GroupBox_Y1)
        Me.GroupBox_RENZI.Location = New System.Drawing.Point(386, 58)
        Me.GroupBox_RENZI.Name = "GroupBox_RENZI"
        Me.GroupBox_RENZI.Size = New System.Drawing.Size(296, 162)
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
        Me.txt_Y31.Size = New System.Drawing.Size(55, 20)
        Me.txt_Y31.TabIndex = 2
        Me.txt_Y31.Text = "500"
        Me.txt_Y31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Y30
        '
        Me.txt_Y30.Location = New System.Drawing.Point(10, 13)
        Me.txt_Y30.Name = "txt_Y30"
        Me.txt_Y30.Size = New System.Drawing.Size(55, 20)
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
        Me.txt_Y21.Size = New System.Drawing.Size(55, 20)
        Me.txt_Y21.TabIndex = 2
        Me.txt_Y21.Text = "300"
        Me.txt_Y21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Y20
        '
        Me.txt_Y20.Location = New System.Drawing.Point(13, 14)
        Me.txt_Y20.Name = "txt_Y20"
        Me.txt_Y20.Size = New System.Drawing.Size(55, 20)
        Me.txt_Y20.TabIndex = 1
        Me.txt_Y20.Text = "100"
        Me.txt_Y20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox_Y1
        '
        Me.GroupBox_Y1.Controls.Add(Me.txt_Y11)
        Me.GroupBox_Y1.Controls.Add(Me.txt_Y10)
        Me.GroupBox_Y1.Location = New System.Drawing.Point(21, 23)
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
        Me.txt_Y11.Size = New System.Drawing.Size(55, 20)
        Me.txt_Y11.TabIndex = 1
        Me.txt_Y11.Text = "800"
        Me.txt_Y11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Y10
        '
        Me.txt_Y10.Location = New System.Drawing.Point(13, 15)
        Me.txt_Y10.Name = "txt_Y10"
        Me.txt_Y10.Size = New System.Drawing.Size(55, 20)
        Me.txt_Y10.TabIndex = 0
        Me.txt_Y10.Text = "200"
        Me.txt_Y10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'lab_DATE
        '
        Me.lab_DATE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_DATE.AutoSize = True
        Me.lab_DATE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lab_DATE.Location = New System.Drawing.Point(470, 379)
        Me.lab_DATE.Name = "lab_DATE"
        Me.lab_DATE.Size = New System.Drawing.Size(151, 13)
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
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ListBox2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_ComList)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.lab_DATE)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_RENZI)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.pic_Y)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.pic_X)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.but_auto)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_MES)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox_RS)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.pic_VIEW)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.but_QUIT)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(893, 485)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(893, 485)
        Me.ToolStripContainer1.TabIndex = 20
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        Me.ToolStripContainer1.TopToolStripPanelVisible = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(760, 161)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(120, 82)
        Me.ListBox2.TabIndex = 22
        '
        'GroupBox_ComList
        '
        Me.GroupBox_ComList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_ComList.Controls.Add(Me.but_ComList)
        Me.GroupBox_ComList.Controls.Add(Me.ListBox1)
        Me.GroupBox_ComList.Location = New System.Drawing.Point(165, 58)
        Me.GroupBox_ComList.Name = "GroupBox_ComList"
        Me.GroupBox_ComList.Size = New System.Drawing.Size(215, 138)
        Me.GroupBox_ComList.TabIndex = 21
        Me.GroupBox_ComList.TabStop = False
        Me.GroupBox_ComList.Text = "シリアル ポートの一覧"
        '
        'but_ComList
        '
        Me.but_ComList.Location = New System.Drawing.Point(110, 86)
        Me.but_ComList.Name = "but_ComList"
        Me.but_ComList.Size = New System.Drawing.Size(75, 23)
        Me.but_ComList.TabIndex = 1
        Me.but_ComList.Text = "表示終了"
        Me.but_ComList.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(16, 30)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(88, 82)
        Me.ListBox1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(183, 25)
        Me.ToolStrip1.TabIndex = 20
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くToolStripMenuItem4, Me.保存ToolStripMenuItem4, Me.終了ToolStripMenuItem4})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(69, 22)
        Me.ToolStripDropDownButton1.Text = "ファイル"
        '
        '開くToolStripMenuItem4
        '
        Me.開くToolStripMenuItem4.BackColor = System.Drawing.SystemColors.Control
        Me.開くToolStripMenuItem4.Name = "開くToolStripMenuItem4"
        Me.開くToolStripMenuItem4.Size = New System.Drawing.Size(100, 22)
        Me.開くToolStripMenuItem4.Text = "開く"
        '
        '保存ToolStripMenuItem4
        '
        Me.保存ToolStripMenuItem4.BackColor = System.Drawing.SystemColors.Control
        Me.保存ToolStripMenuItem4.Name = "保存ToolStripMenuItem4"
        Me.保存ToolStripMenuItem4.Size = New System.Drawing.Size(100, 22)
        Me.保存ToolStripMenuItem4.Text = "保存"
        '
        '終了ToolStripMenuItem4
        '
        Me.終了ToolStripMenuItem4.Name = "終了ToolStripMenuItem4"
        Me.終了ToolStripMenuItem4.Size = New System.Drawing.Size(100, 22)
        Me.終了ToolStripMenuItem4.Text = "終了"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripDropDownButton2.Text = "編集"
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.枠レンジ設定ToolStripMenuItem2, Me.自動保存ToolStripMenuItem, Me.デモ調整モードToolStripMenuItem, Me.シリアルポートの一覧ToolStripMenuItem})
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripDropDownButton3.Text = "ツール"
        '
        '枠レンジ設定ToolStripMenuItem2
        '
        Me.枠レンジ設定ToolStripMenuItem2.Name = "枠レンジ設定ToolStripMenuItem2"
        Me.枠レンジ設定ToolStripMenuItem2.Size = New System.Drawing.Size(200, 22)
        Me.枠レンジ設定ToolStripMenuItem2.Text = "枠レンジ設定"
        '
        '自動保存ToolStripMenuItem
        '
        Me.自動保存ToolStripMenuItem.Name = "自動保存ToolStripMenuItem"
        Me.自動保存ToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.自動保存ToolStripMenuItem.Text = "自動保存"
        '
        'デモ調整モードToolStripMenuItem
        '
        Me.デモ調整モードToolStripMenuItem.Name = "デモ調整モードToolStripMenuItem"
        Me.デモ調整モードToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.デモ調整モードToolStripMenuItem.Text = "デモ調整モード"
        '
        'シリアルポートの一覧ToolStripMenuItem
        '
        Me.シリアルポートの一覧ToolStripMenuItem.Name = "シリアルポートの一覧ToolStripMenuItem"
        Me.シリアルポートの一覧ToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.シリアルポートの一覧ToolStripMenuItem.Text = "シリアル ポートの一覧"
        '
        'Moniter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(893, 485)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Moniter"
        Me.Text = "SKY Moniter　(IxraNor)"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CType(Me.pic_VIEW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_RS.ResumeLayout(False)
        Me.GroupBox_RS.PerformLayout()
        Me.GroupBox_DIP_SW.ResumeLayout(False)
        Me.GroupBox_DIP_SW.PerformLayout()
        Me.GroupBox_MES.ResumeLayout(False)
        Me.GroupBox_SET_W.ResumeLayout(False)
        Me.GroupBox_SET_W.PerformLayout()
        Me.GroupBox_SET_V.ResumeLayout(False)
        Me.GroupBox_SET_V.PerformLayout()
        Me.GroupBox_BAT_W.ResumeLayout(False)
        Me.GroupBox_BAT_W.PerformLayout()
        Me.GroupBox_BAT_I.ResumeLayout(False)
        Me.GroupBox_BAT_I.PerformLayout()
        Me.GroupBox_BAT_V.ResumeLayout(False)
        Me.GroupBox_BAT_V.PerformLayout()
        Me.GroupBox_GEN_W.ResumeLayout(False)
        Me.GroupBox_GEN_W.PerformLayout()
        Me.GroupBox_GEN_V.ResumeLayout(False)
        Me.GroupBox_GEN_V.PerformLayout()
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
        Me.GroupBox_ComList.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort
    Friend WithEvents but_QUIT As System.Windows.Forms.Button
    Friend WithEvents pic_VIEW As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox_RS As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_COM_NA As System.Windows.Forms.TextBox
    Friend WithEvents but_READ As System.Windows.Forms.Button
    Friend WithEvents GroupBox_DIP_SW As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_MES As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_GEN_V As System.Windows.Forms.GroupBox
    Friend WithEvents Label_GEN_V As System.Windows.Forms.Label
    Friend WithEvents GroupBox_GEN_W As System.Windows.Forms.GroupBox
    Friend WithEvents Label_GEN_W As System.Windows.Forms.Label
    Friend WithEvents Label_DIP_SW As System.Windows.Forms.Label
    Friend WithEvents GroupBox_BAT_V As System.Windows.Forms.GroupBox
    Friend WithEvents Label_BAT_V As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_SET_V As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_BAT_W As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_BAT_I As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_SET_W As System.Windows.Forms.GroupBox
    Friend WithEvents Label_SET_W As System.Windows.Forms.Label
    Friend WithEvents Label_SET_V As System.Windows.Forms.Label
    Friend WithEvents Label_BAT_W As System.Windows.Forms.Label
    Friend WithEvents Label_BAT_I As System.Windows.Forms.Label
    Friend WithEvents but_auto As System.Windows.Forms.Button
    Friend WithEvents pic_X As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Y As System.Windows.Forms.PictureBox
    Friend WithEvents ファイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ツールToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枠レンジ設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox_RENZI As System.Windows.Forms.GroupBox
    Friend WithEvents Button_RENZI_SAVE As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Y3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Y2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Y1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Y31 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Y30 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Y21 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Y20 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Y11 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Y10 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lab_DATE As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents 終了ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイルToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開くToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイルToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開くToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ツールToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイルToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開くToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ツールToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枠レンジ設定ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 開くToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 枠レンジ設定ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 自動保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents デモ調整モードToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox_ComList As System.Windows.Forms.GroupBox
    Friend WithEvents but_ComList As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents シリアルポートの一覧ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox


End Class
