Option Strict On
Imports System.Xml
Imports System.Threading
Imports System.Net
Public Class XmlDocumentAsync
	Inherits XmlDocument
	Private myThread As Thread
	Private url As String

	Public Event LoadComplete()

	Public Sub LoadAsync(ByVal filename As String)
		If myThread IsNot Nothing Then
			Return
		End If
		url = filename
		myThread = New Thread(AddressOf LoadAsyncThread)
		myThread.Name = "XMLLoadAsync"
		myThread.Start()
	End Sub

	Private Sub LoadAsyncThread()
		Try
			MyBase.Load(url)
		Catch wex As WebException
			' A failed load leaves no nodes, not the part read before the fault.
			MyBase.RemoveAll()
		Catch ex As Exception
			MyBase.RemoveAll()
		Finally
			' Raised on the loader thread before myThread is cleared, so LoadAsync called from
			' a handler is ignored. After a failed load the document is empty.
			RaiseEvent LoadComplete()
			myThread = Nothing
		End Try
	End Sub
End Class
