Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class Form1Tests
	<Fact>
	Public Sub ShowsVersionAndProgramInTitle()
		Using form As New FileRegisterer.Form1
			form.Show()
			Assert.Equal("0.1 File Registerer", form.Text)
		End Using
	End Sub

	' Makes root\a.dll, root\b.dll, root\n.txt, root\sub\c.dll and root\sub\deep\d.dll.
	Private Function MakeFolder() As String
		Dim root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
		Directory.CreateDirectory(Path.Combine(root, "sub", "deep"))
		For Each name As String In {"a.dll", "b.dll", "n.txt", "sub/c.dll", "sub/deep/d.dll"}
			File.WriteAllText(Path.Combine(root, name), "")
		Next
		Return root
	End Function

	' Presses Process, closes the message box it shows, and waits a bounded time for the
	' regsvr32 stand-in to record count files; a count above the expected one waits out the bound.
	Private Function Process(form As FileRegisterer.Form1, folder As String, count As Integer) As String()
		Dim registry As String = Path.GetTempFileName()
		Environment.SetEnvironmentVariable("REGSVR32_REGISTRY", registry)
		Dim timer As New Timer With {.Interval = 200}
		AddHandler timer.Tick, Sub()
			For Each open As Form In Application.OpenForms
				If open IsNot form Then open.Close() : Exit For
			Next
		End Sub
		timer.Start()
		form.txtbxPath.Text = folder
		form.btnProcess.PerformClick()
		timer.Dispose()
		Dim lines As String() = {}
		For i As Integer = 1 To 50
			lines = File.ReadAllLines(registry)
			If lines.Length >= count Then Exit For
			Threading.Thread.Sleep(100)
		Next
		Array.Sort(lines)
		Return lines
	End Function

	<Fact>
	Public Sub RegistersOnlyTheFolderDllsWhenSubFoldersAreLeftOut()
		Dim root As String = MakeFolder()
		Using form As New FileRegisterer.Form1
			form.Show()
			Assert.Equal({root & "/a.dll", root & "/b.dll"}, Process(form, root, 3))
			' A missing folder shows its error instead of ending the program.
			Assert.Empty(Process(form, root & "\missing", 0))
		End Using
	End Sub

	<Fact>
	Public Sub RegistersSubFolderDllsToAnyDepthWhenIncluded()
		Dim root As String = MakeFolder()
		Using form As New FileRegisterer.Form1
			form.Show()
			form.chkbxIncludeSubs.Checked = True
			Assert.Equal({root & "/a.dll", root & "/b.dll", root & "/sub/c.dll", root & "/sub/deep/d.dll"}, Process(form, root & "\", 4))
			Assert.Equal(root & "\sub\deep\", form.lblCurrentFolderData.Text)
		End Using
	End Sub
End Class
