Imports System.Text.RegularExpressions
Imports System.Web
Imports System.Web.HttpUtility

Public Module MusicSearchEngine
    Public Sub MusicSearch(ByVal str As String, Optional ByVal sep As String = "/")
        Try
            ' For "A / B", InStr gives 3 and Substring(4) gives "B".
            Dim index As Integer = InStr(str, sep)
            str = str.Substring(index + 1)
            ' Drops everything from the first bracket, catalogue mark or "～", half- or full-width.
            str = Regex.Replace(str, "(\(|[DdＤｄ][.．]|[OoＯｏ][PpＰｐ][．\.]|～|[KkＫｋ][.．]|BWV).*", "")
            Process.Start("http://www.amazon.co.jp/s?search-alias=aps&__mk_ja_JP=" & UrlEncode("カタカナ") & "&field-keywords=" & UrlEncode(str))
        Catch
        End Try
    End Sub
End Module
