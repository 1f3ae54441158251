<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class About
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.c_Minimize = New System.Windows.Forms.CheckBox
        Me.cb_FontColor = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.c_EnableHotkey = New System.Windows.Forms.CheckBox
        Me.c_Clipboard = New System.Windows.Forms.CheckBox
        Me.l_fontsample_fore = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.t_fontcolor_fore = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.n_NOARefreshrate = New System.Windows.Forms.NumericUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.t_fontcolor_back = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.rb_clipboard = New System.Windows.Forms.RadioButton
        Me.rb_file = New System.Windows.Forms.RadioButton
        Me.bCancel = New System.Windows.Forms.Button
        Me.bOK = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button5 = New System.Windows.Forms.Button
        Me.c_Amazon = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.cRadikoArea = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cDefaultBG = New System.Windows.Forms.CheckBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.bBackgroundFilename = New System.Windows.Forms.Button
        Me.tBackgroundFilename = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.bChannelMapChange = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cChannelAfter = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cChannelBefore = New System.Windows.Forms.ComboBox
        Me.lChannelMap = New System.Windows.Forms.ListBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.bCopy = New System.Windows.Forms.Button
        Me.bDelete = New System.Windows.Forms.Button
        Me.bClearText = New System.Windows.Forms.Button
        Me.bRegist = New System.Windows.Forms.Button
        Me.tDefaultName = New System.Windows.Forms.Label
        Me.tChannel = New System.Windows.Forms.TextBox
        Me.tKeyText3 = New System.Windows.Forms.TextBox
        Me.tKeyText2 = New System.Windows.Forms.TextBox
        Me.tKeyText1 = New System.Windows.Forms.TextBox
        Me.tName = New System.Windows.Forms.TextBox
        Me.bImport = New System.Windows.Forms.Button
        Me.tHPURL = New System.Windows.Forms.TextBox
        Me.cNOAPattern = New System.Windows.Forms.ComboBox
        Me.tNOAURL = New System.Windows.Forms.TextBox
        Me.tLiveURL = New System.Windows.Forms.TextBox
        Me.bExport = New System.Windows.Forms.Button
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.cInnerID = New System.Windows.Forms.ColumnHeader
        Me.lv_channel = New System.Windows.Forms.ColumnHeader
        Me.lv_chname = New System.Windows.Forms.ColumnHeader
        Me.lv_liveURL = New System.Windows.Forms.ColumnHeader
        Me.lv_HPURL = New System.Windows.Forms.ColumnHeader
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.tStatus = New System.Windows.Forms.TextBox
        Me.cTextCode = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.bAsxDirectSet = New System.Windows.Forms.Button
        Me.tRegistHP = New System.Windows.Forms.TextBox
        Me.tAsxURL = New System.Windows.Forms.TextBox
        Me.lAsxList = New System.Windows.Forms.ListBox
        Me.bAsxRegist = New System.Windows.Forms.Button
        Me.bAsxPlay = New System.Windows.Forms.Button
        Me.tAsxRegistName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.bAsxSearch = New System.Windows.Forms.Button
        Me.tAsxSearchURL = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.miListenNow = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n_NOARefreshrate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 360)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Internet Radio Player"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 360)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 36)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(48, 376)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "(C)Copyright daldetec 2007-2013"
        '
        'c_Minimize
        '
        Me.c_Minimize.Location = New System.Drawing.Point(8, 36)
        Me.c_Minimize.Name = "c_Minimize"
        Me.c_Minimize.Size = New System.Drawing.Size(128, 24)
        Me.c_Minimize.TabIndex = 4
        Me.c_Minimize.Text = "ウインドウ最小化"
        '
        'cb_FontColor
        '
        Me.cb_FontColor.Items.AddRange(New Object() {"白", "標準", "水色", "手動"})
        Me.cb_FontColor.Location = New System.Drawing.Point(80, 248)
        Me.cb_FontColor.Name = "cb_FontColor"
        Me.cb_FontColor.Size = New System.Drawing.Size(104, 20)
        Me.cb_FontColor.TabIndex = 9
        Me.cb_FontColor.Text = "(色を選択...)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 252)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "フォントの色："
        '
        'c_EnableHotkey
        '
        Me.c_EnableHotkey.Location = New System.Drawing.Point(8, 8)
        Me.c_EnableHotkey.Name = "c_EnableHotkey"
        Me.c_EnableHotkey.Size = New System.Drawing.Size(128, 24)
        Me.c_EnableHotkey.TabIndex = 10
        Me.c_EnableHotkey.Text = "ホットキー有効"
        '
        'c_Clipboard
        '
        Me.c_Clipboard.Location = New System.Drawing.Point(8, 64)
        Me.c_Clipboard.Name = "c_Clipboard"
        Me.c_Clipboard.Size = New System.Drawing.Size(248, 24)
        Me.c_Clipboard.TabIndex = 11
        Me.c_Clipboard.Text = "Check It!をダイレクトにクリップボードへ保存"
        '
        'l_fontsample_fore
        '
        Me.l_fontsample_fore.BackColor = System.Drawing.SystemColors.Control
        Me.l_fontsample_fore.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.l_fontsample_fore.Location = New System.Drawing.Point(264, 296)
        Me.l_fontsample_fore.Name = "l_fontsample_fore"
        Me.l_fontsample_fore.Size = New System.Drawing.Size(300, 20)
        Me.l_fontsample_fore.TabIndex = 20
        Me.l_fontsample_fore.Text = "   Internet Radio Player sample TEXT"
        Me.l_fontsample_fore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(288, 248)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 20)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "..."
        '
        't_fontcolor_fore
        '
        Me.t_fontcolor_fore.Enabled = False
        Me.t_fontcolor_fore.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.t_fontcolor_fore.Location = New System.Drawing.Point(232, 248)
        Me.t_fontcolor_fore.MaxLength = 6
        Me.t_fontcolor_fore.Name = "t_fontcolor_fore"
        Me.t_fontcolor_fore.Size = New System.Drawing.Size(56, 19)
        Me.t_fontcolor_fore.TabIndex = 17
        Me.t_fontcolor_fore.Text = "00FFFF"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(192, 252)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 16)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "(HEX) :"
        '
        'n_NOARefreshrate
        '
        Me.n_NOARefreshrate.Location = New System.Drawing.Point(184, 120)
        Me.n_NOARefreshrate.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.n_NOARefreshrate.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.n_NOARefreshrate.Name = "n_NOARefreshrate"
        Me.n_NOARefreshrate.Size = New System.Drawing.Size(48, 19)
        Me.n_NOARefreshrate.TabIndex = 13
        Me.n_NOARefreshrate.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 124)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(192, 16)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "NowOnAir情報表示更新間隔(秒)："
        '
        't_fontcolor_back
        '
        Me.t_fontcolor_back.Enabled = False
        Me.t_fontcolor_back.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.t_fontcolor_back.Location = New System.Drawing.Point(496, 296)
        Me.t_fontcolor_back.MaxLength = 6
        Me.t_fontcolor_back.Name = "t_fontcolor_back"
        Me.t_fontcolor_back.Size = New System.Drawing.Size(56, 19)
        Me.t_fontcolor_back.TabIndex = 19
        Me.t_fontcolor_back.Text = "000000"
        Me.t_fontcolor_back.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 300)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(264, 16)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "表示サンプル(透過画像は正しく表示されません)："
        '
        'rb_clipboard
        '
        Me.rb_clipboard.Location = New System.Drawing.Point(176, 308)
        Me.rb_clipboard.Name = "rb_clipboard"
        Me.rb_clipboard.Size = New System.Drawing.Size(88, 20)
        Me.rb_clipboard.TabIndex = 14
        Me.rb_clipboard.Text = "ClipBoard"
        '
        'rb_file
        '
        Me.rb_file.Checked = True
        Me.rb_file.Location = New System.Drawing.Point(104, 308)
        Me.rb_file.Name = "rb_file"
        Me.rb_file.Size = New System.Drawing.Size(80, 20)
        Me.rb_file.TabIndex = 13
        Me.rb_file.TabStop = True
        Me.rb_file.Text = "XML File"
        '
        'bCancel
        '
        Me.bCancel.Location = New System.Drawing.Point(376, 356)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(88, 36)
        Me.bCancel.TabIndex = 14
        Me.bCancel.Text = "Cancel"
        '
        'bOK
        '
        Me.bOK.Location = New System.Drawing.Point(480, 356)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(88, 36)
        Me.bOK.TabIndex = 15
        Me.bOK.Text = "OK"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(576, 352)
        Me.TabControl1.TabIndex = 16
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.c_Amazon)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.cRadikoArea)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.l_fontsample_fore)
        Me.TabPage1.Controls.Add(Me.cDefaultBG)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.bBackgroundFilename)
        Me.TabPage1.Controls.Add(Me.tBackgroundFilename)
        Me.TabPage1.Controls.Add(Me.t_fontcolor_fore)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.t_fontcolor_back)
        Me.TabPage1.Controls.Add(Me.c_Clipboard)
        Me.TabPage1.Controls.Add(Me.cb_FontColor)
        Me.TabPage1.Controls.Add(Me.n_NOARefreshrate)
        Me.TabPage1.Controls.Add(Me.c_Minimize)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.c_EnableHotkey)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(568, 326)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "設定"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(8, 178)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(240, 24)
        Me.Button5.TabIndex = 43
        Me.Button5.Text = "地域FM(サイマルラジオ)局を追加する"
        '
        'c_Amazon
        '
        Me.c_Amazon.Location = New System.Drawing.Point(8, 92)
        Me.c_Amazon.Name = "c_Amazon"
        Me.c_Amazon.Size = New System.Drawing.Size(248, 24)
        Me.c_Amazon.TabIndex = 41
        Me.c_Amazon.Text = "Check It!を即アマゾンで検索"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(8, 208)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(240, 24)
        Me.Button2.TabIndex = 40
        Me.Button2.Text = "デフォルトの追加チャンネルを読み込む"
        '
        'cRadikoArea
        '
        Me.cRadikoArea.Location = New System.Drawing.Point(368, 4)
        Me.cRadikoArea.Name = "cRadikoArea"
        Me.cRadikoArea.Size = New System.Drawing.Size(121, 20)
        Me.cRadikoArea.TabIndex = 39
        Me.cRadikoArea.Text = "(select area...)"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(296, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Radiko Area:"
        '
        'cDefaultBG
        '
        Me.cDefaultBG.Checked = True
        Me.cDefaultBG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cDefaultBG.Location = New System.Drawing.Point(464, 272)
        Me.cDefaultBG.Name = "cDefaultBG"
        Me.cDefaultBG.Size = New System.Drawing.Size(104, 20)
        Me.cDefaultBG.TabIndex = 37
        Me.cDefaultBG.Text = "デフォルトを使用"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(264, 296)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(300, 20)
        Me.PictureBox2.TabIndex = 36
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'bBackgroundFilename
        '
        Me.bBackgroundFilename.Location = New System.Drawing.Point(400, 272)
        Me.bBackgroundFilename.Name = "bBackgroundFilename"
        Me.bBackgroundFilename.Size = New System.Drawing.Size(56, 20)
        Me.bBackgroundFilename.TabIndex = 35
        Me.bBackgroundFilename.Text = "参照..."
        '
        'tBackgroundFilename
        '
        Me.tBackgroundFilename.Location = New System.Drawing.Point(104, 272)
        Me.tBackgroundFilename.Name = "tBackgroundFilename"
        Me.tBackgroundFilename.ReadOnly = True
        Me.tBackgroundFilename.Size = New System.Drawing.Size(296, 19)
        Me.tBackgroundFilename.TabIndex = 34
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(8, 276)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(100, 16)
        Me.Label62.TabIndex = 33
        Me.Label62.Text = "背景画像ファイル："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(312, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 234)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        '
        'ListBox1
        '
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16"})
        Me.ListBox1.Location = New System.Drawing.Point(8, 30)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(224, 196)
        Me.ListBox1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 23)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Default Channel Map:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.bChannelMapChange)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.cChannelAfter)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.cChannelBefore)
        Me.TabPage3.Controls.Add(Me.lChannelMap)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(568, 326)
        Me.TabPage3.TabIndex = 7
        Me.TabPage3.Text = "Channel ReMAP"
        '
        'bChannelMapChange
        '
        Me.bChannelMapChange.Location = New System.Drawing.Point(440, 56)
        Me.bChannelMapChange.Name = "bChannelMapChange"
        Me.bChannelMapChange.Size = New System.Drawing.Size(72, 24)
        Me.bChannelMapChange.TabIndex = 15
        Me.bChannelMapChange.Text = cChange
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(256, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 16)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "→"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(280, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(260, 16)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "After:  (※空欄で[変更]を押すと、プリセットに戻る)"
        '
        'cChannelAfter
        '
        Me.cChannelAfter.Location = New System.Drawing.Point(288, 32)
        Me.cChannelAfter.MaxDropDownItems = 20
        Me.cChannelAfter.Name = "cChannelAfter"
        Me.cChannelAfter.Size = New System.Drawing.Size(224, 20)
        Me.cChannelAfter.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Before:"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(136, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Result:"
        '
        'cChannelBefore
        '
        Me.cChannelBefore.Location = New System.Drawing.Point(24, 32)
        Me.cChannelBefore.MaxDropDownItems = 16
        Me.cChannelBefore.Name = "cChannelBefore"
        Me.cChannelBefore.Size = New System.Drawing.Size(224, 20)
        Me.cChannelBefore.TabIndex = 2
        '
        'lChannelMap
        '
        Me.lChannelMap.ItemHeight = 12
        Me.lChannelMap.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16"})
        Me.lChannelMap.Location = New System.Drawing.Point(144, 92)
        Me.lChannelMap.Name = "lChannelMap"
        Me.lChannelMap.Size = New System.Drawing.Size(224, 196)
        Me.lChannelMap.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.bCopy)
        Me.TabPage6.Controls.Add(Me.rb_clipboard)
        Me.TabPage6.Controls.Add(Me.bDelete)
        Me.TabPage6.Controls.Add(Me.bClearText)
        Me.TabPage6.Controls.Add(Me.bRegist)
        Me.TabPage6.Controls.Add(Me.tDefaultName)
        Me.TabPage6.Controls.Add(Me.tChannel)
        Me.TabPage6.Controls.Add(Me.tKeyText3)
        Me.TabPage6.Controls.Add(Me.tKeyText2)
        Me.TabPage6.Controls.Add(Me.tKeyText1)
        Me.TabPage6.Controls.Add(Me.tName)
        Me.TabPage6.Controls.Add(Me.bImport)
        Me.TabPage6.Controls.Add(Me.tHPURL)
        Me.TabPage6.Controls.Add(Me.cNOAPattern)
        Me.TabPage6.Controls.Add(Me.tNOAURL)
        Me.TabPage6.Controls.Add(Me.tLiveURL)
        Me.TabPage6.Controls.Add(Me.bExport)
        Me.TabPage6.Controls.Add(Me.Label81)
        Me.TabPage6.Controls.Add(Me.Label83)
        Me.TabPage6.Controls.Add(Me.Label84)
        Me.TabPage6.Controls.Add(Me.Label86)
        Me.TabPage6.Controls.Add(Me.Label87)
        Me.TabPage6.Controls.Add(Me.Label88)
        Me.TabPage6.Controls.Add(Me.ListView1)
        Me.TabPage6.Controls.Add(Me.Label89)
        Me.TabPage6.Controls.Add(Me.Label82)
        Me.TabPage6.Controls.Add(Me.Label90)
        Me.TabPage6.Controls.Add(Me.Label85)
        Me.TabPage6.Controls.Add(Me.rb_file)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(568, 326)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Channel Settings..."
        '
        'bCopy
        '
        Me.bCopy.Enabled = False
        Me.bCopy.Location = New System.Drawing.Point(448, 304)
        Me.bCopy.Name = "bCopy"
        Me.bCopy.Size = New System.Drawing.Size(48, 23)
        Me.bCopy.TabIndex = 17
        Me.bCopy.Text = "コピー"
        '
        'bDelete
        '
        Me.bDelete.Enabled = False
        Me.bDelete.Location = New System.Drawing.Point(392, 304)
        Me.bDelete.Name = "bDelete"
        Me.bDelete.Size = New System.Drawing.Size(48, 23)
        Me.bDelete.TabIndex = 16
        Me.bDelete.Text = "削除"
        '
        'bClearText
        '
        Me.bClearText.Location = New System.Drawing.Point(336, 304)
        Me.bClearText.Name = "bClearText"
        Me.bClearText.Size = New System.Drawing.Size(48, 23)
        Me.bClearText.TabIndex = 15
        Me.bClearText.Text = "クリア"
        '
        'bRegist
        '
        Me.bRegist.Location = New System.Drawing.Point(504, 280)
        Me.bRegist.Name = "bRegist"
        Me.bRegist.Size = New System.Drawing.Size(56, 44)
        Me.bRegist.TabIndex = 10
        Me.bRegist.Text = cRegist
        '
        'tDefaultName
        '
        Me.tDefaultName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tDefaultName.Location = New System.Drawing.Point(96, 232)
        Me.tDefaultName.Name = "tDefaultName"
        Me.tDefaultName.Size = New System.Drawing.Size(96, 20)
        Me.tDefaultName.TabIndex = 69
        Me.tDefaultName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tDefaultName.UseMnemonic = False
        '
        'tChannel
        '
        Me.tChannel.Location = New System.Drawing.Point(24, 208)
        Me.tChannel.MaxLength = 16
        Me.tChannel.Name = "tChannel"
        Me.tChannel.Size = New System.Drawing.Size(24, 19)
        Me.tChannel.TabIndex = 1
        '
        'tKeyText3
        '
        Me.tKeyText3.Location = New System.Drawing.Point(368, 280)
        Me.tKeyText3.MaxLength = 256
        Me.tKeyText3.Name = "tKeyText3"
        Me.tKeyText3.Size = New System.Drawing.Size(128, 19)
        Me.tKeyText3.TabIndex = 9
        '
        'tKeyText2
        '
        Me.tKeyText2.Location = New System.Drawing.Point(216, 280)
        Me.tKeyText2.MaxLength = 256
        Me.tKeyText2.Name = "tKeyText2"
        Me.tKeyText2.Size = New System.Drawing.Size(128, 19)
        Me.tKeyText2.TabIndex = 8
        '
        'tKeyText1
        '
        Me.tKeyText1.Location = New System.Drawing.Point(64, 280)
        Me.tKeyText1.MaxLength = 256
        Me.tKeyText1.Name = "tKeyText1"
        Me.tKeyText1.Size = New System.Drawing.Size(128, 19)
        Me.tKeyText1.TabIndex = 7
        '
        'tName
        '
        Me.tName.Location = New System.Drawing.Point(88, 208)
        Me.tName.MaxLength = 128
        Me.tName.Name = "tName"
        Me.tName.Size = New System.Drawing.Size(104, 19)
        Me.tName.TabIndex = 2
        '
        'bImport
        '
        Me.bImport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bImport.Location = New System.Drawing.Point(56, 304)
        Me.bImport.Name = "bImport"
        Me.bImport.Size = New System.Drawing.Size(40, 23)
        Me.bImport.TabIndex = 12
        Me.bImport.Text = "IMP"
        '
        'tHPURL
        '
        Me.tHPURL.Location = New System.Drawing.Point(256, 208)
        Me.tHPURL.MaxLength = 256
        Me.tHPURL.Name = "tHPURL"
        Me.tHPURL.Size = New System.Drawing.Size(304, 19)
        Me.tHPURL.TabIndex = 3
        '
        'cNOAPattern
        '
        Me.cNOAPattern.Items.AddRange(New Object() {"none", "OTTAVA", "Classic fm", "XML", "Radiko Program", "977 MUSIC", "AandG", "UTF-8/HTML", "UTF-8/TEXT", "UTF-8/TEXTALL", "Shift-JIS/HTML", "Shift-JIS/TEXT", "Shift-JIS/TEXTALL", "EUC/HTML", "EUC/TEXT", "EUC/TEXTALL"})
        Me.cNOAPattern.Location = New System.Drawing.Point(80, 256)
        Me.cNOAPattern.Name = "cNOAPattern"
        Me.cNOAPattern.Size = New System.Drawing.Size(112, 20)
        Me.cNOAPattern.TabIndex = 6
        Me.cNOAPattern.Text = "(Select pattern...)"
        '
        'tNOAURL
        '
        Me.tNOAURL.Location = New System.Drawing.Point(256, 256)
        Me.tNOAURL.MaxLength = 256
        Me.tNOAURL.Name = "tNOAURL"
        Me.tNOAURL.Size = New System.Drawing.Size(304, 19)
        Me.tNOAURL.TabIndex = 5
        '
        'tLiveURL
        '
        Me.tLiveURL.Location = New System.Drawing.Point(256, 232)
        Me.tLiveURL.MaxLength = 256
        Me.tLiveURL.Name = "tLiveURL"
        Me.tLiveURL.Size = New System.Drawing.Size(304, 19)
        Me.tLiveURL.TabIndex = 4
        '
        'bExport
        '
        Me.bExport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bExport.Location = New System.Drawing.Point(8, 304)
        Me.bExport.Name = "bExport"
        Me.bExport.Size = New System.Drawing.Size(40, 23)
        Me.bExport.TabIndex = 11
        Me.bExport.Text = "EXP"
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(200, 236)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(100, 23)
        Me.Label81.TabIndex = 47
        Me.Label81.Text = "live URL:"
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(200, 212)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(100, 23)
        Me.Label83.TabIndex = 50
        Me.Label83.Text = "HP URL:"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(200, 260)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(100, 23)
        Me.Label84.TabIndex = 51
        Me.Label84.Text = "NOA URL:"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(8, 284)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(100, 23)
        Me.Label86.TabIndex = 58
        Me.Label86.Text = "KeyText1:"
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(352, 284)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(24, 23)
        Me.Label87.TabIndex = 62
        Me.Label87.Text = "3:"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(200, 284)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(24, 23)
        Me.Label88.TabIndex = 60
        Me.Label88.Text = "2:"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cInnerID, Me.lv_channel, Me.lv_chname, Me.lv_liveURL, Me.lv_HPURL})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(8, 8)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(552, 196)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'cInnerID
        '
        Me.cInnerID.Text = "InnerID"
        Me.cInnerID.Width = 0
        '
        'lv_channel
        '
        Me.lv_channel.Text = "ch"
        Me.lv_channel.Width = 24
        '
        'lv_chname
        '
        Me.lv_chname.Text = "name"
        Me.lv_chname.Width = 80
        '
        'lv_liveURL
        '
        Me.lv_liveURL.Text = "live URL"
        Me.lv_liveURL.Width = 225
        '
        'lv_HPURL
        '
        Me.lv_HPURL.Text = "HP URL"
        Me.lv_HPURL.Width = 200
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(56, 212)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(100, 23)
        Me.Label89.TabIndex = 65
        Me.Label89.Text = "name:"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(8, 212)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(100, 23)
        Me.Label82.TabIndex = 45
        Me.Label82.Text = "ch:"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(8, 236)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(100, 23)
        Me.Label90.TabIndex = 68
        Me.Label90.Text = "default channel:"
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(8, 260)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(80, 23)
        Me.Label85.TabIndex = 53
        Me.Label85.Text = "NOA pattern:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.tStatus)
        Me.TabPage2.Controls.Add(Me.cTextCode)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.bAsxSearch)
        Me.TabPage2.Controls.Add(Me.tAsxSearchURL)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(568, 326)
        Me.TabPage2.TabIndex = 6
        Me.TabPage2.Text = "asx Search"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(135, 61)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(91, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "SimulRadio"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(135, 32)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(91, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "ShoutCastURL"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'tStatus
        '
        Me.tStatus.Location = New System.Drawing.Point(232, 28)
        Me.tStatus.Multiline = True
        Me.tStatus.Name = "tStatus"
        Me.tStatus.ReadOnly = True
        Me.tStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tStatus.Size = New System.Drawing.Size(328, 64)
        Me.tStatus.TabIndex = 6
        '
        'cTextCode
        '
        Me.cTextCode.Items.AddRange(New Object() {"UTF-8", "Shift-JIS", "EUC-JP"})
        Me.cTextCode.Location = New System.Drawing.Point(10, 48)
        Me.cTextCode.Name = "cTextCode"
        Me.cTextCode.Size = New System.Drawing.Size(92, 20)
        Me.cTextCode.TabIndex = 5
        Me.cTextCode.Text = "UTF-8"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(0, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "TEXTCode:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bAsxDirectSet)
        Me.GroupBox1.Controls.Add(Me.tRegistHP)
        Me.GroupBox1.Controls.Add(Me.tAsxURL)
        Me.GroupBox1.Controls.Add(Me.lAsxList)
        Me.GroupBox1.Controls.Add(Me.bAsxRegist)
        Me.GroupBox1.Controls.Add(Me.bAsxPlay)
        Me.GroupBox1.Controls.Add(Me.tAsxRegistName)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(552, 224)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Result"
        '
        'bAsxDirectSet
        '
        Me.bAsxDirectSet.Location = New System.Drawing.Point(488, 16)
        Me.bAsxDirectSet.Name = "bAsxDirectSet"
        Me.bAsxDirectSet.Size = New System.Drawing.Size(56, 20)
        Me.bAsxDirectSet.TabIndex = 21
        Me.bAsxDirectSet.Text = "Direct"
        '
        'tRegistHP
        '
        Me.tRegistHP.Location = New System.Drawing.Point(8, 16)
        Me.tRegistHP.Name = "tRegistHP"
        Me.tRegistHP.ReadOnly = True
        Me.tRegistHP.Size = New System.Drawing.Size(272, 19)
        Me.tRegistHP.TabIndex = 20
        '
        'tAsxURL
        '
        Me.tAsxURL.Location = New System.Drawing.Point(80, 44)
        Me.tAsxURL.Name = "tAsxURL"
        Me.tAsxURL.Size = New System.Drawing.Size(368, 19)
        Me.tAsxURL.TabIndex = 18
        '
        'lAsxList
        '
        Me.lAsxList.ItemHeight = 12
        Me.lAsxList.Location = New System.Drawing.Point(16, 68)
        Me.lAsxList.Name = "lAsxList"
        Me.lAsxList.Size = New System.Drawing.Size(520, 148)
        Me.lAsxList.TabIndex = 17
        '
        'bAsxRegist
        '
        Me.bAsxRegist.Location = New System.Drawing.Point(424, 16)
        Me.bAsxRegist.Name = "bAsxRegist"
        Me.bAsxRegist.Size = New System.Drawing.Size(56, 20)
        Me.bAsxRegist.TabIndex = 16
        Me.bAsxRegist.Text = "Regist"
        '
        'bAsxPlay
        '
        Me.bAsxPlay.Location = New System.Drawing.Point(448, 44)
        Me.bAsxPlay.Name = "bAsxPlay"
        Me.bAsxPlay.Size = New System.Drawing.Size(88, 20)
        Me.bAsxPlay.TabIndex = 3
        Me.bAsxPlay.Text = "Play"
        '
        'tAsxRegistName
        '
        Me.tAsxRegistName.Location = New System.Drawing.Point(328, 16)
        Me.tAsxRegistName.Name = "tAsxRegistName"
        Me.tAsxRegistName.Size = New System.Drawing.Size(88, 19)
        Me.tAsxRegistName.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(288, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Name:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Regist URL:"
        '
        'bAsxSearch
        '
        Me.bAsxSearch.Location = New System.Drawing.Point(488, 0)
        Me.bAsxSearch.Name = "bAsxSearch"
        Me.bAsxSearch.Size = New System.Drawing.Size(75, 23)
        Me.bAsxSearch.TabIndex = 2
        Me.bAsxSearch.Text = "Search"
        '
        'tAsxSearchURL
        '
        Me.tAsxSearchURL.Location = New System.Drawing.Point(32, 4)
        Me.tAsxSearchURL.Name = "tAsxSearchURL"
        Me.tAsxSearchURL.Size = New System.Drawing.Size(456, 19)
        Me.tAsxSearchURL.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "URL:"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miListenNow})
        '
        'miListenNow
        '
        Me.miListenNow.Index = 0
        Me.miListenNow.Text = "この放送をいますぐ聴く"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'About
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(578, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Internet Radio Player 設定/バージョン情報"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n_NOARefreshrate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents c_Minimize As System.Windows.Forms.CheckBox
    Friend WithEvents cb_FontColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents c_EnableHotkey As System.Windows.Forms.CheckBox
    Friend WithEvents c_Clipboard As System.Windows.Forms.CheckBox
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents n_NOARefreshrate As System.Windows.Forms.NumericUpDown
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents rb_file As System.Windows.Forms.RadioButton
    Friend WithEvents rb_clipboard As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents t_fontcolor_fore As System.Windows.Forms.TextBox
    Friend WithEvents t_fontcolor_back As System.Windows.Forms.TextBox
    Friend WithEvents l_fontsample_fore As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents tBackgroundFilename As System.Windows.Forms.TextBox
    Friend WithEvents bBackgroundFilename As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cDefaultBG As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents lv_channel As System.Windows.Forms.ColumnHeader
    Friend WithEvents lv_chname As System.Windows.Forms.ColumnHeader
    Friend WithEvents lv_liveURL As System.Windows.Forms.ColumnHeader
    Friend WithEvents lv_HPURL As System.Windows.Forms.ColumnHeader
    Friend WithEvents tKeyText3 As System.Windows.Forms.TextBox
    Friend WithEvents tKeyText2 As System.Windows.Forms.TextBox
    Friend WithEvents tKeyText1 As System.Windows.Forms.TextBox
    Friend WithEvents tName As System.Windows.Forms.TextBox
    Friend WithEvents tHPURL As System.Windows.Forms.TextBox
    Friend WithEvents cNOAPattern As System.Windows.Forms.ComboBox
    Friend WithEvents tNOAURL As System.Windows.Forms.TextBox
    Friend WithEvents tLiveURL As System.Windows.Forms.TextBox
    Friend WithEvents tChannel As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents tDefaultName As System.Windows.Forms.Label
    Friend WithEvents bImport As System.Windows.Forms.Button
    Friend WithEvents bExport As System.Windows.Forms.Button
    Friend WithEvents bRegist As System.Windows.Forms.Button
    Friend WithEvents bClearText As System.Windows.Forms.Button
    Friend WithEvents cInnerID As System.Windows.Forms.ColumnHeader
    Friend WithEvents bDelete As System.Windows.Forms.Button
    Friend WithEvents bCopy As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cRadikoArea As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents c_Amazon As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents miListenNow As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tAsxRegistName As System.Windows.Forms.TextBox
    Friend WithEvents bAsxSearch As System.Windows.Forms.Button
    Friend WithEvents tAsxSearchURL As System.Windows.Forms.TextBox
    Friend WithEvents bAsxRegist As System.Windows.Forms.Button
    Friend WithEvents bAsxPlay As System.Windows.Forms.Button
    Friend WithEvents lAsxList As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cTextCode As System.Windows.Forms.ComboBox
    Friend WithEvents tStatus As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tRegistHP As System.Windows.Forms.TextBox
    Friend WithEvents tAsxURL As System.Windows.Forms.TextBox
    Friend WithEvents bAsxDirectSet As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lChannelMap As System.Windows.Forms.ListBox
    Friend WithEvents cChannelBefore As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cChannelAfter As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents bChannelMapChange As System.Windows.Forms.Button
End Class
