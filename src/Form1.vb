' Silently registers each DLL in a chosen folder with regsvr32, optionally recursing into
' subfolders. The button handler makes the path end in a backslash, runs the recursive walk, then
' reports "Done!" or the first exception's message.
Option Strict On

Imports System.IO
Public Class Form1

	Private Const VERSION As String = "0.1"
	Private Const PROGRAM As String = "File Registerer"

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = Form1.VERSION & " " & Form1.PROGRAM
	End Sub

	Private Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
		Dim path As String

		path = Me.txtbxPath.Text
		' A backslash is added unless it is already the last character, because process builds
		' file and subfolder paths by plain concatenation.
		If path.LastIndexOf("\") <> (path.Length - 1) Then path &= "\"

		Try
			Me.process(path)

			MsgBox("Done!")
		Catch ex As Exception
			' Any exception stops the entire walk, including deeper folders.
			MsgBox(ex.Message, MsgBoxStyle.Exclamation)
		End Try
	End Sub
	Sub process(ByVal strPath As String)
		Dim DirInfo As System.IO.DirectoryInfo
		Dim FileInfo As System.IO.FileInfo
		Dim SubDirInfo As System.IO.DirectoryInfo

		' Note, the strPath must end in a "dir\"
		DirInfo = New System.IO.DirectoryInfo(strPath)

		For Each FileInfo In DirInfo.GetFiles("*.dll")
			' The quotes keep paths with spaces as one argument, and /s suppresses regsvr32's
			' dialogs.
			Shell("regsvr32 """ & strPath & FileInfo.Name & """ /s", AppWinStyle.Hide)
		Next

		If chkbxIncludeSubs.Checked Then
			For Each SubDirInfo In DirInfo.GetDirectories
				Dim strNewPath As String

				strNewPath = strPath & SubDirInfo.Name & "\"
				lblCurrentFolderData.Text = strNewPath
				' This repaints the form so the label shows the current folder while the recursion
				' holds the UI thread.
				Me.Update()
				process(strNewPath)
			Next
		End If
	End Sub
End Class
