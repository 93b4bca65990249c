<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpracheSichern
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		IsInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		IsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents imgIcon As System.Windows.Forms.PictureBox
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	Public WithEvents SprachenName As System.Windows.Forms.TextBox
	Public WithEvents OrdnerWaehlen As System.Windows.Forms.Button
	Public WithEvents SicherungsOrt As System.Windows.Forms.TextBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpracheSichern))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.OrdnerWaehlen = New System.Windows.Forms.Button
		Me.frmInfo = New System.Windows.Forms.GroupBox
		Me.imgIcon = New System.Windows.Forms.PictureBox
		Me.lblInfo = New System.Windows.Forms.Label
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.SprachenName = New System.Windows.Forms.TextBox
		Me.SicherungsOrt = New System.Windows.Forms.TextBox
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.Line1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.frmInfo.SuspendLayout()
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'OrdnerWaehlen
		'
		Me.OrdnerWaehlen.BackColor = System.Drawing.SystemColors.Control
		Me.OrdnerWaehlen.Cursor = System.Windows.Forms.Cursors.Default
		Me.OrdnerWaehlen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OrdnerWaehlen.Image = CType(resources.GetObject("OrdnerWaehlen.Image"), System.Drawing.Image)
		Me.OrdnerWaehlen.Location = New System.Drawing.Point(336, 85)
		Me.OrdnerWaehlen.Name = "OrdnerWaehlen"
		Me.OrdnerWaehlen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OrdnerWaehlen.Size = New System.Drawing.Size(33, 25)
		Me.OrdnerWaehlen.TabIndex = 1
		Me.OrdnerWaehlen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.OrdnerWaehlen, "Sicherungsort wählen")
		Me.OrdnerWaehlen.UseVisualStyleBackColor = True
		'
		'frmInfo
		'
		Me.frmInfo.BackColor = System.Drawing.Color.White
		Me.frmInfo.Controls.Add(Me.imgIcon)
		Me.frmInfo.Controls.Add(Me.lblInfo)
		Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
		Me.frmInfo.Name = "frmInfo"
		Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmInfo.Size = New System.Drawing.Size(409, 59)
		Me.frmInfo.TabIndex = 9
		Me.frmInfo.TabStop = False
		'
		'imgIcon
		'
		Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
		Me.imgIcon.Location = New System.Drawing.Point(353, 21)
		Me.imgIcon.Name = "imgIcon"
		Me.imgIcon.Size = New System.Drawing.Size(32, 32)
		Me.imgIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.imgIcon.TabIndex = 1
		Me.imgIcon.TabStop = False
		'
		'lblInfo
		'
		Me.lblInfo.BackColor = System.Drawing.Color.Transparent
		Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblInfo.Location = New System.Drawing.Point(32, 30)
		Me.lblInfo.Name = "lblInfo"
		Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInfo.Size = New System.Drawing.Size(313, 17)
		Me.lblInfo.TabIndex = 0
		Me.lblInfo.Text = "Sprache, Lektionen und Vokabeln sichern"
		'
		'cmdHelp
		'
		Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHelp.Location = New System.Drawing.Point(8, 128)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(73, 25)
		Me.cmdHelp.TabIndex = 4
		Me.cmdHelp.Text = "Hil&fe"
		Me.cmdHelp.UseVisualStyleBackColor = True
		'
		'SprachenName
		'
		Me.SprachenName.AcceptsReturn = True
		Me.SprachenName.BackColor = System.Drawing.SystemColors.Window
		Me.SprachenName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SprachenName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(238, Byte), Integer))
		Me.SprachenName.Location = New System.Drawing.Point(87, 56)
		Me.SprachenName.MaxLength = 0
		Me.SprachenName.Name = "SprachenName"
		Me.SprachenName.ReadOnly = True
		Me.SprachenName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SprachenName.Size = New System.Drawing.Size(282, 20)
		Me.SprachenName.TabIndex = 7
		'
		'SicherungsOrt
		'
		Me.SicherungsOrt.AcceptsReturn = True
		Me.SicherungsOrt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.SicherungsOrt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
		Me.SicherungsOrt.BackColor = System.Drawing.SystemColors.Window
		Me.SicherungsOrt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SicherungsOrt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SicherungsOrt.Location = New System.Drawing.Point(87, 88)
		Me.SicherungsOrt.MaxLength = 0
		Me.SicherungsOrt.Name = "SicherungsOrt"
		Me.SicherungsOrt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SicherungsOrt.Size = New System.Drawing.Size(243, 20)
		Me.SicherungsOrt.TabIndex = 0
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(280, 128)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(89, 25)
		Me.cmdCancel.TabIndex = 5
		Me.cmdCancel.Text = "&Abbrechen"
		Me.cmdCancel.UseVisualStyleBackColor = True
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(184, 128)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(89, 25)
		Me.cmdOK.TabIndex = 3
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.UseVisualStyleBackColor = True
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Line1.Location = New System.Drawing.Point(8, 120)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(360, 1)
		Me.Line1.TabIndex = 2
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 59)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(73, 17)
		Me.Label2.TabIndex = 6
		Me.Label2.Text = "Sprache:"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 91)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(82, 17)
		Me.Label1.TabIndex = 8
		Me.Label1.Text = "Sicherungsort:"
		'
		'frmSpracheSichern
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(377, 159)
		Me.Controls.Add(Me.frmInfo)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.SprachenName)
		Me.Controls.Add(Me.OrdnerWaehlen)
		Me.Controls.Add(Me.SicherungsOrt)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(184, 250)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSpracheSichern"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Sprache sichern"
		Me.frmInfo.ResumeLayout(False)
		Me.frmInfo.PerformLayout()
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
