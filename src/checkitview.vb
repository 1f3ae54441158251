' Shows a list of strings and lets the user copy, select, clear or search them from a right-click
' menu. Setting CheckItData rebuilds the list, and a null value closes the form, which the Closing
' handler turns into hiding so the form can be reused. Mouse moves record the item under the
' pointer in NowSelectedItem, and both tooltip handlers read it. The Clear menu item only raises
' CheckedListCleared; the list itself is left for a listener to reset.
Imports System.ComponentModel
Imports System.Web.HttpUtility

Public Class CheckItView

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Public Event CheckedListCleared()
    ''' <summary>
    ''' Not reset when the pointer leaves the items, so the tooltip keeps the last item shown.
    ''' </summary>
    Private NowSelectedItem As String

    Property CheckItData() As ArrayList
        Get
            Return Nothing
        End Get
        Set(ByVal Value As ArrayList)
            ListBox1.Items.Clear()
            If Value Is Nothing Then
                Close()
                Exit Property
            End If
            Dim i As Integer
            ' Items are added last to first, so a value of a, b, c shows c, b, a.
            For i = Value.Count - 1 To 0 Step -1
                Me.ListBox1.Items.Add(CStr(Value(i)))
            Next
        End Set
    End Property

    Private Sub CheckItView_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Me.Visible = False
        ' Cancelling keeps the form alive, so Close only hides it.
        e.Cancel = True
    End Sub


    Private Sub Listbox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseMove
        Dim index As Integer

        index = ListBox1.IndexFromPoint(New Point(e.X, e.Y))
        If (index >= 0) Then
            NowSelectedItem = CStr(ListBox1.Items(index))
        End If

        ' Compares first, so the tooltip is reset only when the item under the pointer changes.
        If ToolTip1.GetToolTip(CType(sender, Control)) <> NowSelectedItem Then
            ToolTip1.SetToolTip(CType(sender, Control), NowSelectedItem)
        End If
    End Sub

    Private Sub Listbox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.MouseHover
        ToolTip1.SetToolTip(CType(sender, Control), NowSelectedItem)
    End Sub

    Private Sub Listbox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDown
        If e.Button = MouseButtons.Right Then
            If ListBox1.SelectedItems.Count > 0 Then
                ' The menu opens only when something is selected, which miSearch relies on when it
                ' reads the first selected item.
                Me.ContextMenu1.Show(CType(sender, Control), New Point(e.X, e.Y))
            End If
        End If
    End Sub

    Private Sub miCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCopy.Click
        Dim sb As New System.Text.StringBuilder
        Dim i As Integer
        For i = 0 To ListBox1.SelectedItems.Count - 1
            ' Each item is followed by CrLf, so selecting a and b copies "a" CrLf "b" CrLf.
            sb.Append(ListBox1.SelectedItems(i)).Append(ControlChars.CrLf)
        Next
        ' True keeps the text on the clipboard after the program exits.
        Clipboard.SetDataObject(sb.ToString, True)
    End Sub

    Private Sub miUnselectAllItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miUnselectAll.Click
        Call Me.ListSelect(False)
    End Sub

    Private Sub miSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSelectAll.Click
        Call Me.ListSelect(True)
    End Sub

    Private Sub ListSelect(ByVal flag As Boolean)
        Dim i As Integer
        If ListBox1.Items.Count > 0 Then
            For i = 0 To ListBox1.Items.Count - 1
                ListBox1.SetSelected(i, flag)
            Next
        End If
    End Sub

    Private Sub miListClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miListClear.Click
        RaiseEvent CheckedListCleared()
    End Sub

    Private Sub miSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch.Click
        ' Only the first selected item is searched.
        Call MusicSearch(CStr(ListBox1.SelectedItems.Item(0)))
    End Sub

End Class
