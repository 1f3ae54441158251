' Holds the program's shared settings, the channel data model and startup. ProgramCommonValue
' converts the whole settings object (StreamURLDatas) to and from an XML file. It converts a
' single channel (StreamURLData) to and from a file or clipboard text. Each conversion uses
' XmlSerializer and returns False on any exception. StreamURLDatas keeps channels in an array that
' can be looked up by InnerID or ChannelName, and it carries window and player preferences,
' including fWindowState. StartUp.Main fixes DataPath, keeps the form's original background image
' and runs the single Form1, which mpSetVolume drives.
Imports System.Text
Imports WMPLib
Imports System.Windows.Forms

#Region "グローバル変数"
Public Module ProgramCommonValue
    Public Const DataFileName As String = "cfdata.xml"      'データファイル(xml形式）
    Public Const MaxChannel As Integer = 16                 'お楽しみチャンネルも16に
    Public ProgramName As String = "Internet Radio Player version 2.21"
    ''' <summary>
    ''' Starts as the startup directory. Main appends a trailing backslash so file names can be
    ''' concatenated directly.
    ''' </summary>
    Public DataPath As String = Application.StartupPath     'データファイル存在するディレクトリのフルパス
    ''' <summary>
    ''' The volume slider sets this True when it loads and False just before its timer closes it.
    ''' </summary>
    Public VolumeChangingFlag As Boolean = False

    'ファイル読み込み
    Public Function XMLLoad(ByVal filename As String, ByRef su As StreamURLDatas) As Boolean
        ' Returns False when the file is missing or cannot be deserialized. In both cases su is
        ' not assigned, so the caller's object is left as it was.
        Try
            If IO.File.Exists(filename) Then
                Dim myXmlSerial As New System.Xml.Serialization.XmlSerializer(GetType(StreamURLDatas))
                'Fileを開く
                Using memReader As New IO.StreamReader(filename)
                    'XMLファイルから読み込み、逆シリアル化する
                    su = CType(myXmlSerial.Deserialize(memReader), StreamURLDatas)
                    'ファイルを閉じる
                    memReader.Close()
                End Using
            Else
                Return False
            End If
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same steps as the loader above, but for a file holding a single channel record.
    ''' </summary>
    Public Function XMLLoad(ByVal filename As String, ByRef su As StreamURLData) As Boolean
        Try
            If IO.File.Exists(filename) Then
                Dim myXmlSerial As New System.Xml.Serialization.XmlSerializer(GetType(StreamURLData))
                'Fileを開く
                Using memReader As New IO.StreamReader(filename)
                    'XMLファイルから読み込み、逆シリアル化する
                    su = CType(myXmlSerial.Deserialize(memReader), StreamURLData)
                    'ファイルを閉じる
                    memReader.Close()
                End Using
            Else
                Return False
            End If
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds a channel from clipboard text. Returns False when the clipboard has no text or the
    ''' text is not StreamURLData XML.
    ''' </summary>
    Public Function XMLLoad(ByRef su As StreamURLData) As Boolean
        Try
            Dim data As IDataObject = Clipboard.GetDataObject
            If data.GetDataPresent(DataFormats.Text) Then
                Dim inputstring As String = CStr(data.GetData(DataFormats.Text))
                Dim myXmlSerial As New System.Xml.Serialization.XmlSerializer(GetType(StreamURLData))
                Dim memReader As New IO.StringReader(inputstring)
                '文字列から読み込み、逆シリアル化する
                su = CType(myXmlSerial.Deserialize(memReader), StreamURLData)
                memReader.Close()
            Else
                Return False
            End If
            Return True
        Catch
            Return False
        End Try
    End Function
    'ファイル保存
    Public Function XMLSave(ByVal filename As String, ByVal su As StreamURLDatas) As Boolean
        Try
            ' The serializer type comes from su itself. A Nothing su throws here and yields False.
            ' The StreamWriter's False argument overwrites any existing file, written as UTF-8.
            Dim myXmlSerial As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(su.GetType())
            'Fileを開く
            Dim myWriter As IO.StreamWriter = New IO.StreamWriter(filename, False, System.Text.Encoding.UTF8)
            'シリアル化し、XMLファイルに保存する
            myXmlSerial.Serialize(myWriter, su)
            'ファイルを閉じる
            myWriter.Close()
            Return True
        Catch
            Return False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Writes a single channel record to its own file, the same way as the settings save above.
    ''' </summary>
    Public Function XMLSave(ByVal filename As String, ByVal su As StreamURLData) As Boolean
        Try
            Dim myXmlSerial As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(su.GetType())
            'Fileを開く
            Dim myWriter As IO.StreamWriter = New IO.StreamWriter(filename, False, System.Text.Encoding.UTF8)
            'シリアル化し、XMLファイルに保存する
            myXmlSerial.Serialize(myWriter, su)
            'ファイルを閉じる
            myWriter.Close()
            Return True
        Catch
            Return False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Serializes one channel into a string and puts it on the clipboard, the counterpart of the
    ''' clipboard XMLLoad.
    ''' </summary>
    Public Function XMLSave(ByVal su As StreamURLData) As Boolean
        Try
            Dim myXmlSerial As System.Xml.Serialization.XmlSerializer
            Dim sb As StringBuilder = New StringBuilder()
            myXmlSerial = New System.Xml.Serialization.XmlSerializer(su.GetType())

            Dim myWriter As IO.StringWriter = New IO.StringWriter(sb)
            'シリアル化し、クリップボードにコピーする
            myXmlSerial.Serialize(myWriter, su)
            ' The True argument keeps the text on the clipboard after this application exits.
            Clipboard.SetDataObject(sb.ToString, True)
            myWriter.Close()
            Return True
        Catch
            Return False
        Finally
        End Try
    End Function
End Module
''' <summary>
''' Root object of the data file: the channel array plus window and player preferences, written and
''' read as one XML document.
''' </summary>
<Serializable()> Public Class StreamURLDatas
    ''' <summary>
    ''' Serializes each array element as a StreamURLData element inside the Item array element.
    ''' </summary>
    <Xml.Serialization.XmlArrayItem(GetType(StreamURLData))> _
    Public Item() As StreamURLData

    'フォームを表示する位置とフォームスタイル
    Public WindowPosition As Point                  'フォームを表示する位置
    Public WindowStateTopMost As Boolean            'WindowState.logにリザーブしていたTopMost属性
    Public WindowStateMinimize As Boolean
    Public WindowState As fWindowState
    Public ListenChannel As Integer
    Public EnableCheckItHotkey As Boolean           'CheckItのホットキーを使用する
    Public CopyToClipBoard As Boolean               'クリップボードにコピーするかどうか
    Public DirectAmazon As Boolean                  'Amazonへダイレクトに検索するかどうか
    Public PlayerVolume As Integer                  'プレーヤーの音量を記憶する
    Public BackgroundImgFile As String
    Public ButtonImgFile As String
    Public RadikoAREA As String
    Public AreaCode As Integer

    ''' <summary>
    ''' Linear search by InnerID. Returns -1 when Item is Nothing or nothing matches. Items read
    ''' from XML all have InnerID 0, because that field is not serialized.
    ''' </summary>
    Public Function getIndex(ByVal InnerID As Integer) As Integer
        If Item Is Nothing Then
            Return -1
        End If
        For lp As Integer = 0 To Item.Length - 1
            If Item(lp).InnerID = InnerID Then
                Return lp
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Without innerID, replaces the item that has the same ChannelName or appends a new one. For
    ''' example, with A and B, adding C gives length 3 with C at index 2, while adding another B
    ''' replaces index 1. With innerID, replaces the item with that InnerID, or falls back to the
    ''' name-based path.
    ''' </summary>
    Public Function AddItem(ByVal sd As StreamURLData, Optional ByVal innerID As Integer = (-1)) As Integer
        If innerID < 0 Then
            If Item Is Nothing OrElse Item.Length < 1 Then
                ReDim Item(0)
                Item(0) = sd
            Else
                Dim ret As Integer = SearchItem(sd.ChannelName)
                If ret < 0 Then
                    ' Using the old length as the new upper bound grows the array by one: for a
                    ' length of 2, the bounds become 0..2.
                    ReDim Preserve Me.Item(Item.Length)
                    Item(Item.Length - 1) = sd
                Else
                    Item(ret) = sd
                End If
            End If
        Else
            Dim ret As Integer = getIndex(innerID)
            If ret < 0 Then
                ' No item has this InnerID, so the record is added or replaced by ChannelName
                ' instead.
                AddItem(sd)
            Else
                Item(ret) = sd
            End If
        End If
    End Function

    ''' <summary>
    ''' Shifts the later items down one place and drops the last slot. Example: 4 items, delete
    ''' index 1 leaves old items 0, 2, 3 and returns 3. A single item leaves a zero-length array.
    ''' An index outside the array changes nothing and gives -1.
    ''' </summary>
    Public Function DeleteItem(ByVal index As Integer) As Integer
        If Item Is Nothing OrElse index < 0 OrElse index > Item.Length - 1 Then
            Return (-1)
        End If

        If index <= Item.Length - 1 Then
            For i1 As Integer = index To Item.Length - 2
                Item(i1) = Item(i1 + 1)
            Next
        End If
        ' The last slot now repeats its neighbour, so an upper bound of Length-2 removes it. For a
        ' single item, the bound -1 gives an empty array.
        ReDim Preserve Item(Item.Length - 2)
        Return Item.Length
    End Function

    ''' <summary>
    ''' Returns the first index whose ChannelName equals cn, skipping Nothing entries. Returns -1
    ''' for a missing or empty array or when nothing matches.
    ''' </summary>
    Public Function SearchItem(ByVal cn As String) As Integer
        If Item Is Nothing OrElse Item.Length < 1 Then
            Return (-1)
        End If
        For i1 As Integer = 0 To Item.Length - 1
            If Not Item(i1) Is Nothing AndAlso Item(i1).ChannelName = cn Then
                Return i1
            End If
        Next
        Return (-1)
    End Function

    ''' <summary>
    ''' Sets the channel number of the item found by InnerID. chNO defaults to -1, the same value
    ''' the constructors use for no number. Returns chNO, or -1 when the InnerID is not found.
    ''' </summary>
    Public Function ChannelIdReplace(ByVal innerID As Integer, Optional ByVal chNO As Integer = (-1)) As Integer
        Dim index As Integer = Me.getIndex(innerID)
        If index < 0 Then
            Return (-1)
        Else
            Item(index).ChannelNO = chNO
            Return chNO
        End If
    End Function

End Class

''' <summary>
''' One channel record. Every public field is written to XML except InnerID.
''' </summary>
<Serializable()> Public Class StreamURLData
    Public ChannelNO As Integer
    Public UseDefault As Boolean
    Public ChannelName As String
    Public ChannelURL As String
    Public HomePageURL As String
    Public NOAAddress As String
    Public Attr As Integer
    Public KeyText1 As String
    Public KeyText2 As String
    Public KeyText3 As String

    ''' <summary>
    ''' XmlIgnore keeps this out of files and clipboard text. A deserialized record therefore keeps
    ''' the 0 set by the parameterless constructor.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()>
    Public InnerID As Integer

    ''' <summary>
    ''' Treats Attr as a bit value and returns the position of its highest set bit. Attr 4 gives 2,
    ''' and Attr 6 gives 2 because Int floors log2(6)≈2.58. Attr 0 or less returns 1. A result above
    ''' 16, reached from 131072 upward, becomes 0.
    ''' </summary>
    Public ReadOnly Property getAttr() As Integer
        Get
            If Me.Attr <= 0 Then
                Return 1
            End If
            Dim chind As Integer = Int(Math.Log(Me.Attr) / Math.Log(2))
            If chind < 0 OrElse chind > 16 Then
                chind = 0
            End If
            Return chind
        End Get
    End Property

    ''' <summary>
    ''' Parameterless constructor, which XmlSerializer requires. It sets every string to "" and
    ''' ChannelNO to -1.
    ''' </summary>
    Public Sub New()
        ChannelNO = (-1)
        UseDefault = True
        ChannelName = ""
        ChannelURL = ""
        HomePageURL = ""
        NOAAddress = ""
        Attr = 0
        KeyText1 = ""
        KeyText2 = ""
        KeyText3 = ""
        InnerID = 0
    End Sub

    ''' <summary>
    ''' UseDefault is not set here and stays False. InnerID stays 0.
    ''' </summary>
    Public Sub New(ByVal cn As String, ByVal cu As String, ByVal hp As String, Optional ByVal noa As String = "", Optional ByVal at As Integer = 0, Optional ByVal k1 As String = "", Optional ByVal k2 As String = "", Optional ByVal k3 As String = "")
        ChannelNO = (-1)
        ChannelName = cn
        ChannelURL = cu
        HomePageURL = hp
        NOAAddress = noa
        Attr = at
        KeyText1 = k1
        KeyText2 = k2
        KeyText3 = k3
    End Sub

    ''' <summary>
    ''' Takes an explicit ChannelNO and UseDefault. The KeyText fields are not set and stay Nothing
    ''' rather than "".
    ''' </summary>
    Public Sub New(ByVal no As Integer, ByVal ud As Boolean, ByVal cn As String, ByVal cu As String, ByVal hp As String, Optional ByVal noa As String = "", Optional ByVal at As Integer = 0)
        ChannelNO = no
        UseDefault = ud
        ChannelName = cn
        ChannelURL = cu
        HomePageURL = hp
        NOAAddress = noa
        Attr = at
    End Sub

End Class

'フォームのウィンドウステートを保存するためのフォーマットを定義する。
<Serializable()> Public Structure fWindowState
    Public FontColor As wsFontColor
    Public FontSize As wsFontSize
    Public WindowFlame As wsWindowFlame
    Public AlwaysNOA As wsAlwaysNOA
    Public Refreshrate As Integer
    Public FontColorString As String
    Public BackColorString As String
    Public TransColorString As String
    Public TimeFontSize As Integer
    Public TimeStringHide As Boolean

    ''' <summary>
    ''' The text colour that a FontColor value stands for, as the settings dialog's sample shows
    ''' it: White, LightGreen (Normal), Cyan (Black) or, for USER, the RRGGBB that hex starts with.
    ''' Any other value, or a hex of fewer than six digits, keeps current.
    ''' </summary>
    Public Shared Function FontColorOf(ByVal index As Integer, ByVal hex As String, ByVal current As Color) As Color
        ' For USER, only the first six characters of hex are read, as RR, GG, BB: "FF8000" gives
        ' 255, 128, 0. A non-hex character there makes Convert.ToInt32 throw, and nothing in this
        ' function catches it.
        Select Case index
            Case wsFontColor.White
                Return Color.White
            Case wsFontColor.Normal
                Return Color.LightGreen
            Case wsFontColor.Black
                Return Color.Cyan
            Case wsFontColor.USER
                If hex.Length >= 6 Then Return Color.FromArgb(Convert.ToInt32(hex.Substring(0, 2), 16), Convert.ToInt32(hex.Substring(2, 2), 16), Convert.ToInt32(hex.Substring(4, 2), 16))
        End Select
        Return current
    End Function

    Public Enum wsFontColor
        White = 0
        Normal = 1
        Black = 2
        USER = 3
    End Enum

    Public Enum wsFontSize
        Small = 0
        Normal = 1
        Large = 2
        ExLarge = 3
        USER = 4
    End Enum

    Public Enum wsWindowFlame
        FlameOFF = 0
        FlameON = 1
    End Enum

    Public Enum wsAlwaysNOA
        Hide = 0
        Show = 1
    End Enum
