Partial Class CheckItView
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'フォームがデザイナをサポートするために必要です。
    Private components As System.ComponentModel.IContainer

    'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents miCopy As System.Windows.Forms.MenuItem
    Friend WithEvents miSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents miUnselectAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents miListClear As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.miCopy = New System.Windows.Forms.MenuItem()
        Me.miSelectAll = New System.Windows.Forms.MenuItem()
        Me.miUnselectAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.miListClear = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.miSearch = New System.Windows.Forms.MenuItem()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(160, 84)
        Me.ListBox1.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miCopy, Me.miSelectAll, Me.miUnselectAll, Me.MenuItem1, Me.miSearch, Me.MenuItem2, Me.miListClear})
        '
        'miCopy
        '
        Me.miCopy.Index = 0
        Me.miCopy.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.miCopy.ShowShortcut = False
        Me.miCopy.Text = "Copy to Clipboard"
        '
        'miSelectAll
        '
        Me.miSelectAll.Index = 1
        Me.miSelectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.miSelectAll.ShowShortcut = False
        Me.miSelectAll.Text = "Select All Items"
        '
        'miUnselectAll
        '
        Me.miUnselectAll.Index = 2
        Me.miUnselectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.miUnselectAll.ShowShortcut = False
        Me.miUnselectAll.Text = "Unselect All Items"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'miListClear
        '
        Me.miListClear.Index = 6
        Me.miListClear.Text = "Clear Checked List"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'miSearch
        '
        Me.miSearch.Index = 4
        Me.miSearch.Text = "Search amazon"
        '
        'CheckItView
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(160, 94)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBox1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckItView"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Recent Checked Music"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
