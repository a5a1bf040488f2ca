Partial Class Form1
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents txtbxPath As System.Windows.Forms.TextBox
	Friend WithEvents btnProcess As System.Windows.Forms.Button

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents chkbxIncludeSubs As System.Windows.Forms.CheckBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.txtbxPath = New System.Windows.Forms.TextBox
		Me.btnProcess = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.chkbxIncludeSubs = New System.Windows.Forms.CheckBox
		Me.lblCurrentFolder = New System.Windows.Forms.Label
		Me.lblCurrentFolderData = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'txtbxPath
		'
		Me.txtbxPath.Location = New System.Drawing.Point(16, 32)
		Me.txtbxPath.Name = "txtbxPath"
		Me.txtbxPath.Size = New System.Drawing.Size(256, 20)
		Me.txtbxPath.TabIndex = 0
		Me.txtbxPath.Text = ""
		'
		'btnProcess
		'
		Me.btnProcess.Location = New System.Drawing.Point(200, 64)
		Me.btnProcess.Name = "btnProcess"
		Me.btnProcess.TabIndex = 1
		Me.btnProcess.Text = "Process"
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(16, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(256, 16)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "Registers All .DLL's in Path Below"
		'
		'chkbxIncludeSubs
		'
		Me.chkbxIncludeSubs.Location = New System.Drawing.Point(24, 64)
		Me.chkbxIncludeSubs.Name = "chkbxIncludeSubs"
		Me.chkbxIncludeSubs.Size = New System.Drawing.Size(136, 24)
		Me.chkbxIncludeSubs.TabIndex = 3
		Me.chkbxIncludeSubs.Text = "Include Sub Folders"
		'
		'lblCurrentFolder
		'
		Me.lblCurrentFolder.Location = New System.Drawing.Point(24, 96)
		Me.lblCurrentFolder.Name = "lblCurrentFolder"
		Me.lblCurrentFolder.Size = New System.Drawing.Size(80, 16)
		Me.lblCurrentFolder.TabIndex = 4
		Me.lblCurrentFolder.Text = "Current Folder:"
		'
		'lblCurrentFolderData
		'
		Me.lblCurrentFolderData.Location = New System.Drawing.Point(24, 120)
		Me.lblCurrentFolderData.Name = "lblCurrentFolderData"
		Me.lblCurrentFolderData.Size = New System.Drawing.Size(336, 16)
		Me.lblCurrentFolderData.TabIndex = 5
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(376, 141)
		Me.Controls.Add(Me.lblCurrentFolderData)
		Me.Controls.Add(Me.lblCurrentFolder)
		Me.Controls.Add(Me.chkbxIncludeSubs)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.btnProcess)
		Me.Controls.Add(Me.txtbxPath)
		Me.Name = "Form1"
		Me.Text = "Form1"
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents lblCurrentFolder As System.Windows.Forms.Label
	Friend WithEvents lblCurrentFolderData As System.Windows.Forms.Label
End Class
