''' <summary>
''' Set-up shared by the tests: a fresh data folder for cfdata.xml, stations, and a message pump
''' for the windows under test.
''' </summary>
Public Module TestData

    ''' <summary>
    ''' Points ProgramCommonValue.DataPath at a new empty folder, ending in "\" as Main leaves it.
    ''' </summary>
    Public Sub NewDataPath()
        ProgramCommonValue.DataPath = IO.Path.Combine(IO.Path.GetTempPath(), "irplay-" & Guid.NewGuid.ToString("N")) & "\"
        IO.Directory.CreateDirectory(ProgramCommonValue.DataPath)
        VolumeChangingFlag = False
    End Sub

    Public Function Station(ByVal name As String, ByVal ch As Integer, Optional ByVal noa As String = "", Optional ByVal attr As Integer = 1) As StreamURLData
        Return New StreamURLData(ch, False, name, "http://127.0.0.1/" & name & ".asx", "http://127.0.0.1/", noa, attr)
    End Function

    ''' <summary>
    ''' A new data folder with a cfdata.xml of these stations; more settings through change.
    ''' </summary>
    Public Sub WriteSettings(ByVal change As Action(Of StreamURLDatas), ByVal ParamArray stations() As StreamURLData)
        NewDataPath()
        Dim su As New StreamURLDatas
        su.AreaCode = RadikoURLDatas.Pref.TOKYO13
        su.WindowState.Refreshrate = 10
        For Each sd As StreamURLData In stations
            su.AddItem(sd)
        Next
        If change IsNot Nothing Then change(su)
        ProgramCommonValue.XMLSave(ProgramCommonValue.DataPath & DataFileName, su)
    End Sub

    Public Function ReadSettings() As StreamURLDatas
        Dim su As StreamURLDatas = Nothing
        Assert.True(ProgramCommonValue.XMLLoad(ProgramCommonValue.DataPath & DataFileName, su))
        Return su
    End Function

    ''' <summary>
    ''' The main window as StartUp.Main opens it.
    ''' </summary>
    Public Function OpenMainWindow() As Form1
        Dim f As New Form1
        f.BackGroundBitmap = CType(f.BackgroundImage, Bitmap)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Handles the events of the windows until done is True; fails after ten seconds.
    ''' </summary>
    Public Sub Pump(ByVal done As Func(Of Boolean))
        Dim limit As DateTime = DateTime.Now.AddSeconds(10)
        While Not done()
            Assert.True(DateTime.Now < limit, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' Runs act on the modal dialog of type T once it shows: start this before the click that
    ''' opens it.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim shown As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(d) d.Modal)
                                   If shown Is Nothing Then Return
                                   timer.Stop()
                                   act(shown)
                               End Sub
        timer.Start()
    End Sub

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

End Module

''' <summary>
''' Base of the test classes: after each test the windows it left open are disposed.
''' </summary>
Public MustInherit Class WindowTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
    End Sub
End Class
