<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbfrageEinstellungen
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
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	Public WithEvents Abbrechen As System.Windows.Forms.Button
	Public WithEvents Okay As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbfrageEinstellungen))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.Abbrechen = New System.Windows.Forms.Button
		Me.Okay = New System.Windows.Forms.Button
		Me.frmInfo = New System.Windows.Forms.GroupBox
		Me.lblInfo = New System.Windows.Forms.Label
		Me.imgIcon = New System.Windows.Forms.PictureBox
		Me.fraAbfrage2 = New System.Windows.Forms.GroupBox
		Me.chkZuBeginnJedeVokabelEinmalAbfragen = New System.Windows.Forms.CheckBox
		Me._Abfrageart_0 = New System.Windows.Forms.RadioButton
		Me._Abfrageart_1 = New System.Windows.Forms.RadioButton
		Me.fraAbfrage3 = New System.Windows.Forms.GroupBox
		Me.AHilfeAnzeigen = New System.Windows.Forms.CheckBox
		Me.AbfrageEinstellungenZeigen = New System.Windows.Forms.CheckBox
		Me.AnmerkungenAnzeigenBeiAbfrage = New System.Windows.Forms.CheckBox
		Me.Beep1 = New System.Windows.Forms.CheckBox
		Me.Resultanzeigen = New System.Windows.Forms.CheckBox
		Me.fraAbfrage1 = New System.Windows.Forms.GroupBox
		Me._AbgefragteBedeutung_2 = New System.Windows.Forms.RadioButton
		Me._AbgefragteBedeutung_1 = New System.Windows.Forms.RadioButton
		Me._AbgefragteBedeutung_0 = New System.Windows.Forms.RadioButton
		Me.frmInfo.SuspendLayout()
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraAbfrage2.SuspendLayout()
		Me.fraAbfrage3.SuspendLayout()
		Me.fraAbfrage1.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdHelp
		'
		Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHelp.Location = New System.Drawing.Point(7, 386)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(115, 25)
		Me.cmdHelp.TabIndex = 5
		Me.cmdHelp.Text = "Hil&fe"
		Me.cmdHelp.UseVisualStyleBackColor = True
		'
		'Abbrechen
		'
		Me.Abbrechen.BackColor = System.Drawing.SystemColors.Control
		Me.Abbrechen.Cursor = System.Windows.Forms.Cursors.Default
		Me.Abbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Abbrechen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Abbrechen.Location = New System.Drawing.Point(128, 386)
		Me.Abbrechen.Name = "Abbrechen"
		Me.Abbrechen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Abbrechen.Size = New System.Drawing.Size(117, 25)
		Me.Abbrechen.TabIndex = 4
		Me.Abbrechen.Text = "&Abbrechen"
		Me.Abbrechen.UseVisualStyleBackColor = True
		'
		'Okay
		'
		Me.Okay.BackColor = System.Drawing.SystemColors.Control
		Me.Okay.Cursor = System.Windows.Forms.Cursors.Default
		Me.Okay.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Okay.Location = New System.Drawing.Point(251, 386)
		Me.Okay.Name = "Okay"
		Me.Okay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Okay.Size = New System.Drawing.Size(117, 25)
		Me.Okay.TabIndex = 3
		Me.Okay.Text = "&OK"
		Me.Okay.UseVisualStyleBackColor = True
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
		Me.frmInfo.Size = New System.Drawing.Size(408, 59)
		Me.frmInfo.TabIndex = 6
		Me.frmInfo.TabStop = False
		'
		'lblInfo
		'
		Me.lblInfo.BackColor = System.Drawing.Color.Transparent
		Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblInfo.Location = New System.Drawing.Point(32, 30)
		Me.lblInfo.Name = "lblInfo"
		Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInfo.Size = New System.Drawing.Size(289, 17)
		Me.lblInfo.TabIndex = 0
		Me.lblInfo.Text = "Hier können Sie Abfrageeinstellungen vornehmen"
		'
		'imgIcon
		'
		Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
		Me.imgIcon.Location = New System.Drawing.Point(352, 21)
		Me.imgIcon.Name = "imgIcon"
		Me.imgIcon.Size = New System.Drawing.Size(32, 32)
		Me.imgIcon.TabIndex = 10
		Me.imgIcon.TabStop = False
		'
		'fraAbfrage2
		'
		Me.fraAbfrage2.Controls.Add(Me.chkZuBeginnJedeVokabelEinmalAbfragen)
		Me.fraAbfrage2.Controls.Add(Me._Abfrageart_0)
		Me.fraAbfrage2.Controls.Add(Me._Abfrageart_1)
		Me.fraAbfrage2.Location = New System.Drawing.Point(7, 149)
		Me.fraAbfrage2.Name = "fraAbfrage2"
		Me.fraAbfrage2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAbfrage2.Size = New System.Drawing.Size(361, 88)
		Me.fraAbfrage2.TabIndex = 1
		Me.fraAbfrage2.TabStop = False
		Me.fraAbfrage2.Text = "Abfrageart und -verhalten"
		'
		'chkZuBeginnJedeVokabelEinmalAbfragen
		'
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.BackColor = System.Drawing.Color.Transparent
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.Checked = True
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.Location = New System.Drawing.Point(8, 62)
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.Name = "chkZuBeginnJedeVokabelEinmalAbfragen"
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.Size = New System.Drawing.Size(233, 17)
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.TabIndex = 2
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.Text = "Zu Beginn jede Vokabel einmal abfragen"
		Me.chkZuBeginnJedeVokabelEinmalAbfragen.UseVisualStyleBackColor = True
		'
		'_Abfrageart_0
		'
		Me._Abfrageart_0.BackColor = System.Drawing.Color.Transparent
		Me._Abfrageart_0.Checked = True
		Me._Abfrageart_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Abfrageart_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Abfrageart_0.Location = New System.Drawing.Point(8, 16)
		Me._Abfrageart_0.Name = "_Abfrageart_0"
		Me._Abfrageart_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Abfrageart_0.Size = New System.Drawing.Size(233, 18)
		Me._Abfrageart_0.TabIndex = 0
		Me._Abfrageart_0.TabStop = True
		Me._Abfrageart_0.Text = "Normale Abfrage (Texteingabe)"
		Me._Abfrageart_0.UseVisualStyleBackColor = True
		'
		'_Abfrageart_1
		'
		Me._Abfrageart_1.BackColor = System.Drawing.Color.Transparent
		Me._Abfrageart_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Abfrageart_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Abfrageart_1.Location = New System.Drawing.Point(8, 37)
		Me._Abfrageart_1.Name = "_Abfrageart_1"
		Me._Abfrageart_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Abfrageart_1.Size = New System.Drawing.Size(233, 19)
		Me._Abfrageart_1.TabIndex = 1
		Me._Abfrageart_1.TabStop = True
		Me._Abfrageart_1.Text = "Multiple Choice Abfrage"
		Me._Abfrageart_1.UseVisualStyleBackColor = True
		'
		'fraAbfrage3
		'
		Me.fraAbfrage3.Controls.Add(Me.AHilfeAnzeigen)
		Me.fraAbfrage3.Controls.Add(Me.AbfrageEinstellungenZeigen)
		Me.fraAbfrage3.Controls.Add(Me.AnmerkungenAnzeigenBeiAbfrage)
		Me.fraAbfrage3.Controls.Add(Me.Beep1)
		Me.fraAbfrage3.Controls.Add(Me.Resultanzeigen)
		Me.fraAbfrage3.Location = New System.Drawing.Point(7, 243)
		Me.fraAbfrage3.Name = "fraAbfrage3"
		Me.fraAbfrage3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAbfrage3.Size = New System.Drawing.Size(361, 137)
		Me.fraAbfrage3.TabIndex = 2
		Me.fraAbfrage3.TabStop = False
		Me.fraAbfrage3.Text = "Feineinstellungen"
		'
		'AHilfeAnzeigen
		'
		Me.AHilfeAnzeigen.BackColor = System.Drawing.Color.Transparent
		Me.AHilfeAnzeigen.Checked = True
		Me.AHilfeAnzeigen.CheckState = System.Windows.Forms.CheckState.Checked
		Me.AHilfeAnzeigen.Cursor = System.Windows.Forms.Cursors.Default
		Me.AHilfeAnzeigen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AHilfeAnzeigen.Location = New System.Drawing.Point(8, 40)
		Me.AHilfeAnzeigen.Name = "AHilfeAnzeigen"
		Me.AHilfeAnzeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AHilfeAnzeigen.Size = New System.Drawing.Size(233, 17)
		Me.AHilfeAnzeigen.TabIndex = 1
		Me.AHilfeAnzeigen.Text = "Abfragehilfe anzeigen"
		Me.AHilfeAnzeigen.UseVisualStyleBackColor = True
		'
		'AbfrageEinstellungenZeigen
		'
		Me.AbfrageEinstellungenZeigen.BackColor = System.Drawing.Color.Transparent
		Me.AbfrageEinstellungenZeigen.Checked = True
		Me.AbfrageEinstellungenZeigen.CheckState = System.Windows.Forms.CheckState.Checked
		Me.AbfrageEinstellungenZeigen.Cursor = System.Windows.Forms.Cursors.Default
		Me.AbfrageEinstellungenZeigen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AbfrageEinstellungenZeigen.Location = New System.Drawing.Point(8, 112)
		Me.AbfrageEinstellungenZeigen.Name = "AbfrageEinstellungenZeigen"
		Me.AbfrageEinstellungenZeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AbfrageEinstellungenZeigen.Size = New System.Drawing.Size(312, 17)
		Me.AbfrageEinstellungenZeigen.TabIndex = 4
		Me.AbfrageEinstellungenZeigen.Text = "Fenster 'Abfrage Einstellungen' vor jeder Abfrage anzeigen"
		Me.AbfrageEinstellungenZeigen.UseVisualStyleBackColor = True
		'
		'AnmerkungenAnzeigenBeiAbfrage
		'
		Me.AnmerkungenAnzeigenBeiAbfrage.BackColor = System.Drawing.Color.Transparent
		Me.AnmerkungenAnzeigenBeiAbfrage.Checked = True
		Me.AnmerkungenAnzeigenBeiAbfrage.CheckState = System.Windows.Forms.CheckState.Checked
		Me.AnmerkungenAnzeigenBeiAbfrage.Cursor = System.Windows.Forms.Cursors.Default
		Me.AnmerkungenAnzeigenBeiAbfrage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AnmerkungenAnzeigenBeiAbfrage.Location = New System.Drawing.Point(8, 88)
		Me.AnmerkungenAnzeigenBeiAbfrage.Name = "AnmerkungenAnzeigenBeiAbfrage"
		Me.AnmerkungenAnzeigenBeiAbfrage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AnmerkungenAnzeigenBeiAbfrage.Size = New System.Drawing.Size(233, 17)
		Me.AnmerkungenAnzeigenBeiAbfrage.TabIndex = 3
		Me.AnmerkungenAnzeigenBeiAbfrage.Text = "Anmerkungen bei der Abfrage anzeigen"
		Me.AnmerkungenAnzeigenBeiAbfrage.UseVisualStyleBackColor = True
		'
		'Beep1
		'
		Me.Beep1.BackColor = System.Drawing.Color.Transparent
		Me.Beep1.Checked = True
		Me.Beep1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Beep1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Beep1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Beep1.Location = New System.Drawing.Point(8, 16)
		Me.Beep1.Name = "Beep1"
		Me.Beep1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Beep1.Size = New System.Drawing.Size(233, 17)
		Me.Beep1.TabIndex = 0
		Me.Beep1.Text = "Piep bei Fehler"
		Me.Beep1.UseVisualStyleBackColor = True
		'
		'Resultanzeigen
		'
		Me.Resultanzeigen.BackColor = System.Drawing.Color.Transparent
		Me.Resultanzeigen.Checked = True
		Me.Resultanzeigen.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Resultanzeigen.Cursor = System.Windows.Forms.Cursors.Default
		Me.Resultanzeigen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Resultanzeigen.Location = New System.Drawing.Point(8, 64)
		Me.Resultanzeigen.Name = "Resultanzeigen"
		Me.Resultanzeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Resultanzeigen.Size = New System.Drawing.Size(233, 17)
		Me.Resultanzeigen.TabIndex = 2
		Me.Resultanzeigen.Text = "Ergebnisfenster nach der Abfrage anzeigen"
		Me.Resultanzeigen.UseVisualStyleBackColor = True
		'
		'fraAbfrage1
		'
		Me.fraAbfrage1.Controls.Add(Me._AbgefragteBedeutung_2)
		Me.fraAbfrage1.Controls.Add(Me._AbgefragteBedeutung_1)
		Me.fraAbfrage1.Controls.Add(Me._AbgefragteBedeutung_0)
		Me.fraAbfrage1.Location = New System.Drawing.Point(7, 49)
		Me.fraAbfrage1.Name = "fraAbfrage1"
		Me.fraAbfrage1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAbfrage1.Size = New System.Drawing.Size(361, 94)
		Me.fraAbfrage1.TabIndex = 0
		Me.fraAbfrage1.TabStop = False
		Me.fraAbfrage1.Text = "Abgefragte Bedeutung"
		'
		'_AbgefragteBedeutung_2
		'
		Me._AbgefragteBedeutung_2.BackColor = System.Drawing.Color.Transparent
		Me._AbgefragteBedeutung_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._AbgefragteBedeutung_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._AbgefragteBedeutung_2.Location = New System.Drawing.Point(8, 64)
		Me._AbgefragteBedeutung_2.Name = "_AbgefragteBedeutung_2"
		Me._AbgefragteBedeutung_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._AbgefragteBedeutung_2.Size = New System.Drawing.Size(209, 17)
		Me._AbgefragteBedeutung_2.TabIndex = 2
		Me._AbgefragteBedeutung_2.TabStop = True
		Me._AbgefragteBedeutung_2.Text = "Zufällig"
		Me._AbgefragteBedeutung_2.UseVisualStyleBackColor = True
		'
		'_AbgefragteBedeutung_1
		'
		Me._AbgefragteBedeutung_1.BackColor = System.Drawing.Color.Transparent
		Me._AbgefragteBedeutung_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._AbgefragteBedeutung_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._AbgefragteBedeutung_1.Location = New System.Drawing.Point(8, 40)
		Me._AbgefragteBedeutung_1.Name = "_AbgefragteBedeutung_1"
		Me._AbgefragteBedeutung_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._AbgefragteBedeutung_1.Size = New System.Drawing.Size(209, 17)
		Me._AbgefragteBedeutung_1.TabIndex = 1
		Me._AbgefragteBedeutung_1.TabStop = True
		Me._AbgefragteBedeutung_1.Text = "Heimatsprache"
		Me._AbgefragteBedeutung_1.UseVisualStyleBackColor = True
		'
		'_AbgefragteBedeutung_0
		'
		Me._AbgefragteBedeutung_0.BackColor = System.Drawing.Color.Transparent
		Me._AbgefragteBedeutung_0.Checked = True
		Me._AbgefragteBedeutung_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._AbgefragteBedeutung_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._AbgefragteBedeutung_0.Location = New System.Drawing.Point(8, 16)
		Me._AbgefragteBedeutung_0.Name = "_AbgefragteBedeutung_0"
		Me._AbgefragteBedeutung_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._AbgefragteBedeutung_0.Size = New System.Drawing.Size(209, 17)
		Me._AbgefragteBedeutung_0.TabIndex = 0
		Me._AbgefragteBedeutung_0.TabStop = True
		Me._AbgefragteBedeutung_0.Text = "Fremdsprache"
		Me._AbgefragteBedeutung_0.UseVisualStyleBackColor = True
		'
		'frmAbfrageEinstellungen
		'
		Me.AcceptButton = Me.Okay
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.Abbrechen
		Me.ClientSize = New System.Drawing.Size(375, 417)
		Me.Controls.Add(Me.fraAbfrage2)
		Me.Controls.Add(Me.frmInfo)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.fraAbfrage3)
		Me.Controls.Add(Me.Okay)
		Me.Controls.Add(Me.fraAbfrage1)
		Me.Controls.Add(Me.Abbrechen)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAbfrageEinstellungen"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Abfrage Einstellungen"
		Me.frmInfo.ResumeLayout(False)
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraAbfrage2.ResumeLayout(False)
		Me.fraAbfrage3.ResumeLayout(False)
		Me.fraAbfrage1.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
    Public WithEvents frmInfo As System.Windows.Forms.GroupBox
    Public WithEvents lblInfo As System.Windows.Forms.Label
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
    Public WithEvents fraAbfrage2 As System.Windows.Forms.GroupBox
    Public WithEvents chkZuBeginnJedeVokabelEinmalAbfragen As System.Windows.Forms.CheckBox
    Public WithEvents _Abfrageart_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Abfrageart_1 As System.Windows.Forms.RadioButton
    Public WithEvents fraAbfrage3 As System.Windows.Forms.GroupBox
    Public WithEvents AHilfeAnzeigen As System.Windows.Forms.CheckBox
    Public WithEvents AbfrageEinstellungenZeigen As System.Windows.Forms.CheckBox
    Public WithEvents AnmerkungenAnzeigenBeiAbfrage As System.Windows.Forms.CheckBox
    Public WithEvents Beep1 As System.Windows.Forms.CheckBox
    Public WithEvents Resultanzeigen As System.Windows.Forms.CheckBox
    Public WithEvents fraAbfrage1 As System.Windows.Forms.GroupBox
    Public WithEvents _AbgefragteBedeutung_2 As System.Windows.Forms.RadioButton
    Public WithEvents _AbgefragteBedeutung_1 As System.Windows.Forms.RadioButton
    Public WithEvents _AbgefragteBedeutung_0 As System.Windows.Forms.RadioButton
#End Region 
End Class
