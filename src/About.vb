' A settings dialog: it loads the saved settings and station list into its controls, lets the user
' edit window options, font colours, the background image, the area and the station presets, and
' on OK writes everything back to the data file and closes. Stations live in cfdata. The list view
' shows them with their array position in column 0, and SetChannelData and GetChannelData move one
' station between the edit fields and a StreamURLData, with EditID tracking which entry is being
' edited. A search tab fetches a web page, collects stream and playlist links as "url|title"
' items, and can test-play one while pausing the main player. Apply and DirectSet tell the caller,
' once the dialog has closed, whether the settings were saved and which preset to switch to.
Imports System.Web
Imports System.Xml
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Imports WMPLib
Public Class About

    ''' <summary>
    ''' Holds the whole settings record, including the station array. Every edit in the dialog
    ''' changes this object, and only DataSave writes it back to the data file.
    ''' </summary>
    Private cfdata As New StreamURLDatas
    ''' <summary>
    ''' Filled by ChannelMapReWrite for the selected area. Element i is shown as preset i + 1 in the
    ''' channel map tab.
    ''' </summary>
    Private ChannelMapData() As StreamURLData

    ''' <summary>
    ''' True only after DataSave has run. Cancel sets it to False. Callers read it through Apply.
    ''' </summary>
    Private flag As Boolean = False

    ''' <summary>
    ''' Set by SetChannelList, which leaves it equal to the number of stations listed.
    ''' </summary>
    Private MaxCount As Integer = 0
    ''' <summary>
    ''' The InnerID of the station in the edit fields, or -1 when the fields describe a new station.
    ''' It is passed to cfdata.AddItem as the entry to register. After the dialog closes, DirectSet
    ''' returns it: -1 after a plain OK, or 11 after a quick-listen or direct-set action.
    ''' </summary>
    Private EditID As Integer = -1
    ''' <summary>
    ''' The register button shows cRegist while the fields describe a new station and cChange while
    ''' an existing one is loaded.
    ''' </summary>
    Private Const cRegist = "登録"
    Private Const cChange = "変更"

    Private Const msgErrorTitle = "放送局リスト入出力エラー"
    Private Const msgNoChannelName = "チャンネル名がありません。"
    Private Const msgNoChannelLive = "ストリーミングURLがありません。"
    Private Const msgSaveComplete = "放送局リストの出力が終了しました。"
    Private Const msgSaveImComplete = "放送局リストの出力に失敗しました。"
    Private Const msgLoadImComplete = "放送局リストの読み込みに失敗しました。"

    ''' <summary>
    ''' Together these two flags turn the search button into a toggle. A click during a search sets
    ''' AbortFlag, and AsxSearch and getASXURL then return early.
    ''' </summary>
    Private AbortFlag As Boolean = False
    Private Searching As Boolean = False

    ''' <summary>
    ''' Read by the caller after the dialog has closed, to learn whether OK or a save action took
    ''' place.
    ''' </summary>
    ReadOnly Property Apply() As Boolean
        Get
            Return flag
        End Get
    End Property

    ''' <summary>
    ''' Read by the caller after the dialog has closed. Any value other than -1 names the preset to
    ''' switch to.
    ''' </summary>
    ReadOnly Property DirectSet() As Integer
        Get
            Return EditID
        End Get
    End Property

    ''' <summary>
    ''' Fills every control from the data file. Setting control values here also fires their change
    ''' handlers (font colour, background, area), so those run with the loaded values before the
    ''' user does anything.
    ''' </summary>
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler ListView1.ColumnClick, AddressOf ListView1_ColumnClick    ' リストビューのカラムがクリックされたときのイベントハンドラを設定

        listViewItemSorter = New ListViewItemComparer()                     ' ListViewItemComparerクラスのインスタンス化
        ListView1.ListViewItemSorter = listViewItemSorter         ' ListViewItemComparerクラスのインスタンスを割り当て

        Label1.Text = ProgramCommonValue.ProgramName
        ' Makes DataPath end in a backslash so that appending DataFileName names a file inside the
        ' folder; for example, C:\data becomes C:\data\.
        If ProgramCommonValue.DataPath.Substring(ProgramCommonValue.DataPath.Length - 1) <> "\" Then
            ProgramCommonValue.DataPath = ProgramCommonValue.DataPath & "\"
        End If

        ' Without a readable cfdata.xml, cfdata keeps its defaults (AreaCode 0 among them) and the
        ' controls are filled from those; the station list is then empty.
        ProgramCommonValue.XMLLoad(ProgramCommonValue.DataPath & DataFileName, cfdata)
        c_Minimize.Checked = cfdata.WindowStateMinimize
        c_EnableHotkey.Checked = cfdata.EnableCheckItHotkey
        c_Clipboard.Checked = cfdata.CopyToClipBoard
        c_Amazon.Checked = cfdata.DirectAmazon
        ' Only refresh rates from 5 to 60 are taken. Anything else leaves the control at its
        ' designer value; DataSave applies the same range.
        If cfdata.WindowState.Refreshrate > 4 AndAlso cfdata.WindowState.Refreshrate < 61 Then
            n_NOARefreshrate.Value = cfdata.WindowState.Refreshrate
        End If

        ' The string packs two six-digit hex RGB values, foreground then background. For example,
        ' "00FF77000000" splits into 00FF77 and 000000. Any other length falls back to that same
        ' pair.
        If cfdata.WindowState.FontColorString IsNot Nothing AndAlso cfdata.WindowState.FontColorString.Length = 12 Then
            t_fontcolor_fore.Text = cfdata.WindowState.FontColorString.Substring(0, 6)
            t_fontcolor_back.Text = cfdata.WindowState.FontColorString.Substring(6, 6)
        Else
            t_fontcolor_fore.Text = "00FF77"
            t_fontcolor_back.Text = "000000"
        End If
        ' The colour texts are set first, so the combo's change handler already sees the loaded
        ' manual colour.
        cb_FontColor.SelectedIndex = cfdata.WindowState.FontColor
        tBackgroundFilename.Text = cfdata.BackgroundImgFile
        ' Setting the file name on the line above has already run tBackgroundFilename_TextChanged.
        ' An empty name makes New Bitmap throw there, which shows the built-in image; the next
        ' branch does the same directly.
        If tBackgroundFilename.Text <> "" Then
            cDefaultBG.Checked = False
        Else
            l_fontsample_fore.BackgroundImage = PictureBox2.BackgroundImage
        End If

        ' The last combo item stands for OVERSEA99, and every other item's index is AreaCode - 1;
        ' for example, AreaCode 5 selects index 4. An AreaCode of 0 or one past the item range
        ' selects index 12, which DataSave stores back as AreaCode 13.
        cRadikoArea.Items.AddRange(RadikoURLDatas.PrefStrANK)
        If cfdata.AreaCode = RadikoURLDatas.Pref.OVERSEA99 Then
            cRadikoArea.SelectedIndex = cRadikoArea.Items.Count - 1
        ElseIf cfdata.AreaCode = 0 OrElse cfdata.AreaCode > cRadikoArea.Items.Count - 1 Then
            cRadikoArea.SelectedIndex = 12
        Else
            cRadikoArea.SelectedIndex = cfdata.AreaCode - 1
        End If

        ' Selecting the area above has already filled ListBox1 through
        ' cRadikoArea_SelectedIndexChanged. This call fills the station list view.
        SetChannelList()


    End Sub

    ''' <summary>
    ''' Resets EditID so that DirectSet reports no preset switch after a plain OK.
    ''' </summary>
    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        EditID = -1
        DataSave()
    End Sub

    ''' <summary>
    ''' Mirrors About_Load: it copies every control back into cfdata, saves it, marks the dialog as
    ''' applied and closes it. Closing runs TestListenStop. bOK, miListenNow and bAsxDirectSet all
    ''' end here.
    ''' </summary>
    Private Sub DataSave()
        ' TopMost is always stored as True, whatever the user chose.
        cfdata.WindowStateTopMost = True
        cfdata.WindowStateMinimize = c_Minimize.Checked
        cfdata.EnableCheckItHotkey = c_EnableHotkey.Checked
        cfdata.CopyToClipBoard = c_Clipboard.Checked
        cfdata.DirectAmazon = c_Amazon.Checked

        If n_NOARefreshrate.Value > 4 AndAlso n_NOARefreshrate.Value < 61 Then
            cfdata.WindowState.Refreshrate = n_NOARefreshrate.Value
        End If

        ' If either text is not six digits long, both colours revert to the default pair.
        If t_fontcolor_fore.Text.Length = 6 AndAlso t_fontcolor_back.Text.Length = 6 Then
            cfdata.WindowState.FontColorString = t_fontcolor_fore.Text & t_fontcolor_back.Text
        Else
            cfdata.WindowState.FontColorString = "00FF77000000"
        End If
        cfdata.WindowState.FontColor = cb_FontColor.SelectedIndex
        cfdata.BackgroundImgFile = tBackgroundFilename.Text

        ' This is the inverse of the mapping in About_Load. The last item gives OVERSEA99, and any
        ' other item gives its index + 1.
        If cRadikoArea.SelectedIndex = cRadikoArea.Items.Count - 1 Then
            cfdata.AreaCode = RadikoURLDatas.Pref.OVERSEA99
        Else
            cfdata.AreaCode = cRadikoArea.SelectedIndex + 1
        End If
        ' The displayed area text is saved alongside the numeric code.
        cfdata.RadikoAREA = cRadikoArea.Text

        ProgramCommonValue.XMLSave(ProgramCommonValue.DataPath & DataFileName, cfdata)

        flag = True
        Me.Close()
    End Sub

    Private Sub bCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancel.Click
        flag = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any way of closing the dialog stops test playback and resumes the main player.
    ''' </summary>
    Private Sub About_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        TestListenStop()
    End Sub

    ''' <summary>
    ''' The manual colour field and its picker button are usable only while the USER entry is
    ''' selected.
    ''' </summary>
    Private Sub cb_FontColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_FontColor.SelectedIndexChanged
        ' The manual colour is parsed from t_fontcolor_fore; with fewer than six hex digits the
        ' sample keeps its colour.
        If sender.selectedindex = fWindowState.wsFontColor.USER Then
            Me.t_fontcolor_fore.Enabled = True
            Me.Button1.Enabled = True
        Else
            Me.t_fontcolor_fore.Enabled = False
            Me.Button1.Enabled = False
        End If
        ' The current sample colour is passed as the fallback, so an incomplete manual text keeps
        ' whatever colour is shown now.
        l_fontsample_fore.ForeColor = fWindowState.FontColorOf(cb_FontColor.SelectedIndex, t_fontcolor_fore.Text, l_fontsample_fore.ForeColor)
    End Sub

    ''' <summary>
    ''' Replaces every non-hex character with "0"; for example, "12G4" becomes "1204". The length
    ''' does not change, so the saved caret position is still valid after the Text assignment moves
    ''' the caret.
    ''' </summary>
    Private Sub t_fontcolor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_fontcolor_fore.TextChanged, t_fontcolor_back.TextChanged
        Dim pos As Integer = sender.SelectionStart
        sender.Text = Regex.Replace(sender.Text, "[^0-9a-fA-F]", "0")
        If pos >= 0 Then sender.SelectionStart = pos

        ' The sample is recoloured only when both texts are complete. Only the foreground is
        ' drawn, as pairs of hex digits; for example, "00FF77" gives R 0, G 255, B 119.
        If t_fontcolor_fore.Text.Length = 6 AndAlso t_fontcolor_back.Text.Length = 6 Then
            l_fontsample_fore.ForeColor = Color.FromArgb(Convert.ToInt32(t_fontcolor_fore.Text.Substring(0, 2), 16), Convert.ToInt32(t_fontcolor_fore.Text.Substring(2, 2), 16), Convert.ToInt32(t_fontcolor_fore.Text.Substring(4, 2), 16))
        End If
    End Sub

    ''' <summary>
    ''' Opens the colour picker on the current manual colour and writes the chosen colour back as
    ''' RRGGBB, which then recolours the sample through t_fontcolor_TextChanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A colour text shorter than six digits leaves the dialog on its last colour.
        ColorDialog1.Color = fWindowState.FontColorOf(fWindowState.wsFontColor.USER, t_fontcolor_fore.Text, ColorDialog1.Color)

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' ToArgb gives AARRGGBB, eight hex digits with an opaque alpha; RRGGBB follows it.
            t_fontcolor_fore.Text = Hex(ColorDialog1.Color.ToArgb).Substring(2)
        End If
    End Sub

    ''' <summary>
    ''' The file dialog opens in the data folder with the current name preselected. Choosing a file
    ''' also turns off the default background.
    ''' </summary>
    Private Sub bBackgroundFilename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bBackgroundFilename.Click
        OpenFileDialog1.InitialDirectory = ProgramCommonValue.DataPath
        OpenFileDialog1.FileName = tBackgroundFilename.Text
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tBackgroundFilename.Text = OpenFileDialog1.FileName
            cDefaultBG.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking the box clears the file name, and the cleared name shows the built-in image.
    ''' Unchecking it changes nothing until a file is chosen.
    ''' </summary>
    Private Sub cDefaultBG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cDefaultBG.CheckedChanged
        If cDefaultBG.Checked Then
            tBackgroundFilename.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Loads the named file into the sample label. Any failure, such as an empty name, a missing
    ''' file or a non-image, lands in Catch and shows the built-in image instead.
    ''' </summary>
    Private Sub tBackgroundFilename_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tBackgroundFilename.TextChanged
        Try
            ' The previous file's bitmap is let go, and its file with it.
            If l_fontsample_fore.BackgroundImage IsNot PictureBox2.BackgroundImage Then l_fontsample_fore.BackgroundImage?.Dispose()
            l_fontsample_fore.BackgroundImage = Nothing
            l_fontsample_fore.BackgroundImage = New Bitmap(tBackgroundFilename.Text)
            ' A loaded image replaces any plain background colour the sample had.
            l_fontsample_fore.BackColor = SystemColors.Control
        Catch
            l_fontsample_fore.BackgroundImage = PictureBox2.BackgroundImage
        End Try
    End Sub

    ''' <summary>
    ''' Puts the selected station on preset 11, saves everything and closes the dialog, so that the
    ''' caller can switch to preset 11 through DirectSet.
    ''' </summary>
    Private Sub miListenNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miListenNow.Click
        Dim iID As Integer
        Dim editItem As StreamURLData

        ' Without a selected row nothing happens. Column 0 holds the list position, which
        ' SetChannelList also stored as InnerID.
        If ListView1.SelectedItems.Count < 1 Then Return
        iID = cfdata.getIndex(Val(ListView1.SelectedItems(0).SubItems(0).Text))
        If iID < 0 Then Return
        ' Loading the row sets EditID to its InnerID, so AddItem receives the station's own entry
        ' rather than -1.
        SetChannelData(cfdata.Item(iID))
        editItem = GetChannelData()
        If editItem Is Nothing Then Return

        editItem.ChannelNO = 11
        ' Preset 11 is first taken away from whichever row held it, so no other station keeps it.
        ChannelIdCheck(editItem.ChannelNO)

        cfdata.AddItem(editItem, EditID)

        ' Clearing the fields resets EditID to -1, which is why EditID is set to 11 only
        ' afterwards.
        SetChannelData(Nothing)
        SetChannelList()
        EditID = editItem.ChannelNO


        DataSave()
    End Sub

    ''' <summary>
    ''' Rebuilds the list view from cfdata.Item and renumbers each InnerID to its array position.
    ''' Every AddItem, DeleteItem or preset change is therefore followed by this call, which keeps
    ''' column 0 and InnerID in step.
    ''' </summary>
    Private Sub SetChannelList()
        ListView1.Items.Clear()
        If cfdata.Item IsNot Nothing Then
            Dim lvItem(4) As String

            MaxCount = 0
            While MaxCount < cfdata.Item.Length
                lvItem(0) = MaxCount.ToString
                ' A preset of 0 or below shows as a blank cell. ChannelIdCheck reads a blank cell
                ' as 0.
                If cfdata.Item(MaxCount).ChannelNO <= 0 Then
                    lvItem(1) = ""
                Else
                    lvItem(1) = cfdata.Item(MaxCount).ChannelNO.ToString
                End If

                lvItem(2) = cfdata.Item(MaxCount).ChannelName
                lvItem(3) = cfdata.Item(MaxCount).ChannelURL
                lvItem(4) = cfdata.Item(MaxCount).HomePageURL
                ListView1.Items.Add(New ListViewItem(lvItem))
                cfdata.Item(MaxCount).InnerID = MaxCount
                MaxCount += 1
            End While

        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked row into the edit fields. getIndex maps the row's column-0 value back to
    ''' an array index, and a negative result means no match.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Dim iID As Integer

        If ListView1.SelectedItems Is Nothing Then Return
        If ListView1.SelectedItems.Count < 1 Then Return

        iID = cfdata.getIndex(Val(ListView1.SelectedItems(0).SubItems(0).Text))
        If iID < 0 Then Return
        SetChannelData(cfdata.Item(iID))
    End Sub

    ''' <summary>
    ''' A right-click opens the context menu at the pointer, in list coordinates.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenu1.Show(CType(sender, Control), New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub bClearText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bClearText.Click
        SetChannelData(Nothing)
    End Sub

    ''' <summary>
    ''' Registers the edit fields: as a new entry when EditID is -1, or under the loaded station's
    ''' EditID otherwise. The preset is first cleared from other rows, then the fields are emptied
    ''' and the list is renumbered.
    ''' </summary>
    Private Sub bRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bRegist.Click
        Dim editItem As StreamURLData = GetChannelData()

        If editItem Is Nothing Then Return
        ChannelIdCheck(editItem.ChannelNO)

        cfdata.AddItem(editItem, EditID)

        SetChannelData(Nothing)
        SetChannelList()
    End Sub

    ''' <summary>
    ''' Deletes the entry loaded in the edit fields, then clears the fields and renumbers the list.
    ''' </summary>
    Private Sub bDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bDelete.Click
        cfdata.DeleteItem(cfdata.getIndex(EditID))
        SetChannelData(Nothing)
        SetChannelList()
    End Sub

    ''' <summary>
    ''' Keeps the field contents but forgets the loaded station, so the next register creates a
    ''' second entry with the same data.
    ''' </summary>
    Private Sub bCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCopy.Click
        bRegist.Text = cRegist
        bDelete.Enabled = False
        bCopy.Enabled = False
        EditID = -1
    End Sub

    ''' <summary>
    ''' Takes the given preset away from every listed station that holds it, by passing each such
    ''' row's column-0 id to ChannelIdReplace with -1. Blank preset cells read as 0, so a channelNO
    ''' of -1 matches no row.
    ''' </summary>
    Private Function ChannelIdCheck(ByVal channelNO As Integer) As Integer

        Dim tmpObj As Object
        For Each tmpObj In ListView1.Items()
            ' Works from the list view rather than from cfdata, so SetChannelList must have run
            ' since the last change.
            If Val(tmpObj.subItems(1).text) = channelNO Then
                cfdata.ChannelIdReplace(Val(tmpObj.subItems(0).text), -1)
            End If
        Next

    End Function

    ''' <summary>
    ''' With Nothing, it clears the edit tab and returns to new-station mode (EditID -1, delete and
    ''' copy disabled). Otherwise it loads the station's fields and switches to change mode under
    ''' the station's InnerID.
    ''' </summary>
    Private Sub SetChannelData(ByVal sd As StreamURLData)
        Dim tmpObj As Object
        If sd Is Nothing Then
            cNOAPattern.SelectedIndex = 0
            ' Only TextBoxes placed directly on TabPage6 are cleared.
            For Each tmpObj In TabPage6.Controls
                If tmpObj.GetType Is GetType(TextBox) Then tmpObj.text = ""
            Next
            tDefaultName.Text = ""
            bRegist.Text = cRegist
            bDelete.Enabled = False
            bCopy.Enabled = False
            EditID = -1
        Else
            ' A preset outside 1 to MaxChannel is shown as blank.
            If sd.ChannelNO > 0 AndAlso sd.ChannelNO <= MaxChannel Then
                tChannel.Text = sd.ChannelNO.ToString
            Else
                tChannel.Text = ""
            End If
            tName.Text = sd.ChannelName
            tHPURL.Text = sd.HomePageURL
            tLiveURL.Text = sd.ChannelURL
            tNOAURL.Text = sd.NOAAddress
            ' GetChannelData stores the pattern back as 2 raised to this combo index.
            cNOAPattern.SelectedIndex = sd.getAttr

            tKeyText1.Text = sd.KeyText1
            tKeyText2.Text = sd.KeyText2
            tKeyText3.Text = sd.KeyText3
            EditID = sd.InnerID

            bRegist.Text = cChange
            bDelete.Enabled = True
            bCopy.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Shows the area's default name for the typed preset. It reads ListBox1 entry preset - 1 and
    ''' drops the first three characters of its "NN: name" text. Catch covers a preset beyond
    ''' ListBox1's item count.
    ''' </summary>
    Private Sub tChannel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tChannel.TextChanged

        tDefaultName.Text = ""
        Dim iChannel As Integer
        Try
            iChannel = Val(tChannel.Text)
            If iChannel > 0 AndAlso iChannel <= MaxChannel Then
                tDefaultName.Text = ListBox1.Items.Item(iChannel - 1).ToString.Substring(3)
            End If
        Catch
            tDefaultName.Text = ""
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new StreamURLData from the edit fields. It returns Nothing, after a message box,
    ''' when the name or the stream URL is empty.
    ''' </summary>
    Private Function GetChannelData() As StreamURLData

        Dim sd As New StreamURLData
        If tName.Text = "" Then
            MsgBox(msgNoChannelName, MsgBoxStyle.OkOnly, msgErrorTitle)
            Return Nothing
        End If
        If tLiveURL.Text = "" Then
            MsgBox(msgNoChannelLive, MsgBoxStyle.OkOnly, msgErrorTitle)
            Return Nothing
        End If

        ' A blank preset, or one outside 0 to MaxChannel, becomes -1. Int drops any fraction, so
        ' "3.7" gives 3.
        If tChannel.Text = "" Then
            sd.ChannelNO = -1
        ElseIf Val(tChannel.Text) < 0 OrElse Val(tChannel.Text) > MaxChannel Then
            sd.ChannelNO = -1
        Else
            sd.ChannelNO = Int(Val(tChannel.Text))
        End If
        sd.ChannelName = tName.Text
        sd.HomePageURL = tHPURL.Text
        sd.ChannelURL = tLiveURL.Text
        sd.NOAAddress = tNOAURL.Text
        ' The pattern is kept as a single bit flag: combo index 0 gives 1, and index 2 gives 4.
        sd.Attr = 2 ^ cNOAPattern.SelectedIndex

        sd.KeyText1 = tKeyText1.Text
        sd.KeyText2 = tKeyText2.Text
        sd.KeyText3 = tKeyText3.Text
        ' Carries the loaded station's id, or -1, into AddItem.
        sd.InnerID = EditID

        Return sd
    End Function

    ''' <summary>
    ''' Exports the edit fields as one station, either to an XML file or through the XMLSave
    ''' overload that takes no file name when the clipboard option is chosen.
    ''' </summary>
    Private Sub bExport_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bExport.Click
        Dim sd As StreamURLData

        sd = GetChannelData()
        If sd Is Nothing Then Return

        If rb_file.Checked = True Then
            SaveFileDialog1.Filter = "XMLファイル(*.XML)|*.XML"
            SaveFileDialog1.AddExtension = True
            SaveFileDialog1.InitialDirectory = Application.StartupPath
            ' The suggested file name is the station name with the characters forbidden in Windows
            ' file names, and all whitespace, removed; for example, "AB:C D" becomes "ABCD".
            SaveFileDialog1.FileName = Regex.Replace(sd.ChannelName, "[\\\/\:\*\?\""\<\>\|\s]", "")
            SaveFileDialog1.DefaultExt = "xml"
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return
            If ProgramCommonValue.XMLSave(SaveFileDialog1.FileName, sd) = True Then
                MsgBox(msgSaveComplete)
            Else
                MsgBox(msgSaveImComplete)
            End If
        ElseIf rb_clipboard.Checked = True Then
            ProgramCommonValue.XMLSave(sd)
        End If
    End Sub

    ''' <summary>
    ''' Reads one station from a file or from the clipboard, checks its name and stream URL, and
    ''' loads it into the edit fields. The station is added only when the user then registers it.
    ''' </summary>
    Private Sub bImport_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bImport.Click
        Dim sd As New StreamURLData
        If rb_file.Checked = True Then
            OpenFileDialog1.Filter = "XMLファイル(*.XML)|*.XML"
            OpenFileDialog1.InitialDirectory = Application.StartupPath
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return
            If ProgramCommonValue.XMLLoad(OpenFileDialog1.FileName, sd) = False Then
                MsgBox(msgLoadImComplete)
                Return
            End If
        ElseIf rb_clipboard.Checked = True Then
            If ProgramCommonValue.XMLLoad(sd) = False Then
                MsgBox(msgLoadImComplete)
                Return
            End If
        End If
        If sd.ChannelName = "" Then
            MsgBox(msgNoChannelName, MsgBoxStyle.OkOnly, msgErrorTitle)
            Return
        End If
        If sd.ChannelURL = "" Then
            MsgBox(msgNoChannelLive, MsgBoxStyle.OkOnly, msgErrorTitle)
            Return
        End If
        ' An Attr of 0 would match no single pattern bit, so it is set to 1, the first pattern.
        If sd.Attr = 0 Then sd.Attr = 1
        SetChannelData(sd)
        ' A read station has no InnerID (0, the first row's), so it is registered as a new one.
        bCopy_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Appends every station returned by GetInternetRadioChannelDatas as a new entry. A Nothing or
    ''' empty result leaves the list unchanged.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim channelOpenList As StreamURLDatas = RadikoURLDatas.GetInternetRadioChannelDatas
        Dim i As Integer
        If channelOpenList IsNot Nothing Then
            If channelOpenList.Item.Length < 1 Then Exit Sub
            For i = 0 To channelOpenList.Item.Length - 1
                cfdata.AddItem(channelOpenList.Item(i), -1)
            Next
            SetChannelList()
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as Button2_Click, with the list returned by GetSimulRadioChannelDatas.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim channelOpenList As StreamURLDatas = RadikoURLDatas.GetSimulRadioChannelDatas
        Dim i As Integer
        If channelOpenList IsNot Nothing Then
            If channelOpenList.Item.Length < 1 Then Exit Sub
            For i = 0 To channelOpenList.Item.Length - 1
                cfdata.AddItem(channelOpenList.Item(i), -1)
            Next
            SetChannelList()
        End If
    End Sub

    ''' <summary>
    ''' Fills the search box with a fixed start page; Button4 does the same with another one.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        tAsxSearchURL.Text = "http://www.shoutcast.com/Internet-Radio/"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        tAsxSearchURL.Text = "http://www.simulradio.jp/"
    End Sub

    ''' <summary>
    ''' Runs the search on the UI thread. AsxLog calls DoEvents, which lets a second click on this
    ''' button, now labelled Cancel, arrive and set AbortFlag while the search is still running.
    ''' </summary>
    Private Sub bAsxSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAsxSearch.Click
        If Me.Searching = True And Me.AbortFlag = False Then
            AsxLog(tAsxSearchURL.Text & "の解析を中止しました。")
            AbortFlag = True
            ' The button stays disabled until the running search unwinds and re-enables it at the
            ' end.
            sender.enabled = False
            Exit Sub
        End If

        TestListenStop()
        lAsxList.Items.Clear()
        tAsxURL.Text = ""
        tAsxRegistName.Text = ""
        tRegistHP.Text = tAsxSearchURL.Text
        AsxLog("-")
        AsxLog(tAsxSearchURL.Text & "の解析を開始します。")
        sender.text = "Cancel"
        Searching = True

        System.Windows.Forms.Application.DoEvents()
        Try
            ' An address containing ".pls" after its first character is read directly as a
            ' playlist. Any other address is fetched as a page, decoded with the name in
            ' cTextCode, and scanned.
            If tRegistHP.Text.ToLower().IndexOf(".pls") > 0 Then
                Dim t As String
                t = getPlayList(tRegistHP.Text)
                If t <> "" Then
                    lAsxList.Items.Add(t)
                End If
                AsxLog(t & "を検出しました。")
            Else
                AsxSearch(webResponse(tRegistHP.Text, cTextCode.Text), tRegistHP.Text)
            End If
        Catch ex As Exception
            AsxLog("エラー: " & ex.Message)
        End Try
        AsxLog(tRegistHP.Text & "の解析を終了しました。")
        Searching = False
        AbortFlag = False
        sender.enabled = True
        sender.text = "Search"

    End Sub

    ''' <summary>
    ''' Splits the page on "&lt;" so that each piece starts with a tag name. The text of the latest
    ''' title tag is remembered and used as the name of later links that bring no title of their
    ''' own.
    ''' </summary>
    Private Sub AsxSearch(ByVal text As String, ByVal URL As String)
        Dim i As Integer
        Dim j As Integer
        Dim tnurl As String
        Dim asxurls() As String
        Dim title As String

        If AbortFlag = True Then Return

        asxurls = text.Split(New Char() {"<"c})
        If asxurls.Length > 0 Then
            title = ""
            For i = 0 To asxurls.Length - 1
                If asxurls(i).Length > 5 AndAlso asxurls(i).ToLower.Substring(0, 5) = "title" Then
                    ' webResponse ends every line with CRLF, which is cut off here. Substring(6)
                    ' skips "title>".
                    If asxurls(i).EndsWith(vbCrLf) Then asxurls(i) = asxurls(i).Substring(0, asxurls(i).Length - 2)
                    title = LTrim(asxurls(i).Substring(6))
                End If
                tnurl = getASXURL(asxurls(i), URL)
                If tnurl <> "" Then
                    ' A "./" link is resolved against the page address. For example, a page at
                    ' .../dir/page.html with the link ./a.asx gives .../dir/a.asx.
                    If tnurl.Substring(0, 2) = "./" Then
                        If URL.Substring(URL.Length - 1) = "/" Then
                            tnurl = URL & tnurl.Substring(2)
                        Else
                            j = URL.LastIndexOf("/")
                            tnurl = URL.Substring(0, j + 1) & tnurl.Substring(2)
                        End If
                    End If

                    ' getASXTitle appends "|title" when the linked file has a title tag.
                    tnurl = getASXTitle(tnurl)

                    If tnurl.IndexOf("|") < 0 Then
                        ' The page title is cut at the first "|" or " - "; for example, "Station -
                        ' Home" becomes "Station".
                        tnurl = tnurl & "|" & Regex.Replace(title, "(\||\s-\s).*", "")
                    End If
                    lAsxList.Items.Add(tnurl)
                    AsxLog(tnurl & "を検出しました。")
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Finds a link in one tag piece: href in an a tag, data in an object tag, or the value after
    ''' filename in a param tag. The offsets skip the attribute name plus "=". A quoted value runs
    ''' to the next quote, and an unquoted one to the next space. .asx, .asf and .wax links are
    ''' returned as they are, a .pls link comes back through getPlayList as "url|title", and
    ''' anything else gives "".
    ''' </summary>
    Private Function getASXURL(ByVal src As String, ByVal URL As String) As String
        Dim ss, se As Integer
        Dim re As Boolean = False
        Dim ret As String
        If AbortFlag = True Then Return ""

        ' Pieces shorter than 10 characters are skipped, which also keeps the Substring(0, 6) test
        ' in range.
        If src.Length < 10 Then Return ""

        If src.ToLower.Substring(0, 1) = "a" Then
            ss = src.ToLower().IndexOf("href")
            If ss >= 0 Then ss = ss + 5
        ElseIf src.ToLower.Substring(0, 6) = "object" Then
            ss = src.ToLower().IndexOf("data")
            If ss >= 0 Then ss = ss + 5
        ElseIf src.ToLower.Substring(0, 5) = "param" Then
            ss = src.ToLower().IndexOf("filename"" value")
            If ss >= 0 Then ss = ss + 16
        Else
            ss = -1
        End If
        If ss < 0 Then Return ""

        If src.Substring(ss, 1) = """" Then
            ss = ss + 1
            se = src.Substring(ss).IndexOf(""""c)
        Else
            se = src.Substring(ss).IndexOf(" ")
        End If

        If se < 0 Then Return ""

        ret = src.Substring(ss, se)
        If re = True Then
            AsxSearch(webResponse(ret), URL)
        End If
        ' IndexOf must be greater than 0, so an extension at the very start of the link does not
        ' count.
        If ret.ToLower.IndexOf(".asx") > 0 Then
            Return ret
        ElseIf ret.ToLower.IndexOf(".asf") > 0 Then
            Return ret
        ElseIf ret.ToLower.IndexOf(".wax") > 0 Then
            Return ret
        ElseIf ret.ToLower.IndexOf(".pls") > 0 Then
            Return getPlayList(ret)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Downloads a PLS playlist, splits it on line feeds, and takes the first File entry's value
    ''' and the first Title entry's text. It returns "url|title", or "" when no File line is found.
    ''' </summary>
    Private Function getPlayList(ByVal ret As String) As String
        Dim i As Integer
        Dim m As Integer
        Dim plsText As String = webResponse(ret)
        Dim tnurl As String = ""
        Dim taryTitle As String = ""

        Dim tary() As String
        Dim bFileCheck As Boolean
        Dim bTitleCheck As Boolean

        tary = plsText.Split(New Char() {Chr(&HA)})
        If tary Is Nothing OrElse tary.Length < 1 Then Return ""

        tnurl = ""
        taryTitle = ""
        bFileCheck = False
        bTitleCheck = False
        For i = 0 To tary.Length - 1

            If bFileCheck = False AndAlso tary(i).Length >= 4 AndAlso tary(i).ToLower.Substring(0, 4) = "file" Then
                m = tary(i).IndexOf("=")
                tnurl = Regex.Replace(tary(i).Substring(m + 1), "(\n|\r)", "")
                bFileCheck = True

            ElseIf bTitleCheck = False AndAlso tary(i).Length >= 5 AndAlso tary(i).ToLower.Substring(0, 5) = "title" Then
                ' The title starts after ")" when there is one, otherwise after "=". Substring(m +
                ' 1) also skips one character: "Title1=(#1) Name" gives "Name".
                m = tary(i).IndexOf(")") + 1
                If m <= 0 Then m = tary(i).IndexOf("=")
                taryTitle = Regex.Replace(tary(i).Substring(m + 1), "(\n|\r)", "")
                m = taryTitle.IndexOf("|")
                ' The title is cut at "|", so that the separator in "url|title" stays unique.
                If m > 0 Then taryTitle = taryTitle.Substring(0, m)
                bTitleCheck = True
            End If
        Next
        If tnurl <> "" Then
            Return tnurl & "|" & taryTitle
        End If

        Return ""

    End Function

    ''' <summary>
    ''' Fetches the linked file as Shift-JIS and takes the text between the first &lt;title&gt; and
    ''' &lt;/title&gt;. Without both tags, or with an empty download, it returns the URL unchanged.
    ''' </summary>
    Private Function getASXTitle(ByVal asxurl As String) As String
        Dim aStr As String = webResponse(asxurl, "Shift-JIS")
        Dim ss, e As Integer
        Dim title As String
        If aStr <> "" Then
            ss = aStr.ToLower.IndexOf("<title>")
            e = aStr.ToLower.IndexOf("</title>")
            If ss >= 0 AndAlso e >= 0 Then
                title = aStr.Substring(ss + 7, e - ss - 7)
                Return asxurl & "|" & title
            End If
        End If
        Return asxurl
    End Function

    ''' <summary>
    ''' Sends an HTTP/1.0 GET and decodes the body with the named encoding, or UTF-8 when none is
    ''' given. It returns the body's lines, each ended with CRLF. Any exception, including an
    ''' unknown encoding name, gives "".
    ''' </summary>
    Private Function webResponse(ByVal URL As String, Optional ByVal textcode As String = "") As String
        Dim sb As New StringBuilder()
        Dim enc As System.Text.Encoding
        Dim sr As StreamReader
        Dim st As Stream
        Dim req As HttpWebRequest
        Dim res As WebResponse = Nothing

        Try

            If URL.IndexOf("http://") < 0 Then URL = "http://" & URL
            req = DirectCast(WebRequest.Create(URL), HttpWebRequest)
            req.ProtocolVersion = New Version("1.0")
            req.UserAgent = "Mozilla/4.0"
            req.Accept = "*/*"
            req.Headers.Set("Pragma", "no-cache")
            req.Referer = URL
            res = req.GetResponse()
            st = res.GetResponseStream()

            If textcode <> "" Then
                enc = System.Text.Encoding.GetEncoding(textcode)
            Else
                enc = System.Text.Encoding.GetEncoding("UTF-8")
            End If

            sr = New StreamReader(st, enc)
            ' Peek gives -1 whenever the network has sent nothing more yet, so the end is asked for.
            While Not sr.EndOfStream
                sb.Append(sr.ReadLine()).Append(vbCrLf)
            End While
            res.Close()
            sr.Close()
            Return sb.ToString()
        Catch
            Return ""
        Finally
            If res IsNot Nothing Then res.Close()
        End Try

    End Function
    ''' <summary>
    ''' Puts the newest message on top. DoEvents repaints the status box and also runs queued clicks
    ''' during a search.
    ''' </summary>
    Private Sub AsxLog(ByVal src As String)
        tStatus.Text = src & vbCrLf & tStatus.Text
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Used as indices into mp2BT. The play button's text is the only record of the test player's
    ''' state.
    ''' </summary>
    Public Enum mp2State
        Stopped = 0
        Playing = 1
        Buffering = 2
    End Enum

    ''' <summary>
    ''' A second player used only for test listening, separate from StartUp.mp.
    ''' </summary>
    Private mp2 As WMPLib.WindowsMediaPlayer
    Private mp2BT() As String = {"Play", "Stop", "Buffering.."}

    ''' <summary>
    ''' When the button reads Play, it creates a fresh player for the chosen URL, shows Buffering
    ''' and starts Timer1 polling. In any other state it stops the test.
    ''' </summary>
    Private Sub bAsxPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAsxPlay.Click
        If bAsxPlay.Text = mp2BT(mp2State.Stopped) Then

            If tAsxURL.Text = "" Then Return

            mp2 = New WMPLib.WindowsMediaPlayerClass
            mp2.URL = tAsxURL.Text
            mp2.controls.play()
            bAsxPlay.Text = mp2BT(mp2State.Buffering)
            Timer1.Enabled = True
        Else
            TestListenStop()
        End If

    End Sub

    Private Sub lAsxList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lAsxList.SelectedIndexChanged
        ' Items hold "url|title"; the title part is optional. With none selected there is nothing
        ' to read.
        If sender.selectedItem Is Nothing Then Return
        Dim selItem() As String = sender.selectedItem.split("|")

        tAsxURL.Text = selItem(0)
        If selItem.Length > 1 Then
            tAsxRegistName.Text = selItem(1)
        End If

        TestListenStop()
    End Sub

    ''' <summary>
    ''' Acts only when a test is running or buffering: it stops and releases the test player, resets
    ''' the button, and restarts the main player if there is one.
    ''' </summary>
    Private Sub TestListenStop()
        If bAsxPlay.Text <> mp2BT(mp2State.Stopped) Then
            If mp2 IsNot Nothing Then
                mp2.controls.stop()
                mp2.close()
                mp2 = Nothing
            End If
            bAsxPlay.Text = mp2BT(mp2State.Stopped)
            If StartUp.mp IsNot Nothing Then StartUp.mp.controls.play()
        End If
    End Sub

    ''' <summary>
    ''' Polls the test player. Once it plays, the main player is stopped so that only one stream
    ''' sounds, and polling ends. A Ready state ends the test.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If mp2 Is Nothing Then
            Timer1.Enabled = False
            Exit Sub
        End If
        If mp2.playState = WMPPlayState.wmppsPlaying Then
            If StartUp.mp IsNot Nothing Then
                StartUp.mp.controls.stop()
            End If
            bAsxPlay.Text = mp2BT(mp2State.Playing)
            Timer1.Enabled = False
        ElseIf mp2.playState = WMPPlayState.wmppsReady Then
            TestListenStop()
        End If
    End Sub

    Private Sub bAsxRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAsxRegist.Click

        Call SearchAsxTabRegist()

    End Sub

    Private Sub bAsxDirectSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAsxDirectSet.Click

        ' The entry is registered on preset 11. The register resets EditID, so 11 is set after it
        ' and carries the preset out through DirectSet when DataSave closes the dialog.
        Call SearchAsxTabRegist("11")
        EditID = 11
        DataSave()

    End Sub

    ''' <summary>
    ''' Fills the edit tab from the chosen search result and registers it as a new station on the
    ''' preset in ch (blank means none), then returns to the first tab. An empty name only shows a
    ''' message.
    ''' </summary>
    Private Sub SearchAsxTabRegist(Optional ByVal ch As String = "")
        If tAsxRegistName.Text <> "" Then
            Dim sd As StreamURLData
            ' Clearing first sets EditID to -1, so AddItem adds a new entry instead of replacing
            ' the station loaded before.
            SetChannelData(Nothing)
            tChannel.Text = ch
            tName.Text = tAsxRegistName.Text
            tLiveURL.Text = tAsxURL.Text
            tHPURL.Text = tRegistHP.Text

            sd = GetChannelData()
            If sd Is Nothing Then Return
            ChannelIdCheck(sd.ChannelNO)

            cfdata.AddItem(sd, EditID)

            SetChannelData(Nothing)
            SetChannelList()
            TabControl1.SelectedIndex = 0
        Else
            MsgBox(msgNoChannelName, MsgBoxStyle.OkOnly, msgErrorTitle)
        End If
    End Sub

    Private listViewItemSorter As ListViewItemComparer ' アイテム並び替え用クラス
    ''' <summary>
    ''' Passes the clicked column to the comparer and re-sorts. Column 0 still holds each row's id,
    ''' so selection keeps working after sorting.
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        listViewItemSorter.Column = e.Column                        ' カラム番号をカスタムクラス側に知らせる
        ListView1.Sort()                            ' ソート実行
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with "NN: name" for the area's stations, numbered from 01 and stopping at the
    ''' first unnamed one. It uses the same index-to-area mapping as DataSave.
    ''' </summary>
    Private Sub cRadikoArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cRadikoArea.SelectedIndexChanged

        Dim sd As StreamURLData
        Dim sds As StreamURLDatas
        Dim areaID As RadikoURLDatas.Pref
        Dim i As Integer

        If cRadikoArea.SelectedIndex = cRadikoArea.Items.Count - 1 Then
            areaID = RadikoURLDatas.Pref.OVERSEA99
        Else
            areaID = cRadikoArea.SelectedIndex + 1
        End If
        sds = RadikoURLDatas.GetRadikoChannelDatas(areaID)


        ListBox1.Items.Clear()
        i = 0
        For Each sd In sds.Item
            If sd.ChannelName = "" Then Exit For
            i = i + 1
            ListBox1.Items.Add(Format(i, "00: ") & sd.ChannelName)
        Next

    End Sub

    ''' <summary>
    ''' The map is rebuilt each time its tab becomes visible, so it reflects edits made on other
    ''' tabs.
    ''' </summary>
    Private Sub TabPage3_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.VisibleChanged

        If Not sender.visible Then Exit Sub
        ChannelMapReWrite()

    End Sub

    ''' <summary>
    ''' Lists the area's preset map, marking preset index as "[*NN: name ]"; for example, index 3
    ''' gives "[*03: ...]". The before-combo lists the presets, and the after-combo lists every
    ''' stored station. Any exception leaves the lists as far as they were filled.
    ''' </summary>
    Private Sub ChannelMapReWrite(Optional ByVal index As Integer = 0)
        Dim i As Integer
        lChannelMap.Items.Clear()
        cChannelBefore.Items.Clear()
        cChannelAfter.Items.Clear()
        Dim tmpSD As StreamURLData
        Try
            ChannelMapData = RadikoURLDatas.GetChannelMap(cRadikoArea.SelectedIndex + 1, cfdata)

            If cfdata.Item IsNot Nothing Then
                For Each tmpSD In cfdata.Item
                    cChannelAfter.Items.Add(tmpSD.ChannelName)
                Next
            End If

            For i = 0 To ChannelMapData.Length - 1
                If i + 1 = index Then
                    lChannelMap.Items.Add(Format(i + 1, "[*00: ") & ChannelMapData(i).ChannelName & " ]")
                Else
                    lChannelMap.Items.Add(Format(i + 1, "00: ") & ChannelMapData(i).ChannelName)
                End If
                cChannelBefore.Items.Add(Format(i + 1, "00: ") & ChannelMapData(i).ChannelName)
            Next
        Catch
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Every key in this combo is marked as handled; cChannelAfter below does the same.
    ''' </summary>
    Private Sub cChannelBefore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cChannelBefore.KeyDown
        e.Handled = True
    End Sub

    Private Sub cChannelAfter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cChannelAfter.KeyDown
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Reads "NN: name" from the before-combo. The station with that name loses its preset, and the
    ''' station chosen in the after-combo gets preset NN. For example, "05: Foo" clears Foo's preset
    ''' and gives preset 5 to the chosen station. A number below 1 or above MaxChannel changes
    ''' nothing.
    ''' </summary>
    Private Sub bChannelMapChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bChannelMapChange.Click

        Dim i As Integer, ch As Integer
        If cChannelBefore.Text.Length < 3 Then Exit Sub
        ch = cChannelBefore.Text.Substring(0, 2)

        If ch < 1 Then
        ElseIf ch > MaxChannel Then
            Exit Sub
        Else
            i = cfdata.SearchItem(cChannelBefore.Text.Substring(4))
            If i >= 0 Then
                cfdata.Item(i).ChannelNO = -1
            End If
            If cChannelAfter.Text.Length > 2 Then
                i = cfdata.SearchItem(cChannelAfter.Text)
                If i < 0 Then Exit Sub
                cfdata.Item(i).ChannelNO = ch
            End If
            Call ChannelMapReWrite(ch)
            SetChannelList()
            cChannelAfter.Text = ""
            cChannelBefore.Text = ""
        End If


    End Sub


End Class
