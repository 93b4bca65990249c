<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVokabelImport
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
	Public WithEvents DeuSpalte As System.Windows.Forms.ComboBox
	Public WithEvents FreSpalte As System.Windows.Forms.ComboBox
	Public WithEvents AnmSpalte As System.Windows.Forms.ComboBox
	Public WithEvents TabellenBlatt As System.Windows.Forms.ComboBox
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents frmFelder As System.Windows.Forms.GroupBox
	Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
    Public WithEvents Dateiname As System.Windows.Forms.TextBox
    Public WithEvents DateiWaehlen As System.Windows.Forms.Button
    Public WithEvents ErsteZeileIgnorieren As System.Windows.Forms.CheckBox
    Public WithEvents cmdImportieren As System.Windows.Forms.Button
    Public WithEvents cmdAbbrechen As System.Windows.Forms.Button
    Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
    Public WithEvents imgPfeil As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVokabelImport))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DateiWaehlen = New System.Windows.Forms.Button
        Me.frmFelder = New System.Windows.Forms.GroupBox
        Me.DeuSpalte = New System.Windows.Forms.ComboBox
        Me.FreSpalte = New System.Windows.Forms.ComboBox
        Me.AnmSpalte = New System.Windows.Forms.ComboBox
        Me.TabellenBlatt = New System.Windows.Forms.ComboBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.frmInfo = New System.Windows.Forms.GroupBox
        Me.imgPfeil = New System.Windows.Forms.PictureBox
        Me.imgIcon = New System.Windows.Forms.PictureBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.Dateiname = New System.Windows.Forms.TextBox
        Me.ErsteZeileIgnorieren = New System.Windows.Forms.CheckBox
        Me.cmdImportieren = New System.Windows.Forms.Button
        Me.cmdAbbrechen = New System.Windows.Forms.Button
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.frmFelder.SuspendLayout()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmInfo.SuspendLayout()
        CType(Me.imgPfeil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'DateiWaehlen
        Me.DateiWaehlen.BackColor = System.Drawing.SystemColors.Control
        Me.DateiWaehlen.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateiWaehlen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DateiWaehlen.Image = CType(resources.GetObject("DateiWaehlen.Image"), System.Drawing.Image)
        Me.DateiWaehlen.Location = New System.Drawing.Point(384, 54)
        Me.DateiWaehlen.Name = "DateiWaehlen"
        Me.DateiWaehlen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateiWaehlen.Size = New System.Drawing.Size(33, 25)
        Me.DateiWaehlen.TabIndex = 1
        Me.DateiWaehlen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.DateiWaehlen, "Dateiname wählen")
        Me.DateiWaehlen.UseVisualStyleBackColor = True
        'frmFelder
        Me.frmFelder.Controls.Add(Me.DeuSpalte)
        Me.frmFelder.Controls.Add(Me.FreSpalte)
        Me.frmFelder.Controls.Add(Me.AnmSpalte)
        Me.frmFelder.Controls.Add(Me.TabellenBlatt)
        Me.frmFelder.Controls.Add(Me.Image3)
        Me.frmFelder.Controls.Add(Me.Image2)
        Me.frmFelder.Controls.Add(Me.Label2)
        Me.frmFelder.Controls.Add(Me.Label3)
        Me.frmFelder.Controls.Add(Me.Label4)
        Me.frmFelder.Controls.Add(Me.Label5)
        Me.frmFelder.Controls.Add(Me.Line2)
        Me.frmFelder.Controls.Add(Me.Image1)
        Me.frmFelder.Location = New System.Drawing.Point(16, 88)
        Me.frmFelder.Name = "frmFelder"
        Me.frmFelder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmFelder.Size = New System.Drawing.Size(401, 153)
        Me.frmFelder.TabIndex = 2
        Me.frmFelder.TabStop = False
        Me.frmFelder.Text = "Felder"
        'DeuSpalte
        Me.DeuSpalte.BackColor = System.Drawing.SystemColors.Window
        Me.DeuSpalte.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeuSpalte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DeuSpalte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DeuSpalte.Location = New System.Drawing.Point(160, 88)
        Me.DeuSpalte.Name = "DeuSpalte"
        Me.DeuSpalte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeuSpalte.Size = New System.Drawing.Size(153, 21)
        Me.DeuSpalte.TabIndex = 6
        'FreSpalte
        Me.FreSpalte.BackColor = System.Drawing.SystemColors.Window
        Me.FreSpalte.Cursor = System.Windows.Forms.Cursors.Default
        Me.FreSpalte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FreSpalte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FreSpalte.Location = New System.Drawing.Point(160, 56)
        Me.FreSpalte.Name = "FreSpalte"
        Me.FreSpalte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FreSpalte.Size = New System.Drawing.Size(153, 21)
        Me.FreSpalte.TabIndex = 4
        'AnmSpalte
        Me.AnmSpalte.BackColor = System.Drawing.SystemColors.Window
        Me.AnmSpalte.Cursor = System.Windows.Forms.Cursors.Default
        Me.AnmSpalte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AnmSpalte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AnmSpalte.Location = New System.Drawing.Point(160, 120)
        Me.AnmSpalte.Name = "AnmSpalte"
        Me.AnmSpalte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnmSpalte.Size = New System.Drawing.Size(153, 21)
        Me.AnmSpalte.TabIndex = 8
        'TabellenBlatt
        Me.TabellenBlatt.BackColor = System.Drawing.SystemColors.Window
        Me.TabellenBlatt.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabellenBlatt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabellenBlatt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TabellenBlatt.Location = New System.Drawing.Point(160, 16)
        Me.TabellenBlatt.Name = "TabellenBlatt"
        Me.TabellenBlatt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabellenBlatt.Size = New System.Drawing.Size(153, 21)
        Me.TabellenBlatt.TabIndex = 1
        'Image3
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(360, 80)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(26, 25)
        Me.Image3.TabIndex = 6
        Me.Image3.TabStop = False
        'Image2
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(344, 64)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(26, 25)
        Me.Image2.TabIndex = 7
        Me.Image2.TabStop = False
        'Label2
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(137, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Anmerkungen:"
        'Label3
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(145, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Fremdsprach-Bedeutung:"
        'Label4
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(137, 17)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Heimatsprach-Bedeutung:"
        'Label5
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(137, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Tabellenblatt:"
        'Line2
        Me.Line2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line2.Location = New System.Drawing.Point(8, 46)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(304, 1)
        Me.Line2.TabIndex = 2
        'Image1
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(336, 56)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(26, 25)
        Me.Image1.TabIndex = 19
        Me.Image1.TabStop = False
        'cmdHelp
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(8, 288)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(97, 25)
        Me.cmdHelp.TabIndex = 6
        Me.cmdHelp.Text = "&Hilfe"
        Me.cmdHelp.UseVisualStyleBackColor = True
        'frmInfo
        Me.frmInfo.BackColor = System.Drawing.Color.White
        Me.frmInfo.Controls.Add(Me.imgPfeil)
        Me.frmInfo.Controls.Add(Me.imgIcon)
        Me.frmInfo.Controls.Add(Me.lblInfo)
        Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfo.Name = "frmInfo"
        Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfo.Size = New System.Drawing.Size(457, 59)
        Me.frmInfo.TabIndex = 9
        Me.frmInfo.TabStop = False
        'imgPfeil
        Me.imgPfeil.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgPfeil.Image = CType(resources.GetObject("imgPfeil.Image"), System.Drawing.Image)
        Me.imgPfeil.Location = New System.Drawing.Point(395, 30)
        Me.imgPfeil.Name = "imgPfeil"
        Me.imgPfeil.Size = New System.Drawing.Size(24, 24)
        Me.imgPfeil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgPfeil.TabIndex = 14
        Me.imgPfeil.TabStop = False
        'imgIcon
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(413, 23)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(28, 28)
        Me.imgIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgIcon.TabIndex = 13
        Me.imgIcon.TabStop = False
        'lblInfo
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblInfo.Location = New System.Drawing.Point(32, 30)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInfo.Size = New System.Drawing.Size(361, 17)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Vokabeln importieren aus einer Excel-Datei"
        'Dateiname
        Me.Dateiname.AcceptsReturn = True
        Me.Dateiname.BackColor = System.Drawing.SystemColors.Window
        Me.Dateiname.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Dateiname.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Dateiname.Location = New System.Drawing.Point(88, 56)
        Me.Dateiname.MaxLength = 0
        Me.Dateiname.Name = "Dateiname"
        Me.Dateiname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dateiname.Size = New System.Drawing.Size(289, 20)
        Me.Dateiname.TabIndex = 0
        'ErsteZeileIgnorieren
        Me.ErsteZeileIgnorieren.BackColor = System.Drawing.SystemColors.Control
        Me.ErsteZeileIgnorieren.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErsteZeileIgnorieren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ErsteZeileIgnorieren.Location = New System.Drawing.Point(16, 248)
        Me.ErsteZeileIgnorieren.Name = "ErsteZeileIgnorieren"
        Me.ErsteZeileIgnorieren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ErsteZeileIgnorieren.Size = New System.Drawing.Size(393, 25)
        Me.ErsteZeileIgnorieren.TabIndex = 3
        Me.ErsteZeileIgnorieren.Text = "Erste Zeile des Tabellenblattes mit Text ignorieren (Überschriften, etc.)"
        Me.ErsteZeileIgnorieren.UseVisualStyleBackColor = True
        'cmdImportieren
        Me.cmdImportieren.BackColor = System.Drawing.SystemColors.Control
        Me.cmdImportieren.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdImportieren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdImportieren.Location = New System.Drawing.Point(224, 288)
        Me.cmdImportieren.Name = "cmdImportieren"
        Me.cmdImportieren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdImportieren.Size = New System.Drawing.Size(97, 25)
        Me.cmdImportieren.TabIndex = 5
        Me.cmdImportieren.Text = "&Importieren"
        Me.cmdImportieren.UseVisualStyleBackColor = True
        'cmdAbbrechen
        Me.cmdAbbrechen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAbbrechen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAbbrechen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAbbrechen.Location = New System.Drawing.Point(328, 288)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAbbrechen.Size = New System.Drawing.Size(97, 25)
        Me.cmdAbbrechen.TabIndex = 7
        Me.cmdAbbrechen.Text = "&Abbrechen"
        Me.cmdAbbrechen.UseVisualStyleBackColor = True
        'Line1
        Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line1.Location = New System.Drawing.Point(8, 280)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(416, 1)
        Me.Line1.TabIndex = 4
        'Label1
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Dateiname:"
        'frmVokabelImport
        Me.AcceptButton = Me.cmdImportieren
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdAbbrechen
        Me.ClientSize = New System.Drawing.Size(433, 319)
        Me.Controls.Add(Me.frmFelder)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.Dateiname)
        Me.Controls.Add(Me.DateiWaehlen)
        Me.Controls.Add(Me.ErsteZeileIgnorieren)
        Me.Controls.Add(Me.cmdImportieren)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVokabelImport"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vokabel Import"
        Me.frmFelder.ResumeLayout(False)
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmInfo.ResumeLayout(False)
        Me.frmInfo.PerformLayout()
        CType(Me.imgPfeil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
