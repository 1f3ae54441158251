Public Class Form1

    Public Enum SetVolumeOperationType
        Absolute
        Relative
    End Enum

    ''' <summary>
    ''' The form's own background, kept by StartUp.Main; shown while no background file loads.
    ''' </summary>
    Public BackGroundBitmap As Bitmap

    Private cfdata As New StreamURLDatas
    ''' <summary>
    ''' The 16 presets, at index channel - 1, as the Channel ReMAP tab shows them.
    ''' </summary>
    Private ChannelMap() As StreamURLData
    Private NowChannel As StreamURLData
    ''' <summary>
    ''' A new loader per channel, so that a late LoadComplete of the last channel is not heard.
    ''' </summary>
    Private WithEvents noa As XmlDocumentAsync
    Private music As cMusic
    Private CheckedList As New ArrayList
    Friend WithEvents checkView As New CheckItView

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = ProgramCommonValue.ProgramName
        If ProgramCommonValue.XMLLoad(ProgramCommonValue.DataPath & DataFileName, cfdata) = False Then
            ' First start: defaults, saved at once so that the settings dialog finds them.
            cfdata.ListenChannel = 1
            cfdata.PlayerVolume = 50
            cfdata.WindowState.Refreshrate = 10
            SaveSettings()
        End If
        ApplySettings()
        Me.Location = cfdata.WindowPosition
        If cfdata.WindowStateMinimize Then Me.WindowState = FormWindowState.Minimized
        SetVolume(SetVolumeOperationType.Absolute, cfdata.PlayerVolume, 0, False)
        SetChannel(cfdata.ListenChannel)
    End Sub

    ''' <summary>
    ''' Applies what the settings dialog writes: TopMost, background, text colour, the presets of
    ''' the Radiko area (0 is Tokyo, as the dialog maps it) and the now-on-air refresh interval.
    ''' </summary>
    Private Sub ApplySettings()
        Me.TopMost = cfdata.WindowStateTopMost
        Try
            ' The previous file's bitmap is let go, and its file with it.
            If Me.BackgroundImage IsNot BackGroundBitmap Then Me.BackgroundImage?.Dispose()
            Me.BackgroundImage = New Bitmap(cfdata.BackgroundImgFile)
        Catch
            Me.BackgroundImage = BackGroundBitmap
        End Try

        Me.ForeColor = fWindowState.FontColorOf(cfdata.WindowState.FontColor, cfdata.WindowState.FontColorString, Me.ForeColor)

        Dim area As RadikoURLDatas.Pref = cfdata.AreaCode
        If area = 0 Then area = RadikoURLDatas.Pref.TOKYO13
        ChannelMap = RadikoURLDatas.GetChannelMap(area, cfdata)
        miChannel.MenuItems.Clear()
        For i As Integer = 0 To ChannelMap.Length - 1
            miChannel.MenuItems.Add(Format(i + 1, "00: ") & ChannelMap(i).ChannelName, AddressOf miChannelItem_Click)
        Next

        Timer1.Interval = Math.Max(5, cfdata.WindowState.Refreshrate) * 1000
    End Sub

    ''' <summary>
    ''' Window position, channel and volume go into cfdata.xml beside what the dialog wrote.
    ''' </summary>
    Private Sub SaveSettings()
        If Me.WindowState = FormWindowState.Normal Then cfdata.WindowPosition = Me.Location
        ProgramCommonValue.XMLSave(ProgramCommonValue.DataPath & DataFileName, cfdata)
    End Sub

    ''' <summary>
    ''' Plays preset ch (1 to 16; anything else plays 1) and, for the XML pattern (Attr 8), reads
    ''' its now-on-air XML now and every Refreshrate seconds.
    ''' </summary>
    Public Sub SetChannel(ByVal ch As Integer)
        If ch < 1 OrElse ch > ChannelMap.Length Then ch = 1
        NowChannel = ChannelMap(ch - 1)
        cfdata.ListenChannel = ch
        StartUp.mp.URL = NowChannel.ChannelURL
        StartUp.mp.controls.play()
        lChannel.Text = Format(ch, "00: ") & NowChannel.ChannelName
        For Each mi As MenuItem In miChannel.MenuItems
            mi.Checked = (mi.Index = ch - 1)
        Next

        music = Nothing
        lNowOnAir.Text = ""
        noa = Nothing
        Timer1.Enabled = False
        If NowChannel.getAttr = 3 AndAlso NowChannel.NOAAddress <> "" Then
            noa = New XmlDocumentAsync
            noa.LoadAsync(NowChannel.NOAAddress)
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub miChannelItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetChannel(CType(sender, MenuItem).Index + 1)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If noa IsNot Nothing Then noa.LoadAsync(NowChannel.NOAAddress)
    End Sub

    Private Sub noa_LoadComplete() Handles noa.LoadComplete
        ' Raised on the loader thread: the document is read on the UI thread.
        Me.BeginInvoke(New MethodInvoker(AddressOf ShowNowOnAir))
    End Sub

    ''' <summary>
    ''' KeyText2 and KeyText3 name the elements that hold the artist and the title. A failed load
    ''' or a missing element leaves the channel name alone and nothing to check.
    ''' </summary>
    Private Sub ShowNowOnAir()
        music = Nothing
        Try
            Dim m As New cMusic
            m.Artist = noa.GetElementsByTagName(NowChannel.KeyText2)(0).InnerText
            m.Title = noa.GetElementsByTagName(NowChannel.KeyText3)(0).InnerText
            music = m
            lNowOnAir.Text = m.Artist & " / " & m.Title
        Catch
            lNowOnAir.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Absolute sets value; Relative steps the volume by value in the direction of delta (the
    ''' mouse wheel's). The volume stays within 0 to 100. With showSlider the VolumeSlider opens
    ''' beside the window unless one is open.
    ''' </summary>
    Public Sub SetVolume(ByVal type As SetVolumeOperationType, ByVal value As Integer, ByVal delta As Integer, ByVal showSlider As Boolean)
        If type = SetVolumeOperationType.Relative Then value = cfdata.PlayerVolume + value * Math.Sign(delta)
        value = Math.Max(0, Math.Min(100, value))
        cfdata.PlayerVolume = value
        StartUp.mp.settings.volume = value
        If showSlider AndAlso Not VolumeChangingFlag Then
            Dim slider As New VolumeSlider
            slider.Volume = value
            slider.Location = New Point(Me.Right, Me.Top)
            slider.Show()
        End If
    End Sub

    Private Sub Form1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseWheel
        SetVolume(SetVolumeOperationType.Relative, 5, e.Delta, True)
    End Sub

    Private Sub miVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miVolume.Click
        SetVolume(SetVolumeOperationType.Absolute, cfdata.PlayerVolume, 0, True)
    End Sub

    Private Sub miSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSettings.Click
        ' The dialog rewrites the whole file, so it gets the current channel and volume first.
        SaveSettings()
        Dim dlg As New About
        ' Windows keeps a dialog centred on its owner within the screen; Mono does not, so the
        ' dialog is centred on the screen.
        dlg.StartPosition = FormStartPosition.CenterScreen
        dlg.ShowDialog(Me)
        If dlg.Apply Then
            ProgramCommonValue.XMLLoad(ProgramCommonValue.DataPath & DataFileName, cfdata)
            ApplySettings()
            ' DirectSet is the preset of Listen now and Direct, else -1.
            If dlg.DirectSet > 0 Then
                SetChannel(dlg.DirectSet)
            Else
                SetChannel(cfdata.ListenChannel)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Adds the song on air to the checked list and, as the settings say, to the clipboard and to
    ''' a search in the browser.
    ''' </summary>
    Private Sub CheckIt()
        If music Is Nothing Then Return
        CheckedList.Add(lNowOnAir.Text)
        checkView.CheckItData = CheckedList
        If cfdata.CopyToClipBoard Then Clipboard.SetDataObject(lNowOnAir.Text, True)
        If cfdata.DirectAmazon Then MusicSearch(lNowOnAir.Text)
    End Sub

    Private Sub miCheckIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCheckIt.Click
        CheckIt()
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If cfdata.EnableCheckItHotkey AndAlso e.KeyCode = Keys.F2 Then CheckIt()
    End Sub

    Private Sub miCheckedList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCheckedList.Click
        checkView.Location = New Point(Me.Left, Me.Bottom)
        checkView.CheckItData = CheckedList
        checkView.Show()
    End Sub

    Private Sub checkView_CheckedListCleared() Handles checkView.CheckedListCleared
        CheckedList.Clear()
        checkView.CheckItData = CheckedList
    End Sub

    Private Sub miExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExit.Click
        Me.Close()
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        SaveSettings()
        ' A load still running then finds no window to report to.
        noa = Nothing
    End Sub

End Class
