<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchriftart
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
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents imgIcon As System.Windows.Forms.PictureBox
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents FontsList As System.Windows.Forms.ComboBox
	Public WithEvents TextFeld As System.Windows.Forms.TextBox
	Public WithEvents cmdReset As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblAchtung As System.Windows.Forms.Label
    Public WithEvents imgAchtung As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSchriftart))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frmInfo = New System.Windows.Forms.GroupBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.imgIcon = New System.Windows.Forms.PictureBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.FontsList = New System.Windows.Forms.ComboBox
        Me.TextFeld = New System.Windows.Forms.TextBox
        Me.cmdReset = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblAchtung = New System.Windows.Forms.Label
        Me.imgAchtung = New System.Windows.Forms.PictureBox
        Me.frmInfo.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAchtung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmInfo
        '
        Me.frmInfo.BackColor = System.Drawing.Color.White
        Me.frmInfo.Controls.Add(Me.lblInfo)
        Me.frmInfo.Controls.Add(Me.imgIcon)
        Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfo.Name = "frmInfo"
        Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfo.Size = New System.Drawing.Size(369, 59)
        Me.frmInfo.TabIndex = 9
        Me.frmInfo.TabStop = False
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
        Me.lblInfo.Size = New System.Drawing.Size(249, 17)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Wählen Sie eine geeignete Schriftart"
        '
        'imgIcon
        '
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(323, 21)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(32, 32)
        Me.imgIcon.TabIndex = 10
        Me.imgIcon.TabStop = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(120, 176)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(105, 25)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'FontsList
        '
        Me.FontsList.BackColor = System.Drawing.SystemColors.Window
        Me.FontsList.Cursor = System.Windows.Forms.Cursors.Default
        Me.FontsList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FontsList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FontsList.Location = New System.Drawing.Point(72, 56)
        Me.FontsList.Name = "FontsList"
        Me.FontsList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FontsList.Size = New System.Drawing.Size(265, 21)
        Me.FontsList.Sorted = True
        Me.FontsList.TabIndex = 0
        '
        'TextFeld
        '
        Me.TextFeld.AcceptsReturn = True
        Me.TextFeld.BackColor = System.Drawing.SystemColors.Window
        Me.TextFeld.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextFeld.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextFeld.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextFeld.Location = New System.Drawing.Point(72, 88)
        Me.TextFeld.MaxLength = 0
        Me.TextFeld.Name = "TextFeld"
        Me.TextFeld.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextFeld.Size = New System.Drawing.Size(265, 29)
        Me.TextFeld.TabIndex = 2
        Me.TextFeld.Text = VorschauBeispielTextDefault
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(8, 176)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(105, 25)
        Me.cmdReset.TabIndex = 6
        Me.cmdReset.Text = "&Zurücksetzen"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(232, 176)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(105, 25)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "&Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line1.Location = New System.Drawing.Point(8, 168)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(328, 1)
        Me.Line1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(58, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Vorschau:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(58, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Schriftart:"
        '
        'lblAchtung
        '
        Me.lblAchtung.BackColor = System.Drawing.SystemColors.Control
        Me.lblAchtung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAchtung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAchtung.Location = New System.Drawing.Point(45, 130)
        Me.lblAchtung.Name = "lblAchtung"
        Me.lblAchtung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAchtung.Size = New System.Drawing.Size(294, 32)
        Me.lblAchtung.TabIndex = 3
        Me.lblAchtung.Text = "Wenn Sie eine ungeeignete Schriftart auswählen, kann dies das fehlerhafte Anzeige" & _
            "n von Texten verursachen."
        '
        'imgAchtung
        '
        Me.imgAchtung.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgAchtung.Image = CType(resources.GetObject("imgAchtung.Image"), System.Drawing.Image)
        Me.imgAchtung.Location = New System.Drawing.Point(8, 128)
        Me.imgAchtung.Name = "imgAchtung"
        Me.imgAchtung.Size = New System.Drawing.Size(32, 32)
        Me.imgAchtung.TabIndex = 10
        Me.imgAchtung.TabStop = False
        '
        'frmSchriftart
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(344, 207)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.FontsList)
        Me.Controls.Add(Me.TextFeld)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblAchtung)
        Me.Controls.Add(Me.imgAchtung)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSchriftart"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schriftart auswählen"
        Me.frmInfo.ResumeLayout(False)
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAchtung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
