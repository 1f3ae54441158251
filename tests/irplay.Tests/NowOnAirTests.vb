''' <summary>
''' Now on air, Check It! and the Recent Checked Music list.
''' </summary>
Public Class NowOnAirTests
    Inherits WindowTests

    ''' <summary>
    ''' Temp file that serves as the now-on-air address of preset 1, rewritten to change the song.
    ''' </summary>
    Private noaFile As String

    ''' <summary>
    ''' Preset 1 has the XML pattern of the TOKYO FM entry, reading a local file.
    ''' </summary>
    Private Function StartOnXmlStation(ByVal change As Action(Of StreamURLDatas)) As Form1
        noaFile = IO.Path.GetTempFileName()
        WriteSong("Artist", "Title")
        ' KeyText2 and KeyText3 name artist_name and music_name, the elements WriteSong writes.
        Dim sd As New StreamURLData("XML FM", "\XFM", "", noaFile, 8, "program_name", "artist_name", "music_name")
        sd.ChannelNO = 1
        WriteSettings(change, sd)
        Dim f As Form1 = OpenMainWindow()
        ' The first load is asynchronous, so the test pumps messages until a song shows.
        Pump(Function() f.lNowOnAir.Text <> "")
        Return f
    End Function

    Private Sub WriteSong(ByVal artist As String, ByVal title As String)
        IO.File.WriteAllText(noaFile, "<noa><program_name>Show</program_name><artist_name>" & artist & "</artist_name><music_name>" & title & "</music_name></noa>")
    End Sub

    Private Function CheckedItems(ByVal f As Form1) As String()
        Return f.checkView.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    <Fact> Public Sub ShowsTheSongAndReadsItAgainEveryInterval()
        Dim f As Form1 = StartOnXmlStation(Nothing)
        Assert.Equal("Artist / Title", f.lNowOnAir.Text)
        ' The default Refreshrate of 10 seconds gives 10000 ms.
        Assert.Equal(10000, f.Timer1.Interval)
        ' Setting the timer directly goes below the 5-second floor that ApplySettings keeps, so
        ' the test does not wait.
        f.Timer1.Interval = 50
        WriteSong("Next", "Song")
        Pump(Function() f.lNowOnAir.Text = "Next / Song")
        ' A failed load leaves nothing on air and nothing to check, even where a song was read.
        IO.File.WriteAllText(noaFile, "<noa><artist_name>Half</artist_name><music_name>Read</music_name></noa><")
        Pump(Function() f.lNowOnAir.Text = "")
        f.miCheckIt.PerformClick()
        Assert.Empty(CheckedItems(f))
        Assert.Equal("01: XML FM", f.lChannel.Text)
        f.Close()
    End Sub

    <Fact> Public Sub OtherPatternsHaveNoReader()
        ' An attribute other than the XML pattern starts no reader and no timer, even with an
        ' address set.
        WriteSettings(Nothing, Station("Plain", 1, "http://127.0.0.1/noa.xml", 2 ^ 7))
        Dim f As Form1 = OpenMainWindow()
        Assert.False(f.Timer1.Enabled)
        Assert.Equal("", f.lNowOnAir.Text)
        f.Close()
    End Sub

    <Fact> Public Sub CheckItAddsTheSongToTheListAndTheClipboard()
        Dim f As Form1 = StartOnXmlStation(Sub(su) su.CopyToClipBoard = True)
        f.miCheckIt.PerformClick()
        Assert.Equal({"Artist / Title"}, CheckedItems(f))
        Assert.Equal("Artist / Title", Clipboard.GetText())
        f.Close()
    End Sub

    <Fact> Public Sub TheHotkeyChecksOnlyWhileEnabled()
        Dim f As Form1 = StartOnXmlStation(Nothing)
        ' OnKeyDown is protected, so reflection raises KeyDown on the form.
        Dim keyDown As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The hotkey is off by default, so F2 checks nothing.
        keyDown.Invoke(f, {New KeyEventArgs(Keys.F2)})
        Assert.Empty(CheckedItems(f))
        f.Close()

        f = StartOnXmlStation(Sub(su) su.EnableCheckItHotkey = True)
        keyDown.Invoke(f, {New KeyEventArgs(Keys.F2)})
        Assert.Equal({"Artist / Title"}, CheckedItems(f))
        f.Close()
    End Sub

    <Fact> Public Sub TheCheckedListShowsItsMenuWorksAndClearEmptiesIt()
        Dim f As Form1 = StartOnXmlStation(Nothing)
        f.miCheckIt.PerformClick()
        f.Timer1.Interval = 50
        WriteSong("Second", "Song")
        Pump(Function() f.lNowOnAir.Text = "Second / Song")
        f.miCheckIt.PerformClick()
        f.miCheckedList.PerformClick()
        Dim view As CheckItView = f.checkView
        Assert.True(view.Visible)
        ' The list shows the newest check first.
        Assert.Equal({"Second / Song", "Artist / Title"}, CheckedItems(f))

        view.miSelectAll.PerformClick()
        Assert.Equal(2, view.ListBox1.SelectedItems.Count)
        view.miCopy.PerformClick()
        ' Copy puts CRLF after each selected line, the last one included.
        Assert.Equal("Second / Song" & vbCrLf & "Artist / Title" & vbCrLf, Clipboard.GetText())
        view.miUnselectAll.PerformClick()
        Assert.Equal(0, view.ListBox1.SelectedItems.Count)

        ' Clear raises CheckedListCleared, and Form1 empties its own list, so the next check
        ' starts a list of one.
        view.miListClear.PerformClick()
        Assert.Empty(CheckedItems(f))
        f.miCheckIt.PerformClick()
        Assert.Equal({"Second / Song"}, CheckedItems(f))
        view.Close()
        Assert.False(view.Visible)
        f.Close()
    End Sub

End Class
