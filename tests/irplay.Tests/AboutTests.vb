''' <summary>
''' The settings dialog, driven through its own controls.
''' </summary>
Public Class AboutTests
    Inherits WindowTests

    ''' <summary>
    ''' The dialog on one of its tabs: a button clicks only while it shows.
    ''' </summary>
    Private Function OpenDialog(Optional ByVal tab As Integer = 0) As About
        ' Show rather than ShowDialog keeps the test in control, and DoEvents lets the tab switch
        ' take effect so that the buttons on that tab are shown and PerformClick works on them.
        Dim dlg As New About
        dlg.Show()
        dlg.TabControl1.SelectedIndex = tab
        Application.DoEvents()
        Return dlg
    End Function

    Private Function ListRows(ByVal dlg As About) As String()
        ' Each row becomes "channel:name" from sub-items 1 and 2, so station A on preset 3 reads
        ' "3:A" and a station with no preset reads ":A".
        Return dlg.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & ":" & i.SubItems(2).Text).ToArray()
    End Function

    Private Sub Register(ByVal dlg As About, ByVal name As String, ByVal ch As String)
        dlg.tName.Text = name
        dlg.tLiveURL.Text = "http://127.0.0.1/" & name
        dlg.tChannel.Text = ch
        dlg.bRegist.PerformClick()
    End Sub

    Private Sub SelectRow(ByVal dlg As About, ByVal index As Integer)
        ' DoEvents lets the selection handler copy the row into the text boxes before the test
        ' reads or changes them.
        dlg.ListView1.Items(index).Selected = True
        Application.DoEvents()
    End Sub

    <Fact> Public Sub SettingsTabOkSavesTheOptions()
        ' Starts from a settings file written with nothing changed, so AreaCode 0 makes the area
        ' box show Tokyo.
        WriteSettings(Nothing)
        Dim dlg As About = OpenDialog()
        Assert.Equal("東京都", dlg.cRadikoArea.Text)
        dlg.c_Minimize.Checked = True
        dlg.c_Amazon.Checked = True
        dlg.n_NOARefreshrate.Value = 30
        ' Choosing USER enables the hex text box, as the assertion that follows checks.
        dlg.cb_FontColor.SelectedIndex = fWindowState.wsFontColor.USER
        Assert.True(dlg.t_fontcolor_fore.Enabled)
        ' A shortened colour still opens the colour dialog, and its OK gives six hex digits.
        dlg.t_fontcolor_fore.Text = "12"
        ' Set up before the click, because the colour dialog is modal and Button1 returns only
        ' after its OK is pressed.
        WhenShown(Of Form)(Sub(d) d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick())
        dlg.Button1.PerformClick()
        Assert.Equal(6, dlg.t_fontcolor_fore.Text.Length)
        ' The non-hex G is turned into 0, so the red, green and blue bytes become 0x12, 0x04 and
        ' 0x56, as the sample label shows.
        dlg.t_fontcolor_fore.Text = "12G456"
        Assert.Equal("120456", dlg.t_fontcolor_fore.Text)
        Assert.Equal(Color.FromArgb(&H12, &H4, &H56).ToArgb, dlg.l_fontsample_fore.ForeColor.ToArgb)
        ' With no file at this path, the sample falls back to PictureBox2's image.
        dlg.tBackgroundFilename.Text = "/no/such.png"
        Assert.Same(dlg.PictureBox2.BackgroundImage, dlg.l_fontsample_fore.BackgroundImage)
        ' The area box index is the area code minus one, so Osaka, code 27, sits at index 26.
        dlg.cRadikoArea.SelectedIndex = RadikoURLDatas.Pref.OSAKA27 - 1
        Assert.Equal("03: ABC Radio", dlg.ListBox1.Items(2))
        dlg.bOK.PerformClick()

        Dim su As StreamURLDatas = ReadSettings()
        Assert.True(su.WindowStateMinimize)
        Assert.True(su.DirectAmazon)
        Assert.Equal(30, su.WindowState.Refreshrate)
        Assert.Equal(fWindowState.wsFontColor.USER, su.WindowState.FontColor)
        ' The saved string holds twelve digits: the six typed for the foreground, then 000000.
        Assert.Equal("120456000000", su.WindowState.FontColorString)
        Assert.Equal("/no/such.png", su.BackgroundImgFile)
        Assert.Equal(27, su.AreaCode)
        Assert.Equal("大阪府", su.RadikoAREA)
    End Sub

    <Fact> Public Sub AreaCodes0And99MapToTokyoAndTheLastArea()
        ' Without cfdata.xml the dialog starts from the defaults, AreaCode 0 among them.
        NewDataPath()
        Dim dlg As About = OpenDialog()
        Assert.Equal(RadikoURLDatas.Pref.TOKYO13 - 1, dlg.cRadikoArea.SelectedIndex)
        dlg.bOK.PerformClick()
        ' OK saves 13 in place of 0, so the Tokyo default is written out as a real code.
        Assert.Equal(RadikoURLDatas.Pref.TOKYO13, ReadSettings().AreaCode)

        WriteSettings(Sub(su) su.AreaCode = 0)
        dlg = OpenDialog()
        Assert.Equal(RadikoURLDatas.Pref.TOKYO13 - 1, dlg.cRadikoArea.SelectedIndex)
        ' The last entry saves 99, and the dialog shows that entry's name when reopened.
        dlg.cRadikoArea.SelectedIndex = dlg.cRadikoArea.Items.Count - 1
        dlg.bOK.PerformClick()
        Assert.Equal(99, ReadSettings().AreaCode)
        dlg = OpenDialog()
        Assert.Equal("そのほか", dlg.cRadikoArea.Text)
        dlg.bCancel.PerformClick()
    End Sub

    <Fact> Public Sub RegisterChangeCopyDeleteAndOkSaveTheList()
        WriteSettings(Nothing)
        Dim dlg As About = OpenDialog(2)
        ' Channel "3" becomes preset 3, so the row reads "3:A".
        Register(dlg, "A", "3")
        Assert.Equal({"3:A"}, ListRows(dlg))
        SelectRow(dlg, 0)
        ' Selecting a row turns the register button into a change button, so the next click
        ' renames the row in place.
        Assert.Equal("変更", dlg.bRegist.Text)
        dlg.tName.Text = "A2"
        dlg.bRegist.PerformClick()
        Assert.Equal({"3:A2"}, ListRows(dlg))
        SelectRow(dlg, 0)
        ' After Copy the register button adds a new row, so B becomes a second row, with no preset
        ' because its channel is empty.
        dlg.bCopy.PerformClick()
        Register(dlg, "B", "")
        Assert.Equal({"3:A2", ":B"}, ListRows(dlg))
        SelectRow(dlg, 1)
        dlg.bDelete.PerformClick()
        Assert.Equal({"3:A2"}, ListRows(dlg))
        SelectRow(dlg, 0)
        ' Clearing the text drops the selection as well, and the button goes back to adding.
        dlg.bClearText.PerformClick()
        Assert.Equal("", dlg.tName.Text)
        Assert.Equal("登録", dlg.bRegist.Text)
        dlg.bOK.PerformClick()
        ' The URL still ends in /A: the rename changed only the name, not the URL that Register
        ' set.
        Dim sd As StreamURLData = ReadSettings().Item.Single()
        Assert.Equal("A2", sd.ChannelName)
        Assert.Equal(3, sd.ChannelNO)
        Assert.Equal("http://127.0.0.1/A", sd.ChannelURL)
    End Sub

    <Fact> Public Sub APresetBelongsToOneStationAndShowsItsDefaultName()
        WriteSettings(Nothing, Station("A", 16))
        Dim dlg As About = OpenDialog(2)
        ' Putting B on preset 16 takes that preset from A, which stays in the list with no
        ' channel.
        Register(dlg, "B", "16")
        Assert.Equal({":A", "16:B"}, ListRows(dlg))
        dlg.tChannel.Text = "16"
        ' The default name of the preset typed, in the current area, appears with a leading space.
        Assert.Equal(" NHK FM", dlg.tDefaultName.Text)
        dlg.bCancel.PerformClick()
    End Sub

    <Fact> Public Sub ColumnClickSortsAndSortsBackward()
        WriteSettings(Nothing, Station("B", 1), Station("C", 2), Station("A", 3))
        Dim dlg As About = OpenDialog(2)
        ' OnColumnClick is protected, so it is called by reflection to raise ColumnClick without a
        ' mouse.
        Dim columnClick As Reflection.MethodInfo = GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Column 2 is the name: the first click sorts A to C and a second click on the same column
        ' reverses the order.
        columnClick.Invoke(dlg.ListView1, {New ColumnClickEventArgs(2)})
        Assert.Equal({"3:A", "1:B", "2:C"}, ListRows(dlg))
        columnClick.Invoke(dlg.ListView1, {New ColumnClickEventArgs(2)})
        Assert.Equal({"2:C", "1:B", "3:A"}, ListRows(dlg))
        ' The hidden first column keeps each row tied to its station.
        SelectRow(dlg, 0)
        Assert.Equal("C", dlg.tName.Text)
        dlg.bCancel.PerformClick()
    End Sub

    <Fact> Public Sub ExportAndImportOneStation()
        WriteSettings(Nothing, Station("First", 1))
        Dim dlg As About = OpenDialog(2)
        ' In clipboard mode Export writes the station to the clipboard and Import reads it back
        ' into the text boxes.
        dlg.rb_clipboard.Checked = True
        dlg.tName.Text = "X"
        dlg.tLiveURL.Text = "http://127.0.0.1/x"
        dlg.cNOAPattern.SelectedIndex = 3
        dlg.tKeyText2.Text = "artist_name"
        dlg.bExport.PerformClick()
        dlg.bClearText.PerformClick()
        dlg.bImport.PerformClick()
        Assert.Equal("X", dlg.tName.Text)
        Assert.Equal("http://127.0.0.1/x", dlg.tLiveURL.Text)
        Assert.Equal(3, dlg.cNOAPattern.SelectedIndex)
        Assert.Equal("artist_name", dlg.tKeyText2.Text)
        ' The imported station is added beside the others.
        dlg.bRegist.PerformClick()
        Assert.Equal({"1:First", ":X"}, ListRows(dlg))
        ' The file way offers the name without the characters a file name can't hold.
        dlg.rb_file.Checked = True
        dlg.tName.Text = "AC/DC: Live?"
        dlg.tLiveURL.Text = "http://127.0.0.1/acdc"
        ' The save dialog is closed as soon as it shows, so Export returns while FileName still
        ' holds the offered name.
        WhenShown(Of Form)(Sub(d) d.Close())
        dlg.bExport.PerformClick()
        Assert.Equal("ACDCLive", dlg.SaveFileDialog1.FileName)
        dlg.bCancel.PerformClick()

        ' The file way saves and reads the same XML.
        Dim file As String = IO.Path.GetTempFileName()
        Dim sd As New StreamURLData
        Assert.True(ProgramCommonValue.XMLSave(file, Station("Y", 4)))
        Assert.True(ProgramCommonValue.XMLLoad(file, sd))
        Assert.Equal("Y", sd.ChannelName)
        Assert.Equal(4, sd.ChannelNO)
    End Sub

    <Fact> Public Sub TheDefaultListsAddTheirStations()
        WriteSettings(Nothing)
        Dim dlg As About = OpenDialog()
        ' Button2 fills the empty list with 14 stations.
        dlg.Button2.PerformClick()
        Assert.Equal(14, dlg.ListView1.Items.Count)
        Assert.Contains(":BBC Radio", ListRows(dlg))
        dlg.Button5.PerformClick()
        Assert.Contains(":三角山放送局", ListRows(dlg))
        Assert.Contains(":FMなんじょう", ListRows(dlg))
        dlg.bOK.PerformClick()
        ' Every row in the list, from both buttons, is written to the file.
        Assert.Equal(dlg.ListView1.Items.Count, ReadSettings().Item.Length)
    End Sub

    <Fact> Public Sub ChannelReMapMovesAStationOntoAPresetAndBack()
        ' Channel -1 gives the station no preset, so preset 5 first shows the Tokyo default.
        WriteSettings(Nothing, Station("Mine", -1))
        Dim dlg As About = OpenDialog(1)
        Assert.Equal("05: QR(Bunka)", dlg.lChannelMap.Items(4))
        dlg.cChannelBefore.SelectedIndex = 4
        dlg.cChannelAfter.Text = "Mine"
        ' The remapped entry is shown in brackets with a star, and the station takes preset 5.
        dlg.bChannelMapChange.PerformClick()
        Assert.Equal("[*05: Mine ]", dlg.lChannelMap.Items(4))
        Assert.Equal({"5:Mine"}, ListRows(dlg))

        dlg.cChannelBefore.SelectedIndex = 4
        dlg.cChannelAfter.Text = ""
        ' An empty target puts the default back on preset 5 but keeps the bracket and star, and
        ' Mine loses its preset.
        dlg.bChannelMapChange.PerformClick()
        Assert.Equal("[*05: QR(Bunka) ]", dlg.lChannelMap.Items(4))
        Assert.Equal({":Mine"}, ListRows(dlg))
        dlg.bCancel.PerformClick()
    End Sub

    <Fact> Public Sub StationsOnChannel0FillSlots10To12()
        Dim su As New StreamURLDatas
        For Each name As String In {"A", "B", "C", "D"}
            ' Channel 0 stations go to presets 10 to 12, indices 9 to 11, in the order they were
            ' added, so D finds no free slot.
            su.AddItem(Station(name, 0))
        Next
        Dim map() As StreamURLData = RadikoURLDatas.GetChannelMap(RadikoURLDatas.Pref.AOMORI2, su)
        Assert.Equal({"A", "B", "C"}, map.Skip(9).Take(3).Select(Function(sd) sd.ChannelName))
        ' Presets that no station claims keep the area's defaults.
        Assert.Equal("Fusion Chicago", map(2).ChannelName)
    End Sub

    <Fact> Public Sub DirectPutsTheFoundStreamOnPreset11()
        WriteSettings(Nothing)
        Dim dlg As About = OpenDialog(3)
        ' Listen now with no row selected does nothing.
        dlg.miListenNow.PerformClick()
        Assert.True(dlg.Visible)
        dlg.tAsxRegistName.Text = "Found"
        dlg.tAsxURL.Text = "http://127.0.0.1/found.asx"
        ' Direct saves the station on preset 11 and sets DirectSet and Apply, from which Form1
        ' then plays preset 11.
        dlg.bAsxDirectSet.PerformClick()
        Assert.Equal(11, dlg.DirectSet)
        Assert.True(dlg.Apply)
        Dim sd As StreamURLData = ReadSettings().Item.Single()
        Assert.Equal("Found", sd.ChannelName)
        Assert.Equal(11, sd.ChannelNO)
    End Sub

    <Fact> Public Sub AsxSearchFindsTheStreamsTestListensAndRegisters()
        Using server As New PageServer()
            WriteSettings(Nothing)
            ' The main player plays something first, so that the test can see the dialog's Play
            ' stop it.
            StartUp.mp.URL = "\FMT"
            StartUp.mp.controls.play()
            Dim dlg As About = OpenDialog(3)
            dlg.tAsxSearchURL.Text = server.Address
            ' The .asx gives its own title "One FM". No .asf file is served, so that link takes
            ' the page title. The .pls gives its File1 URL and its title with the "(#1 - 1/100)"
            ' prefix removed.
            dlg.bAsxSearch.PerformClick()
            Assert.Equal({server.Address & "one.asx|One FM", server.Address & "two.asf|Test Radio", server.Address & "stream|Three Radio"}, dlg.lAsxList.Items.Cast(Of String)())
            Assert.StartsWith(server.Address & "の解析を終了しました。", dlg.tStatus.Text)

            dlg.lAsxList.SelectedIndex = 2
            Assert.Equal("Three Radio", dlg.tAsxRegistName.Text)
            dlg.bAsxPlay.PerformClick()
            ' While the dialog is test listening, the main player is stopped, and the second click
            ' ends the test and starts the main player again.
            Pump(Function() dlg.bAsxPlay.Text = "Stop")
            Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, StartUp.mp.playState)
            dlg.bAsxPlay.PerformClick()
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, StartUp.mp.playState)

            dlg.bAsxRegist.PerformClick()
            Assert.Equal({":Three Radio"}, ListRows(dlg))
            ' The stream URL from the .pls goes into sub-item 3 of the new row.
            Assert.Equal(server.Address & "stream", dlg.ListView1.Items(0).SubItems(3).Text)
            dlg.bCancel.PerformClick()
        End Using
    End Sub

