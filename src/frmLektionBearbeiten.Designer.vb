<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLektionBearbeiten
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
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	Public WithEvents Alter_Lektions_Name As System.Windows.Forms.TextBox
	Public WithEvents Neuer_Lektions_Name As System.Windows.Forms.TextBox
	Public WithEvents Abbrechen As System.Windows.Forms.Button
	Public WithEvents OK As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLektionBearbeiten))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frmInfo = New System.Windows.Forms.GroupBox()
        Me.imgIcon = New System.Windows.Forms.PictureBox()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Alter_Lektions_Name = New System.Windows.Forms.TextBox()
        Me.Neuer_Lektions_Name = New System.Windows.Forms.TextBox()
        Me.Abbrechen = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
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
        Me.frmInfo.Size = New System.Drawing.Size(353, 59)
        Me.frmInfo.TabIndex = 6
        Me.frmInfo.TabStop = False
        '
        'imgIcon
        '
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(305, 21)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(32, 32)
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
        Me.lblInfo.Size = New System.Drawing.Size(265, 17)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Geben Sie einen neuen Lektionsnamen ein"
        '
        'Alter_Lektions_Name
        '
        Me.Alter_Lektions_Name.AcceptsReturn = True
        Me.Alter_Lektions_Name.BackColor = System.Drawing.SystemColors.Window
        Me.Alter_Lektions_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Alter_Lektions_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Alter_Lektions_Name.Location = New System.Drawing.Point(112, 56)
        Me.Alter_Lektions_Name.MaxLength = 64
        Me.Alter_Lektions_Name.Name = "Alter_Lektions_Name"
        Me.Alter_Lektions_Name.ReadOnly = True
        Me.Alter_Lektions_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Alter_Lektions_Name.Size = New System.Drawing.Size(209, 20)
        Me.Alter_Lektions_Name.TabIndex = 4
        '
        'Neuer_Lektions_Name
        '
        Me.Neuer_Lektions_Name.AcceptsReturn = True
        Me.Neuer_Lektions_Name.BackColor = System.Drawing.SystemColors.Window
        Me.Neuer_Lektions_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Neuer_Lektions_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Neuer_Lektions_Name.Location = New System.Drawing.Point(112, 88)
        Me.Neuer_Lektions_Name.MaxLength = 64
        Me.Neuer_Lektions_Name.Name = "Neuer_Lektions_Name"
        Me.Neuer_Lektions_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Neuer_Lektions_Name.Size = New System.Drawing.Size(209, 20)
        Me.Neuer_Lektions_Name.TabIndex = 0
        '
        'Abbrechen
        '
        Me.Abbrechen.BackColor = System.Drawing.SystemColors.Control
        Me.Abbrechen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Abbrechen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Abbrechen.Location = New System.Drawing.Point(224, 120)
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
        Me.OK.Location = New System.Drawing.Point(112, 120)
        Me.OK.Name = "OK"
        Me.OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OK.Size = New System.Drawing.Size(105, 25)
        Me.OK.TabIndex = 1
        Me.OK.Text = "&OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(106, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Alte Bezeichnung:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(106, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Neue Bezeichnung:"
        '
        'frmLektionBearbeiten
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Abbrechen
        Me.ClientSize = New System.Drawing.Size(329, 153)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.Alter_Lektions_Name)
        Me.Controls.Add(Me.Neuer_Lektions_Name)
        Me.Controls.Add(Me.Abbrechen)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLektionBearbeiten"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lektion umbenennen"
        Me.frmInfo.ResumeLayout(False)
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
#End Region

End Class
