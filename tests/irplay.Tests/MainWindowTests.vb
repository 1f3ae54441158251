''' <summary>
''' Form1: start, listen to a preset, volume, settings dialog, exit.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTests

    <Fact> Public Sub FirstStartOpensWithDefaultsAndSavesThem()
        ' With no settings file, Form1 saves its defaults at once: channel 1 and volume 50.
        NewDataPath()
        Dim f As Form1 = OpenMainWindow()
        ' No background file is set, so the form keeps its own bitmap.
        Assert.Same(f.BackGroundBitmap, f.BackgroundImage)
        Assert.Equal("01: OTTAVA", f.lChannel.Text)
        Assert.Equal("16: NHK FM", f.miChannel.MenuItems(15).Text)
        Assert.Equal(50, StartUp.mp.settings.volume)
        Assert.Equal(1, ReadSettings().ListenChannel)
        f.Close()
    End Sub

    <Fact> Public Sub StartAppliesTheSavedSettings()
        ' A 4 by 4 bitmap in a temp file shows, through its width, that the background was loaded
        ' from the file.
        Dim bg As String = IO.Path.GetTempFileName()
        Using b As New Bitmap(4, 4)
            b.Save(bg)
        End Using
        WriteSettings(Sub(su)
                          su.WindowStateTopMost = True
                          su.WindowState.FontColor = fWindowState.wsFontColor.USER
                          ' The first six hex digits are the foreground, FF0000, which makes the
                          ' labels red.
                          su.WindowState.FontColorString = "FF0000000000"
                          su.BackgroundImgFile = bg
                          su.PlayerVolume = 30
                          su.ListenChannel = 3
                          su.WindowPosition = New Point(210, 160)
                      End Sub, Station("Mine", 3))
        Dim f As Form1 = OpenMainWindow()
        Assert.True(f.TopMost)
        Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb, f.lChannel.ForeColor.ToArgb)
        Assert.Equal(4, f.BackgroundImage.Width)
        Assert.Equal(30, StartUp.mp.settings.volume)
        Assert.Equal(New Point(210, 160), f.Location)
        Assert.Equal("03: Mine", f.lChannel.Text)
        f.Close()
    End Sub

    <Fact> Public Sub ChoosingAPresetPlaysItsStream()
        WriteSettings(Nothing, Station("Mine", 3))
        Dim f As Form1 = OpenMainWindow()
        ' Menu index 2 is preset 3, so the station on channel 3 plays.
        f.miChannel.MenuItems(2).PerformClick()
        Assert.Equal("http://127.0.0.1/Mine.asx", StartUp.mp.URL)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, StartUp.mp.playState)
        Assert.Equal("03: Mine", f.lChannel.Text)
        Assert.True(f.miChannel.MenuItems(2).Checked)
        f.Close()
        ' Close saves the channel last chosen.
        Assert.Equal(3, ReadSettings().ListenChannel)
    End Sub

    <Fact> Public Sub TheSliderSetsThePlayerVolume()
        NewDataPath()
        Dim f As Form1 = OpenMainWindow()
        f.miVolume.PerformClick()
        ' miVolume opens the slider at the current volume, 50 after a first start.
        Dim slider As VolumeSlider = OpenForm(Of VolumeSlider)()
        Assert.Equal(50, slider.Volume)
        slider.TrackBar1.Value = 70
        ' OnScroll is protected, so reflection raises Scroll as a user drag would.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(slider.TrackBar1, {EventArgs.Empty})
        Assert.Equal(70, StartUp.mp.settings.volume)
        ' A slider is open: no second one.
        f.miVolume.PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of VolumeSlider)())
        slider.Close()
        f.Close()
    End Sub

    <Fact> Public Sub VolumeStaysWithinRange()
        NewDataPath()
        Dim f As Form1 = OpenMainWindow()
        ' Relative steps by 5 times the sign of the delta: 50 + 5 × -1 = 45.
        f.SetVolume(Form1.SetVolumeOperationType.Relative, 5, -120, False)
        Assert.Equal(45, StartUp.mp.settings.volume)
        f.SetVolume(Form1.SetVolumeOperationType.Absolute, 120, 0, False)
        Assert.Equal(100, StartUp.mp.settings.volume)
        ' 100 + 5 = 105 is clamped to 100, and on the next line -3 is raised to 0.
        f.SetVolume(Form1.SetVolumeOperationType.Relative, 5, 120, False)
        Assert.Equal(100, StartUp.mp.settings.volume)
        f.SetVolume(Form1.SetVolumeOperationType.Absolute, -3, 0, False)
        Assert.Equal(0, StartUp.mp.settings.volume)
        f.Close()
        Assert.Equal(0, ReadSettings().PlayerVolume)
    End Sub

    <Fact> Public Sub SettingsOkIsAppliedAndCancelChangesNothing()
        WriteSettings(Nothing)
        Dim f As Form1 = OpenMainWindow()
        ' Arranged before the click, because the dialog is modal and miSettings returns only after
        ' it closes.
        WhenShown(Of About)(Sub(dlg)
                                dlg.cb_FontColor.SelectedIndex = fWindowState.wsFontColor.Black
                                dlg.c_EnableHotkey.Checked = True
                                dlg.bOK.PerformClick()
                            End Sub)
        f.miSettings.PerformClick()
        Assert.Equal(Color.Cyan, f.lChannel.ForeColor)
        Assert.True(ReadSettings().EnableCheckItHotkey)

        ' Cancel changes neither the labels nor the file, which keeps the Black choice saved by
        ' OK.
        WhenShown(Of About)(Sub(dlg)
                                dlg.cb_FontColor.SelectedIndex = fWindowState.wsFontColor.White
                                dlg.bCancel.PerformClick()
                            End Sub)
        f.miSettings.PerformClick()
        Assert.Equal(Color.Cyan, f.lChannel.ForeColor)
        Assert.Equal(fWindowState.wsFontColor.Black, ReadSettings().WindowState.FontColor)
        f.Close()
    End Sub

    <Fact> Public Sub ListenNowPlaysPreset11()
        ' Channel -1 leaves the station off every preset until Listen now puts it on preset 11.
        WriteSettings(Nothing, Station("Mine", -1))
        Dim f As Form1 = OpenMainWindow()
        WhenShown(Of About)(Sub(dlg)
                                dlg.TabControl1.SelectedTab = dlg.TabPage6
                                dlg.ListView1.Items(0).Selected = True
                                dlg.miListenNow.PerformClick()
                            End Sub)
        f.miSettings.PerformClick()
        Assert.Equal("11: Mine", f.lChannel.Text)
        Assert.Equal("http://127.0.0.1/Mine.asx", StartUp.mp.URL)
        f.Close()
    End Sub

    <Fact> Public Sub ExitSavesPositionChannelAndVolumeBesideTheDialogsSettings()
        ' A dialog option written earlier must survive the save that Exit makes.
        WriteSettings(Sub(s) s.CopyToClipBoard = True)
        Dim f As Form1 = OpenMainWindow()
        f.miChannel.MenuItems(4).PerformClick()
        f.SetVolume(Form1.SetVolumeOperationType.Absolute, 20, 0, False)
        f.Location = New Point(230, 140)
        f.miExit.PerformClick()
        Dim su As StreamURLDatas = ReadSettings()
        Assert.Equal(5, su.ListenChannel)
        Assert.Equal(20, su.PlayerVolume)
        Assert.Equal(New Point(230, 140), su.WindowPosition)
        Assert.True(su.CopyToClipBoard)
    End Sub

End Class
