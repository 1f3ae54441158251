Imports System.Text.RegularExpressions
Imports System.Web
Imports System.Web.HttpUtility

Public Module MusicSearchEngine
    Public Sub MusicSearch(ByVal str As String, Optional ByVal sep As String = "/")
        Try
            ' The text after the separator, or all of it without one: for "A / B", InStr gives 3 and
            ' Substring(3) gives " B", which LTrim makes "B".
            Dim index As Integer = InStr(str, sep)
            str = LTrim(str.Substring(index))
            ' Drops everything from the first bracket, catalogue mark or "～", half- or full-width.
            str = Regex.Replace(str, "(\(|[DdＤｄ][.．]|[OoＯｏ][PpＰｐ][．\.]|～|[KkＫｋ][.．]|BWV).*", "")
            Process.Start("http://www.amazon.co.jp/s?search-alias=aps&__mk_ja_JP=" & UrlEncode("カタカナ") & "&field-keywords=" & UrlEncode(str))
        Catch
        End Try
    End Sub
End Module