End Structure

#End Region

#Region "起動時の処理"

Public Module StartUp
    ''' <summary>
    ''' Flag bits for SetWindowPos uFlags, combined with Or. DRAWFRAME and FRAMECHANGED both use 32,
    ''' and NOOWNERZORDER and NOREPOSITION both use 512.
    ''' </summary>
    Public Const SWP_ASYNCWINDOWPOS As Integer = 16384
    Public Const SWP_DEFERERASE As Integer = 8192
    Public Const SWP_DRAWFRAME As Integer = 32
    Public Const SWP_FRAMECHANGED As Integer = 32
    Public Const SWP_HIDEWINDOW As Integer = 128
    Public Const SWP_NOACTIVATE As Integer = 16
    Public Const SWP_NOCOPYBITS As Integer = 256
    Public Const SWP_NOMOVE As Integer = 2
    Public Const SWP_NOOWNERZORDER As Integer = 512
    Public Const SWP_NOREDRAW As Integer = 8
    Public Const SWP_NOREPOSITION As Integer = 512
    Public Const SWP_NOSENDCHANGING As Integer = 1024
    Public Const SWP_NOSIZE As Integer = 1
    Public Const SWP_NOZORDER As Integer = 4
    Public Const SWP_SHOWWINDOW As Integer = 64

    Public Declare Ansi Function GetActiveWindow Lib "user32.dll" () As IntPtr
    Public Declare Ansi Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Integer

    ''' <summary>
    ''' The one main form. Main runs it and mpSetVolume sends volume changes to it.
    ''' </summary>
    Private frm As Form1 = New Form1
    <CLSCompliant(False)> Public mp As New WindowsMediaPlayer

    ''' <summary>
    ''' STAThread is required for Windows Forms and for the Clipboard calls used by XMLLoad and
    ''' XMLSave.
    ''' </summary>
    <STAThread()> Public Sub Main()
        'データパスの作成
        If ProgramCommonValue.DataPath.Substring(ProgramCommonValue.DataPath.Length - 1) <> "\" Then
            ' For example, "C:\App" becomes "C:\App\".
            ProgramCommonValue.DataPath &= "\"
        End If
        'オリジナルのBackgroundImageを保持しておく
        frm.BackGroundBitmap = CType(frm.BackgroundImage, Bitmap)
        ' Blocks until the main form closes. Only then is the form disposed.
        Application.Run(frm)
        frm.Dispose()
    End Sub

#Region "mpのコントロール"
    ''' <summary>
    ''' Called by the volume slider on each scroll. It sets an absolute volume through the main form
    ''' and does nothing when no form exists.
    ''' </summary>
    Public Sub mpSetVolume(ByVal value As Integer)
        If frm Is Nothing Then
            Return
        End If
        frm.SetVolume(Form1.SetVolumeOperationType.Absolute, value, 0, False)
    End Sub
#End Region

End Module

#End Region
