<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.lChannel = New System.Windows.Forms.Label
        Me.lNowOnAir = New System.Windows.Forms.Label
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.miChannel = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.miCheckIt = New System.Windows.Forms.MenuItem
        Me.miCheckedList = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.miVolume = New System.Windows.Forms.MenuItem
        Me.miSettings = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.miExit = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lChannel
        '
        Me.lChannel.BackColor = System.Drawing.Color.Transparent
        Me.lChannel.ContextMenu = Me.ContextMenu1
        Me.lChannel.Location = New System.Drawing.Point(8, 8)
        Me.lChannel.Name = "lChannel"
        Me.lChannel.Size = New System.Drawing.Size(224, 16)
        Me.lChannel.TabIndex = 0
        Me.lChannel.UseMnemonic = False
        '
        'lNowOnAir
        '
        Me.lNowOnAir.BackColor = System.Drawing.Color.Transparent
        Me.lNowOnAir.ContextMenu = Me.ContextMenu1
        Me.lNowOnAir.Location = New System.Drawing.Point(8, 30)
        Me.lNowOnAir.Name = "lNowOnAir"
        Me.lNowOnAir.Size = New System.Drawing.Size(224, 16)
        Me.lNowOnAir.TabIndex = 1
        Me.lNowOnAir.UseMnemonic = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miChannel, Me.MenuItem1, Me.miCheckIt, Me.miCheckedList, Me.MenuItem2, Me.miVolume, Me.miSettings, Me.MenuItem3, Me.miExit})
        '
        'miChannel
        '
        Me.miChannel.Index = 0
        Me.miChannel.Text = "Channel"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'miCheckIt
        '
        Me.miCheckIt.Index = 2
        Me.miCheckIt.Text = "Check It!"
        '
        'miCheckedList
        '
        Me.miCheckedList.Index = 3
        Me.miCheckedList.Text = "Recent Checked Music"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Text = "-"
        '
        'miVolume
        '
        Me.miVolume.Index = 5
        Me.miVolume.Text = "Volume..."
        '
        'miSettings
        '
        Me.miSettings.Index = 6
        Me.miSettings.Text = "設定/バージョン情報..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 7
        Me.MenuItem3.Text = "-"
        '
        'miExit
        '
        Me.miExit.Index = 8
        Me.miExit.Text = "Exit"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(240, 56)
        Me.ContextMenu = Me.ContextMenu1
        Me.Controls.Add(Me.lNowOnAir)
        Me.Controls.Add(Me.lChannel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(100, 100)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Internet Radio Player"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lChannel As System.Windows.Forms.Label
    Friend WithEvents lNowOnAir As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents miChannel As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents miCheckIt As System.Windows.Forms.MenuItem
    Friend WithEvents miCheckedList As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents miVolume As System.Windows.Forms.MenuItem
    Friend WithEvents miSettings As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents miExit As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