End Class

''' <summary>
''' A web page on 127.0.0.1, sent in two parts, with a one-line title that links an .asx (unquoted), an .asf and a .pls, and those files.
''' </summary>
Public Class PageServer
    Implements IDisposable

    Private ReadOnly listener As New Net.HttpListener
    Public ReadOnly Address As String

    Public Sub New()
        ' Binding port 0 lets the system choose a free port, which is released again so that
        ' HttpListener can take it.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Address = "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/"
        probe.Stop()
        listener.Prefixes.Add(Address)
        listener.Start()
        Dim t As New Threading.Thread(AddressOf Serve)
        ' A background thread does not keep the test process alive once the tests end.
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim ctx As Net.HttpListenerContext
            Try
                ' GetContext throws once Dispose has closed the listener, which ends the loop.
                ctx = listener.GetContext()
            Catch
                Return
            End Try
            Dim body As String = ""
            Select Case ctx.Request.Url.AbsolutePath
                Case "/"
                    ' The three links cover an unquoted absolute href that ends before target, a
                    ' relative href and a quoted absolute href.
                    body = "<html><head><title>Test Radio</title></head><body>" & vbCrLf &
                        "<a href=" & Address & "one.asx target=_blank>one</a> <a href=""./two.asf"">two</a>" & vbCrLf &
                        "<a href=""" & Address & "three.pls"">three</a></body></html>"
                Case "/one.asx"
                    body = "<asx version=""3.0""><title>One FM</title><entry><ref href=""mms://127.0.0.1/one""/></entry></asx>"
                Case "/three.pls"
                    body = "[playlist]" & vbLf & "File1=" & Address & "stream" & vbLf & "Title1=(#1 - 1/100) Three Radio" & vbLf
                Case Else
                    ' two.asf and every other path get a 404 with an empty body.
                    ctx.Response.StatusCode = 404
            End Select
            Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(body)
            ctx.Response.KeepAlive = False
            ctx.Response.ContentLength64 = bytes.Length
            ' The first line comes alone, as a slow network gives it.
            Dim first As Integer = body.IndexOf(vbLf) + 1
            Try
                ctx.Response.OutputStream.Write(bytes, 0, first)
                Threading.Thread.Sleep(200)
                ctx.Response.OutputStream.Write(bytes, first, bytes.Length - first)
                ctx.Response.Close()
            Catch
                ' The test ended, and the listener closed, while the page was on its way.
            End Try
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the listener ends the Serve thread through the catch around GetContext.
        listener.Close()
    End Sub
End Class
