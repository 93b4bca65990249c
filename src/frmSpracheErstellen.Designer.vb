<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpracheErstellen
#Region "Vom Windows Form-Designer generierter Code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Dieser Aufruf ist für Windows Form-Designer erforderlich.
		InitializeComponent()
		IsInitializing = False
	End Sub
	'Das Formular überschreibt den Löschvorgang der Basisklasse, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	Public WithEvents Abbrechen As System.Windows.Forms.Button
	Public WithEvents OK As System.Windows.Forms.Button
	Public WithEvents Sprachenname_Feld As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'Hinweis: Die folgenden Prozeduren sind für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpracheErstellen))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frmInfo = New System.Windows.Forms.GroupBox
        Me.imgIcon = New System.Windows.Forms.PictureBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.Abbrechen = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.Sprachenname_Feld = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.frmInfo.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.frmInfo.Size = New System.Drawing.Size(329, 59)
        Me.frmInfo.TabIndex = 4
        Me.frmInfo.TabStop = False
        '
        'imgIcon
        '
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(281, 21)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(32, 32)
        Me.imgIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgIcon.TabIndex = 7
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
        Me.lblInfo.Size = New System.Drawing.Size(241, 17)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Geben Sie einen Sprachennamen ein"
        '
        'Abbrechen
        '
        Me.Abbrechen.BackColor = System.Drawing.SystemColors.Control
        Me.Abbrechen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Abbrechen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Abbrechen.Location = New System.Drawing.Point(200, 88)
        Me.Abbrechen.Name = "Abbrechen"
        Me.Abbrechen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Abbrechen.Size = New System.Drawing.Size(97, 25)
        Me.Abbrechen.TabIndex = 2
        Me.Abbrechen.Text = "&Abbrechen"
        Me.Abbrechen.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.BackColor = System.Drawing.SystemColors.Control
        Me.OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OK.Location = New System.Drawing.Point(96, 88)
        Me.OK.Name = "OK"
        Me.OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OK.Size = New System.Drawing.Size(97, 25)
        Me.OK.TabIndex = 1
        Me.OK.Text = "&OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Sprachenname_Feld
        '
        Me.Sprachenname_Feld.AcceptsReturn = True
        Me.Sprachenname_Feld.BackColor = System.Drawing.SystemColors.Window
        Me.Sprachenname_Feld.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Sprachenname_Feld.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Sprachenname_Feld.Location = New System.Drawing.Point(96, 56)
        Me.Sprachenname_Feld.MaxLength = 32
        Me.Sprachenname_Feld.Name = "Sprachenname_Feld"
        Me.Sprachenname_Feld.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sprachenname_Feld.Size = New System.Drawing.Size(201, 20)
        Me.Sprachenname_Feld.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(82, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Sprachenname:"
        '
        'frmSpracheErstellen
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Abbrechen
        Me.ClientSize = New System.Drawing.Size(306, 121)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.Abbrechen)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Sprachenname_Feld)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpracheErstellen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sprache erstellen"
        Me.frmInfo.ResumeLayout(False)
        Me.frmInfo.PerformLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
#End Region 
End Class
