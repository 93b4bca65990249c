<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbfrageVerbesserung
	Inherits System.Windows.Forms.Form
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
	Public WithEvents Bedeutung As System.Windows.Forms.TextBox
	Public WithEvents FalscheEingabe As System.Windows.Forms.TextBox
	Public WithEvents txtRichtigeEingabe As System.Windows.Forms.TextBox
	Public WithEvents txtVorgabe As System.Windows.Forms.TextBox
	Public WithEvents txtSprachenname As System.Windows.Forms.TextBox
	Public WithEvents RichtigeEingabe As System.Windows.Forms.TextBox
	Public WithEvents Aha As System.Windows.Forms.Button
	Public WithEvents lblMessage As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Bedeutung = New System.Windows.Forms.TextBox
		Me.FalscheEingabe = New System.Windows.Forms.TextBox
		Me.txtRichtigeEingabe = New System.Windows.Forms.TextBox
		Me.txtVorgabe = New System.Windows.Forms.TextBox
		Me.txtSprachenname = New System.Windows.Forms.TextBox
		Me.RichtigeEingabe = New System.Windows.Forms.TextBox
		Me.Aha = New System.Windows.Forms.Button
		Me.lblMessage = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.SuspendLayout()
		'
		'Bedeutung
		'
		Me.Bedeutung.AcceptsReturn = True
		Me.Bedeutung.BackColor = System.Drawing.Color.MistyRose
		Me.Bedeutung.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Bedeutung.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Bedeutung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Bedeutung.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Bedeutung.Location = New System.Drawing.Point(120, 48)
		Me.Bedeutung.MaxLength = 0
		Me.Bedeutung.Name = "Bedeutung"
		Me.Bedeutung.ReadOnly = True
		Me.Bedeutung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Bedeutung.Size = New System.Drawing.Size(400, 15)
		Me.Bedeutung.TabIndex = 2
		Me.Bedeutung.Text = "Dies ist der Text"
		'
		'FalscheEingabe
		'
		Me.FalscheEingabe.AcceptsReturn = True
		Me.FalscheEingabe.BackColor = System.Drawing.Color.MistyRose
		Me.FalscheEingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.FalscheEingabe.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FalscheEingabe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FalscheEingabe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.FalscheEingabe.Location = New System.Drawing.Point(120, 80)
		Me.FalscheEingabe.MaxLength = 0
		Me.FalscheEingabe.Name = "FalscheEingabe"
		Me.FalscheEingabe.ReadOnly = True
		Me.FalscheEingabe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FalscheEingabe.Size = New System.Drawing.Size(400, 15)
		Me.FalscheEingabe.TabIndex = 4
		Me.FalscheEingabe.Text = "Dies ist der Text"
		'
		'txtRichtigeEingabe
		'
		Me.txtRichtigeEingabe.AcceptsReturn = True
		Me.txtRichtigeEingabe.BackColor = System.Drawing.Color.MistyRose
		Me.txtRichtigeEingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtRichtigeEingabe.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRichtigeEingabe.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRichtigeEingabe.Location = New System.Drawing.Point(8, 125)
		Me.txtRichtigeEingabe.MaxLength = 0
		Me.txtRichtigeEingabe.Name = "txtRichtigeEingabe"
		Me.txtRichtigeEingabe.ReadOnly = True
		Me.txtRichtigeEingabe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRichtigeEingabe.Size = New System.Drawing.Size(105, 13)
		Me.txtRichtigeEingabe.TabIndex = 6
		Me.txtRichtigeEingabe.TabStop = False
		Me.txtRichtigeEingabe.Text = "Richtige Eingabe:"
		'
		'txtVorgabe
		'
		Me.txtVorgabe.AcceptsReturn = True
		Me.txtVorgabe.BackColor = System.Drawing.Color.MistyRose
		Me.txtVorgabe.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtVorgabe.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtVorgabe.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtVorgabe.Location = New System.Drawing.Point(8, 82)
		Me.txtVorgabe.MaxLength = 0
		Me.txtVorgabe.Name = "txtVorgabe"
		Me.txtVorgabe.ReadOnly = True
		Me.txtVorgabe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtVorgabe.Size = New System.Drawing.Size(105, 13)
		Me.txtVorgabe.TabIndex = 3
		Me.txtVorgabe.TabStop = False
		Me.txtVorgabe.Text = "Ihre Eingabe:"
		'
		'txtSprachenname
		'
		Me.txtSprachenname.AcceptsReturn = True
		Me.txtSprachenname.BackColor = System.Drawing.Color.MistyRose
		Me.txtSprachenname.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtSprachenname.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSprachenname.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSprachenname.Location = New System.Drawing.Point(8, 50)
		Me.txtSprachenname.MaxLength = 0
		Me.txtSprachenname.Name = "txtSprachenname"
		Me.txtSprachenname.ReadOnly = True
		Me.txtSprachenname.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSprachenname.Size = New System.Drawing.Size(105, 13)
		Me.txtSprachenname.TabIndex = 1
		Me.txtSprachenname.TabStop = False
		Me.txtSprachenname.Text = "Sprachenname"
		'
		'RichtigeEingabe
		'
		Me.RichtigeEingabe.AcceptsReturn = True
		Me.RichtigeEingabe.BackColor = System.Drawing.Color.MistyRose
		Me.RichtigeEingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.RichtigeEingabe.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RichtigeEingabe.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RichtigeEingabe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.RichtigeEingabe.Location = New System.Drawing.Point(119, 120)
		Me.RichtigeEingabe.MaxLength = 0
		Me.RichtigeEingabe.Name = "RichtigeEingabe"
		Me.RichtigeEingabe.ReadOnly = True
		Me.RichtigeEingabe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RichtigeEingabe.Size = New System.Drawing.Size(401, 22)
		Me.RichtigeEingabe.TabIndex = 7
		Me.RichtigeEingabe.Text = "Dies ist der Text"
		'
		'Aha
		'
		Me.Aha.BackColor = System.Drawing.SystemColors.Control
		Me.Aha.Cursor = System.Windows.Forms.Cursors.Default
		Me.Aha.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Aha.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Aha.Location = New System.Drawing.Point(392, 152)
		Me.Aha.Name = "Aha"
		Me.Aha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Aha.Size = New System.Drawing.Size(129, 25)
		Me.Aha.TabIndex = 0
		Me.Aha.Text = "&OK"
		Me.Aha.UseVisualStyleBackColor = True
		'
		'lblMessage
		'
		Me.lblMessage.AutoSize = True
		Me.lblMessage.BackColor = System.Drawing.Color.Red
		Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMessage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMessage.ForeColor = System.Drawing.Color.White
		Me.lblMessage.Location = New System.Drawing.Point(194, 6)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMessage.Size = New System.Drawing.Size(150, 22)
		Me.lblMessage.TabIndex = 8
		Me.lblMessage.Text = "Falsche Antwort!"
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Line1.Location = New System.Drawing.Point(8, 112)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(512, 1)
		Me.Line1.TabIndex = 5
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(527, 183)
		Me.ShapeContainer1.TabIndex = 9
		Me.ShapeContainer1.TabStop = False
		'
		'RectangleShape1
		'
		Me.RectangleShape1.BackColor = System.Drawing.Color.Red
		Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.RectangleShape1.BorderColor = System.Drawing.Color.Red
		Me.RectangleShape1.Location = New System.Drawing.Point(0, -1)
		Me.RectangleShape1.Name = "RectangleShape1"
		Me.RectangleShape1.Size = New System.Drawing.Size(527, 34)
		'
		'frmAbfrageVerbesserung
		'
		Me.AcceptButton = Me.Aha
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.MistyRose
		Me.CancelButton = Me.Aha
		Me.ClientSize = New System.Drawing.Size(527, 183)
		Me.ControlBox = False
		Me.Controls.Add(Me.Bedeutung)
		Me.Controls.Add(Me.FalscheEingabe)
		Me.Controls.Add(Me.txtRichtigeEingabe)
		Me.Controls.Add(Me.txtVorgabe)
		Me.Controls.Add(Me.txtSprachenname)
		Me.Controls.Add(Me.RichtigeEingabe)
		Me.Controls.Add(Me.Aha)
		Me.Controls.Add(Me.lblMessage)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.White
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(120, 127)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAbfrageVerbesserung"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
#End Region 
End Class
