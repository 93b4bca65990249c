<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEinstellungen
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
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinstellungen))
		Me.cmdCancel = New System.Windows.Forms.Button()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.cmdHelp = New System.Windows.Forms.Button()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdResetUserPath = New System.Windows.Forms.Button()
		Me.OrdnerWaehlen = New System.Windows.Forms.Button()
		Me.AnzeigereihenfolgeDisplay = New System.Windows.Forms.ComboBox()
		Me.tbsOptions = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.fraAbfrage2 = New System.Windows.Forms.GroupBox()
		Me.chkZuBeginnJedeVokabelEinmalAbfragen = New System.Windows.Forms.CheckBox()
		Me.ImageA2 = New System.Windows.Forms.PictureBox()
		Me.ImageA1 = New System.Windows.Forms.PictureBox()
		Me._Abfrageart_0 = New System.Windows.Forms.RadioButton()
		Me._Abfrageart_1 = New System.Windows.Forms.RadioButton()
		Me.fraAbfrage3 = New System.Windows.Forms.GroupBox()
		Me.AHilfeAnzeigen = New System.Windows.Forms.CheckBox()
		Me.AbfrageEinstellungenZeigen = New System.Windows.Forms.CheckBox()
		Me.AnmerkungenAnzeigenBeiAbfrage = New System.Windows.Forms.CheckBox()
		Me.Beep1 = New System.Windows.Forms.CheckBox()
		Me.Resultanzeigen = New System.Windows.Forms.CheckBox()
		Me.ImageB2 = New System.Windows.Forms.PictureBox()
		Me.ImageB1 = New System.Windows.Forms.PictureBox()
		Me.fraAbfrage1 = New System.Windows.Forms.GroupBox()
		Me._AbgefragteBedeutung_2 = New System.Windows.Forms.RadioButton()
		Me._AbgefragteBedeutung_1 = New System.Windows.Forms.RadioButton()
		Me._AbgefragteBedeutung_0 = New System.Windows.Forms.RadioButton()
		Me.imgAbgefragteBedeutung = New System.Windows.Forms.PictureBox()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.fraEditor2 = New System.Windows.Forms.GroupBox()
		Me.imgAutomatischÄndern = New System.Windows.Forms.PictureBox()
		Me._AutomatischÄndern_1 = New System.Windows.Forms.RadioButton()
		Me._AutomatischÄndern_0 = New System.Windows.Forms.RadioButton()
		Me.fraEditor1 = New System.Windows.Forms.GroupBox()
		Me.imgEingabereihenfolge = New System.Windows.Forms.PictureBox()
		Me._Eingabereihenfolge_1 = New System.Windows.Forms.RadioButton()
		Me._Eingabereihenfolge_0 = New System.Windows.Forms.RadioButton()
		Me.TabPage3 = New System.Windows.Forms.TabPage()
		Me.VokDisplayRahmen = New System.Windows.Forms.GroupBox()
		Me.AnmerkungenAnzeigen = New System.Windows.Forms.CheckBox()
		Me.imgDisplay = New System.Windows.Forms.PictureBox()
		Me.Label = New System.Windows.Forms.Label()
		Me.TabPage4 = New System.Windows.Forms.TabPage()
		Me.frmShow = New System.Windows.Forms.GroupBox()
		Me.lblSekunden = New System.Windows.Forms.Label()
		Me.SecondsPerWord = New System.Windows.Forms.NumericUpDown()
		Me.AnzeigereihenfolgeShow = New System.Windows.Forms.ComboBox()
		Me.Wiederholen = New System.Windows.Forms.CheckBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.ImageD2 = New System.Windows.Forms.PictureBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.ImageD1 = New System.Windows.Forms.PictureBox()
		Me.TabPage5 = New System.Windows.Forms.TabPage()
		Me.frmSuchoptionen = New System.Windows.Forms.GroupBox()
		Me.ImageC2 = New System.Windows.Forms.PictureBox()
		Me.ImageC1 = New System.Windows.Forms.PictureBox()
		Me.chkGroßKleinschreibungBeachten = New System.Windows.Forms.CheckBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.cmbSuchenInAllenLektionen = New System.Windows.Forms.ComboBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.cmbSuchenInFeld = New System.Windows.Forms.ComboBox()
		Me.chkVokabelanfangIstSuchtext = New System.Windows.Forms.CheckBox()
		Me.TabPage6 = New System.Windows.Forms.TabPage()
		Me.NotenGebung = New System.Windows.Forms.GroupBox()
		Me.cmbNotenSystem = New System.Windows.Forms.ComboBox()
		Me.lblNotenSystemB = New System.Windows.Forms.Label()
		Me.imgNotengebung = New System.Windows.Forms.PictureBox()
		Me.Benutzerpfad_FR = New System.Windows.Forms.GroupBox()
		Me.txtUserPath = New System.Windows.Forms.TextBox()
		Me.lblBenutzerpfadInfo = New System.Windows.Forms.Label()
		Me.SEinstellungen_FR = New System.Windows.Forms.GroupBox()
		Me.SchreibeLogfile = New System.Windows.Forms.CheckBox()
		Me.UpdatesSuchen = New System.Windows.Forms.CheckBox()
		Me.ProtokollShowAllUsers = New System.Windows.Forms.CheckBox()
		Me.Erweiterungssymbolleiste = New System.Windows.Forms.CheckBox()
		Me.ShowTips = New System.Windows.Forms.CheckBox()
		Me.Farbe_Verändern = New System.Windows.Forms.Button()
		Me.Anzeige_Hintergrundfarbe = New System.Windows.Forms.PictureBox()
		Me.imgSonstiges = New System.Windows.Forms.PictureBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.frmInfo = New System.Windows.Forms.GroupBox()
		Me.lblInfo = New System.Windows.Forms.Label()
		Me.imgIcon = New System.Windows.Forms.PictureBox()
		Me.tbsOptions.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.fraAbfrage2.SuspendLayout()
		CType(Me.ImageA2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImageA1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraAbfrage3.SuspendLayout()
		CType(Me.ImageB2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImageB1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraAbfrage1.SuspendLayout()
		CType(Me.imgAbgefragteBedeutung, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage2.SuspendLayout()
		Me.fraEditor2.SuspendLayout()
		CType(Me.imgAutomatischÄndern, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraEditor1.SuspendLayout()
		CType(Me.imgEingabereihenfolge, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage3.SuspendLayout()
		Me.VokDisplayRahmen.SuspendLayout()
		CType(Me.imgDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage4.SuspendLayout()
		Me.frmShow.SuspendLayout()
		CType(Me.SecondsPerWord, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImageD2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImageD1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage5.SuspendLayout()
		Me.frmSuchoptionen.SuspendLayout()
		CType(Me.ImageC2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImageC1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage6.SuspendLayout()
		Me.NotenGebung.SuspendLayout()
		CType(Me.imgNotengebung, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Benutzerpfad_FR.SuspendLayout()
		Me.SEinstellungen_FR.SuspendLayout()
		CType(Me.Anzeige_Hintergrundfarbe, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgSonstiges, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.frmInfo.SuspendLayout()
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(295, 436)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(105, 25)
		Me.cmdCancel.TabIndex = 3
		Me.cmdCancel.Text = "&Abbrechen"
		Me.cmdCancel.UseVisualStyleBackColor = True
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(184, 436)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(105, 25)
		Me.cmdOK.TabIndex = 1
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.UseVisualStyleBackColor = True
		'
		'cmdHelp
		'
		Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHelp.Location = New System.Drawing.Point(7, 436)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(105, 25)
		Me.cmdHelp.TabIndex = 2
		Me.cmdHelp.Text = "Hil&fe"
		Me.cmdHelp.UseVisualStyleBackColor = True
		'
		'cmdResetUserPath
		'
		Me.cmdResetUserPath.BackColor = System.Drawing.SystemColors.Control
		Me.cmdResetUserPath.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdResetUserPath.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdResetUserPath.Location = New System.Drawing.Point(239, 47)
		Me.cmdResetUserPath.Name = "cmdResetUserPath"
		Me.cmdResetUserPath.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdResetUserPath.Size = New System.Drawing.Size(113, 25)
		Me.cmdResetUserPath.TabIndex = 3
		Me.cmdResetUserPath.Text = "Zurüc&ksetzen"
		Me.ToolTip1.SetToolTip(Me.cmdResetUserPath, "Benutzerpfad auf den Dokumente-Ordner des Benutzers zurücksetzen")
		Me.cmdResetUserPath.UseVisualStyleBackColor = True
		'
		'OrdnerWaehlen
		'
		Me.OrdnerWaehlen.BackColor = System.Drawing.SystemColors.Control
		Me.OrdnerWaehlen.Cursor = System.Windows.Forms.Cursors.Default
		Me.OrdnerWaehlen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OrdnerWaehlen.Image = CType(resources.GetObject("OrdnerWaehlen.Image"), System.Drawing.Image)
		Me.OrdnerWaehlen.Location = New System.Drawing.Point(319, 13)
		Me.OrdnerWaehlen.Name = "OrdnerWaehlen"
		Me.OrdnerWaehlen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OrdnerWaehlen.Size = New System.Drawing.Size(33, 25)
		Me.OrdnerWaehlen.TabIndex = 1
		Me.OrdnerWaehlen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.OrdnerWaehlen, "Benutzerpfad wählen")
		Me.OrdnerWaehlen.UseVisualStyleBackColor = True
		Me.OrdnerWaehlen.Visible = False
		'
		'AnzeigereihenfolgeDisplay
		'
		Me.AnzeigereihenfolgeDisplay.BackColor = System.Drawing.SystemColors.Window
		Me.AnzeigereihenfolgeDisplay.Cursor = System.Windows.Forms.Cursors.Default
		Me.AnzeigereihenfolgeDisplay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.AnzeigereihenfolgeDisplay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AnzeigereihenfolgeDisplay.Items.AddRange(New Object() {"Fremdsprache, Heimatspr.", "Heimatsprache, Fremdspr."})
		Me.AnzeigereihenfolgeDisplay.Location = New System.Drawing.Point(117, 22)
		Me.AnzeigereihenfolgeDisplay.Name = "AnzeigereihenfolgeDisplay"
		Me.AnzeigereihenfolgeDisplay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AnzeigereihenfolgeDisplay.Size = New System.Drawing.Size(153, 21)
		Me.AnzeigereihenfolgeDisplay.TabIndex = 1
		Me.ToolTip1.SetToolTip(Me.AnzeigereihenfolgeDisplay, "Anzeigerichtung")
		'
		'tbsOptions
		'
		Me.tbsOptions.Controls.Add(Me.TabPage1)
		Me.tbsOptions.Controls.Add(Me.TabPage2)
		Me.tbsOptions.Controls.Add(Me.TabPage3)
		Me.tbsOptions.Controls.Add(Me.TabPage4)
		Me.tbsOptions.Controls.Add(Me.TabPage5)
		Me.tbsOptions.Controls.Add(Me.TabPage6)
		Me.tbsOptions.Location = New System.Drawing.Point(7, 49)
		Me.tbsOptions.Name = "tbsOptions"
		Me.tbsOptions.SelectedIndex = 0
		Me.tbsOptions.Size = New System.Drawing.Size(393, 382)
		Me.tbsOptions.TabIndex = 0
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.fraAbfrage2)
		Me.TabPage1.Controls.Add(Me.fraAbfrage3)
		Me.TabPage1.Controls.Add(Me.fraAbfrage1)
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(385, 356)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "Abfrage"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'fraAbfrage2
		'
		Me.fraAbfrage2.Controls.Add(Me.chkZuBeginnJedeVokabelEinmalAbfragen)
		Me.fraAbfrage2.Controls.Add(Me.ImageA2)
		Me.fraAbfrage2.Controls.Add(Me.ImageA1)
		Me.fraAbfrage2.Controls.Add(Me._Abfrageart_0)
		Me.fraAbfrage2.Controls.Add(Me._Abfrageart_1)
		Me.fraAbfrage2.Location = New System.Drawing.Point(12, 112)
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
		'ImageA2
		'
		Me.ImageA2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImageA2.Image = CType(resources.GetObject("ImageA2.Image"), System.Drawing.Image)
		Me.ImageA2.Location = New System.Drawing.Point(309, 33)
		Me.ImageA2.Name = "ImageA2"
		Me.ImageA2.Size = New System.Drawing.Size(32, 32)
		Me.ImageA2.TabIndex = 10
		Me.ImageA2.TabStop = False
		'
		'ImageA1
		'
		Me.ImageA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImageA1.Image = CType(resources.GetObject("ImageA1.Image"), System.Drawing.Image)
		Me.ImageA1.Location = New System.Drawing.Point(288, 25)
		Me.ImageA1.Name = "ImageA1"
		Me.ImageA1.Size = New System.Drawing.Size(32, 32)
		Me.ImageA1.TabIndex = 9
		Me.ImageA1.TabStop = False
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
		Me.fraAbfrage3.Controls.Add(Me.ImageB2)
		Me.fraAbfrage3.Controls.Add(Me.ImageB1)
		Me.fraAbfrage3.Location = New System.Drawing.Point(12, 206)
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
		'ImageB2
		'
		Me.ImageB2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImageB2.Image = CType(resources.GetObject("ImageB2.Image"), System.Drawing.Image)
		Me.ImageB2.Location = New System.Drawing.Point(309, 57)
		Me.ImageB2.Name = "ImageB2"
		Me.ImageB2.Size = New System.Drawing.Size(32, 32)
		Me.ImageB2.TabIndex = 12
		Me.ImageB2.TabStop = False
		'
		'ImageB1
		'
		Me.ImageB1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImageB1.Image = CType(resources.GetObject("ImageB1.Image"), System.Drawing.Image)
		Me.ImageB1.Location = New System.Drawing.Point(288, 49)
		Me.ImageB1.Name = "ImageB1"
		Me.ImageB1.Size = New System.Drawing.Size(32, 32)
		Me.ImageB1.TabIndex = 13
		Me.ImageB1.TabStop = False
		'
		'fraAbfrage1
		'
		Me.fraAbfrage1.Controls.Add(Me._AbgefragteBedeutung_2)
		Me.fraAbfrage1.Controls.Add(Me._AbgefragteBedeutung_1)
		Me.fraAbfrage1.Controls.Add(Me._AbgefragteBedeutung_0)
		Me.fraAbfrage1.Controls.Add(Me.imgAbgefragteBedeutung)
		Me.fraAbfrage1.Location = New System.Drawing.Point(12, 12)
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
		'imgAbgefragteBedeutung
		'
		Me.imgAbgefragteBedeutung.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgAbgefragteBedeutung.Image = CType(resources.GetObject("imgAbgefragteBedeutung.Image"), System.Drawing.Image)
		Me.imgAbgefragteBedeutung.Location = New System.Drawing.Point(288, 32)
		Me.imgAbgefragteBedeutung.Name = "imgAbgefragteBedeutung"
		Me.imgAbgefragteBedeutung.Size = New System.Drawing.Size(32, 32)
		Me.imgAbgefragteBedeutung.TabIndex = 5
		Me.imgAbgefragteBedeutung.TabStop = False
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.fraEditor2)
		Me.TabPage2.Controls.Add(Me.fraEditor1)
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Size = New System.Drawing.Size(385, 356)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "Editor"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'fraEditor2
		'
		Me.fraEditor2.Controls.Add(Me.imgAutomatischÄndern)
		Me.fraEditor2.Controls.Add(Me._AutomatischÄndern_1)
		Me.fraEditor2.Controls.Add(Me._AutomatischÄndern_0)
		Me.fraEditor2.Location = New System.Drawing.Point(12, 91)
		Me.fraEditor2.Name = "fraEditor2"
		Me.fraEditor2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraEditor2.Size = New System.Drawing.Size(361, 73)
		Me.fraEditor2.TabIndex = 1
		Me.fraEditor2.TabStop = False
		Me.fraEditor2.Text = "Verhalten bei Vokabeländerungen"
		'
		'imgAutomatischÄndern
		'
		Me.imgAutomatischÄndern.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgAutomatischÄndern.Image = CType(resources.GetObject("imgAutomatischÄndern.Image"), System.Drawing.Image)
		Me.imgAutomatischÄndern.Location = New System.Drawing.Point(288, 23)
		Me.imgAutomatischÄndern.Name = "imgAutomatischÄndern"
		Me.imgAutomatischÄndern.Size = New System.Drawing.Size(32, 35)
		Me.imgAutomatischÄndern.TabIndex = 29
		Me.imgAutomatischÄndern.TabStop = False
		'
		'_AutomatischÄndern_1
		'
		Me._AutomatischÄndern_1.BackColor = System.Drawing.Color.Transparent
		Me._AutomatischÄndern_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._AutomatischÄndern_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._AutomatischÄndern_1.Location = New System.Drawing.Point(8, 40)
		Me._AutomatischÄndern_1.Name = "_AutomatischÄndern_1"
		Me._AutomatischÄndern_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._AutomatischÄndern_1.Size = New System.Drawing.Size(249, 25)
		Me._AutomatischÄndern_1.TabIndex = 1
		Me._AutomatischÄndern_1.Text = "Änderungen bestätigen"
		Me._AutomatischÄndern_1.UseVisualStyleBackColor = True
		'
		'_AutomatischÄndern_0
		'
		Me._AutomatischÄndern_0.BackColor = System.Drawing.Color.Transparent
		Me._AutomatischÄndern_0.Checked = True
		Me._AutomatischÄndern_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._AutomatischÄndern_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._AutomatischÄndern_0.Location = New System.Drawing.Point(8, 16)
		Me._AutomatischÄndern_0.Name = "_AutomatischÄndern_0"
		Me._AutomatischÄndern_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._AutomatischÄndern_0.Size = New System.Drawing.Size(249, 25)
		Me._AutomatischÄndern_0.TabIndex = 0
		Me._AutomatischÄndern_0.TabStop = True
		Me._AutomatischÄndern_0.Text = "Änderungen automatisch übernehmen"
		Me._AutomatischÄndern_0.UseVisualStyleBackColor = True
		'
		'fraEditor1
		'
		Me.fraEditor1.Controls.Add(Me.imgEingabereihenfolge)
		Me.fraEditor1.Controls.Add(Me._Eingabereihenfolge_1)
		Me.fraEditor1.Controls.Add(Me._Eingabereihenfolge_0)
		Me.fraEditor1.Location = New System.Drawing.Point(12, 12)
		Me.fraEditor1.Name = "fraEditor1"
		Me.fraEditor1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraEditor1.Size = New System.Drawing.Size(361, 73)
		Me.fraEditor1.TabIndex = 0
		Me.fraEditor1.TabStop = False
		Me.fraEditor1.Text = "Eingabereihenfolge"
		'
		'imgEingabereihenfolge
		'
		Me.imgEingabereihenfolge.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgEingabereihenfolge.Image = CType(resources.GetObject("imgEingabereihenfolge.Image"), System.Drawing.Image)
		Me.imgEingabereihenfolge.Location = New System.Drawing.Point(288, 23)
		Me.imgEingabereihenfolge.Name = "imgEingabereihenfolge"
		Me.imgEingabereihenfolge.Size = New System.Drawing.Size(32, 35)
		Me.imgEingabereihenfolge.TabIndex = 29
		Me.imgEingabereihenfolge.TabStop = False
		'
		'_Eingabereihenfolge_1
		'
		Me._Eingabereihenfolge_1.BackColor = System.Drawing.Color.Transparent
		Me._Eingabereihenfolge_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Eingabereihenfolge_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Eingabereihenfolge_1.Location = New System.Drawing.Point(8, 40)
		Me._Eingabereihenfolge_1.Name = "_Eingabereihenfolge_1"
		Me._Eingabereihenfolge_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Eingabereihenfolge_1.Size = New System.Drawing.Size(249, 25)
		Me._Eingabereihenfolge_1.TabIndex = 1
		Me._Eingabereihenfolge_1.Text = "Heimatsprache, Fremdsprache"
		Me._Eingabereihenfolge_1.UseVisualStyleBackColor = True
		'
		'_Eingabereihenfolge_0
		'
		Me._Eingabereihenfolge_0.BackColor = System.Drawing.Color.Transparent
		Me._Eingabereihenfolge_0.Checked = True
		Me._Eingabereihenfolge_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Eingabereihenfolge_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Eingabereihenfolge_0.Location = New System.Drawing.Point(8, 16)
		Me._Eingabereihenfolge_0.Name = "_Eingabereihenfolge_0"
		Me._Eingabereihenfolge_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Eingabereihenfolge_0.Size = New System.Drawing.Size(249, 25)
		Me._Eingabereihenfolge_0.TabIndex = 0
		Me._Eingabereihenfolge_0.TabStop = True
		Me._Eingabereihenfolge_0.Text = "Fremdsprache, Heimatsprache"
		Me._Eingabereihenfolge_0.UseVisualStyleBackColor = True
		'
		'TabPage3
		'
		Me.TabPage3.Controls.Add(Me.VokDisplayRahmen)
		Me.TabPage3.Location = New System.Drawing.Point(4, 22)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Size = New System.Drawing.Size(385, 356)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "Display"
		Me.TabPage3.UseVisualStyleBackColor = True
		'
		'VokDisplayRahmen
		'
		Me.VokDisplayRahmen.Controls.Add(Me.AnzeigereihenfolgeDisplay)
		Me.VokDisplayRahmen.Controls.Add(Me.AnmerkungenAnzeigen)
		Me.VokDisplayRahmen.Controls.Add(Me.imgDisplay)
		Me.VokDisplayRahmen.Controls.Add(Me.Label)
		Me.VokDisplayRahmen.Location = New System.Drawing.Point(12, 12)
		Me.VokDisplayRahmen.Name = "VokDisplayRahmen"
		Me.VokDisplayRahmen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.VokDisplayRahmen.Size = New System.Drawing.Size(361, 81)
		Me.VokDisplayRahmen.TabIndex = 0
		Me.VokDisplayRahmen.TabStop = False
		Me.VokDisplayRahmen.Text = "Anzeigeoptionen"
		'
		'AnmerkungenAnzeigen
		'
		Me.AnmerkungenAnzeigen.BackColor = System.Drawing.Color.Transparent
		Me.AnmerkungenAnzeigen.Cursor = System.Windows.Forms.Cursors.Default
		Me.AnmerkungenAnzeigen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AnmerkungenAnzeigen.Location = New System.Drawing.Point(11, 51)
		Me.AnmerkungenAnzeigen.Name = "AnmerkungenAnzeigen"
		Me.AnmerkungenAnzeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AnmerkungenAnzeigen.Size = New System.Drawing.Size(139, 17)
		Me.AnmerkungenAnzeigen.TabIndex = 2
		Me.AnmerkungenAnzeigen.Text = "Anmerkungen anzeigen"
		Me.AnmerkungenAnzeigen.UseVisualStyleBackColor = True
		'
		'imgDisplay
		'
		Me.imgDisplay.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgDisplay.Image = CType(resources.GetObject("imgDisplay.Image"), System.Drawing.Image)
		Me.imgDisplay.Location = New System.Drawing.Point(288, 27)
		Me.imgDisplay.Name = "imgDisplay"
		Me.imgDisplay.Size = New System.Drawing.Size(32, 32)
		Me.imgDisplay.TabIndex = 15
		Me.imgDisplay.TabStop = False
		'
		'Label
		'
		Me.Label.BackColor = System.Drawing.Color.Transparent
		Me.Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label.Location = New System.Drawing.Point(8, 25)
		Me.Label.Name = "Label"
		Me.Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label.Size = New System.Drawing.Size(109, 17)
		Me.Label.TabIndex = 0
		Me.Label.Text = "Anzeigereihenfolge:"
		'
		'TabPage4
		'
		Me.TabPage4.Controls.Add(Me.frmShow)
		Me.TabPage4.Location = New System.Drawing.Point(4, 22)
		Me.TabPage4.Name = "TabPage4"
		Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage4.Size = New System.Drawing.Size(385, 356)
		Me.TabPage4.TabIndex = 5
		Me.TabPage4.Text = "Show"
		Me.TabPage4.UseVisualStyleBackColor = True
		'
		'frmShow
		'
		Me.frmShow.Controls.Add(Me.lblSekunden)
		Me.frmShow.Controls.Add(Me.SecondsPerWord)
		Me.frmShow.Controls.Add(Me.AnzeigereihenfolgeShow)
		Me.frmShow.Controls.Add(Me.Wiederholen)
		Me.frmShow.Controls.Add(Me.Label2)
		Me.frmShow.Controls.Add(Me.ImageD2)
		Me.frmShow.Controls.Add(Me.Label3)
		Me.frmShow.Controls.Add(Me.ImageD1)
		Me.frmShow.Location = New System.Drawing.Point(12, 12)
		Me.frmShow.Name = "frmShow"
		Me.frmShow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmShow.Size = New System.Drawing.Size(361, 108)
		Me.frmShow.TabIndex = 0
		Me.frmShow.TabStop = False
		Me.frmShow.Text = "Anzeigeoptionen"
		'
		'lblSekunden
		'
		Me.lblSekunden.BackColor = System.Drawing.Color.Transparent
		Me.lblSekunden.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSekunden.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSekunden.Location = New System.Drawing.Point(179, 55)
		Me.lblSekunden.Name = "lblSekunden"
		Me.lblSekunden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSekunden.Size = New System.Drawing.Size(89, 17)
		Me.lblSekunden.TabIndex = 4
		Me.lblSekunden.Text = "Sekunden"
		'
		'SecondsPerWord
		'
		Me.SecondsPerWord.Location = New System.Drawing.Point(117, 52)
		Me.SecondsPerWord.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
		Me.SecondsPerWord.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.SecondsPerWord.Name = "SecondsPerWord"
		Me.SecondsPerWord.Size = New System.Drawing.Size(56, 20)
		Me.SecondsPerWord.TabIndex = 3
		Me.SecondsPerWord.Value = New Decimal(New Integer() {4, 0, 0, 0})
		'
		'AnzeigereihenfolgeShow
		'
		Me.AnzeigereihenfolgeShow.BackColor = System.Drawing.SystemColors.Window
		Me.AnzeigereihenfolgeShow.Cursor = System.Windows.Forms.Cursors.Default
		Me.AnzeigereihenfolgeShow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.AnzeigereihenfolgeShow.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AnzeigereihenfolgeShow.Items.AddRange(New Object() {"Fremdsprache, Heimatspr.", "Heimatsprache, Fremdspr.", "Zufällig"})
		Me.AnzeigereihenfolgeShow.Location = New System.Drawing.Point(117, 22)
		Me.AnzeigereihenfolgeShow.Name = "AnzeigereihenfolgeShow"
		Me.AnzeigereihenfolgeShow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AnzeigereihenfolgeShow.Size = New System.Drawing.Size(153, 21)
		Me.AnzeigereihenfolgeShow.TabIndex = 1
		'
		'Wiederholen
		'
		Me.Wiederholen.BackColor = System.Drawing.Color.Transparent
		Me.Wiederholen.Cursor = System.Windows.Forms.Cursors.Default
		Me.Wiederholen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Wiederholen.Location = New System.Drawing.Point(11, 78)
		Me.Wiederholen.Name = "Wiederholen"
		Me.Wiederholen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Wiederholen.Size = New System.Drawing.Size(209, 21)
		Me.Wiederholen.TabIndex = 5
		Me.Wiederholen.Text = "Wiedergabe automatisch wiederholen"
		Me.Wiederholen.UseVisualStyleBackColor = True
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 54)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(89, 17)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Zeit pro Vokabel:"
		'
		'ImageD2
		'
		Me.ImageD2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImageD2.Image = CType(resources.GetObject("ImageD2.Image"), System.Drawing.Image)
		Me.ImageD2.Location = New System.Drawing.Point(309, 45)
		Me.ImageD2.Name = "ImageD2"
		Me.ImageD2.Size = New System.Drawing.Size(32, 32)
		Me.ImageD2.TabIndex = 21
		Me.ImageD2.TabStop = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 25)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(105, 17)
		Me.Label3.TabIndex = 0
		Me.Label3.Text = "Anzeigereihenfolge:"
		'
		'ImageD1
		'
		Me.ImageD1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImageD1.Image = CType(resources.GetObject("ImageD1.Image"), System.Drawing.Image)
		Me.ImageD1.Location = New System.Drawing.Point(288, 37)
		Me.ImageD1.Name = "ImageD1"
		Me.ImageD1.Size = New System.Drawing.Size(32, 32)
		Me.ImageD1.TabIndex = 22
		Me.ImageD1.TabStop = False
		'
		'TabPage5
		'
		Me.TabPage5.Controls.Add(Me.frmSuchoptionen)
		Me.TabPage5.Location = New System.Drawing.Point(4, 22)
		Me.TabPage5.Name = "TabPage5"
		Me.TabPage5.Size = New System.Drawing.Size(385, 356)
		Me.TabPage5.TabIndex = 3
		Me.TabPage5.Text = "Suche"
		Me.TabPage5.UseVisualStyleBackColor = True
		'
		'frmSuchoptionen
		'
		Me.frmSuchoptionen.Controls.Add(Me.ImageC2)
		Me.frmSuchoptionen.Controls.Add(Me.ImageC1)
		Me.frmSuchoptionen.Controls.Add(Me.chkGroßKleinschreibungBeachten)
		Me.frmSuchoptionen.Controls.Add(Me.Label1)
		Me.frmSuchoptionen.Controls.Add(Me.cmbSuchenInAllenLektionen)
		Me.frmSuchoptionen.Controls.Add(Me.Label5)
		Me.frmSuchoptionen.Controls.Add(Me.cmbSuchenInFeld)
		Me.frmSuchoptionen.Controls.Add(Me.chkVokabelanfangIstSuchtext)
		Me.frmSuchoptionen.Location = New System.Drawing.Point(12, 12)
		Me.frmSuchoptionen.Name = "frmSuchoptionen"
		Me.frmSuchoptionen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmSuchoptionen.Size = New System.Drawing.Size(361, 141)
		Me.frmSuchoptionen.TabIndex = 0
		Me.frmSuchoptionen.TabStop = False
		Me.frmSuchoptionen.Text = "Suchoptionen"
		'
		'ImageC2
		'
		Me.ImageC2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImageC2.Image = CType(resources.GetObject("ImageC2.Image"), System.Drawing.Image)
		Me.ImageC2.Location = New System.Drawing.Point(309, 58)
		Me.ImageC2.Name = "ImageC2"
		Me.ImageC2.Size = New System.Drawing.Size(32, 32)
		Me.ImageC2.TabIndex = 58
		Me.ImageC2.TabStop = False
		'
		'ImageC1
		'
		Me.ImageC1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImageC1.Image = CType(resources.GetObject("ImageC1.Image"), System.Drawing.Image)
		Me.ImageC1.Location = New System.Drawing.Point(288, 50)
		Me.ImageC1.Name = "ImageC1"
		Me.ImageC1.Size = New System.Drawing.Size(32, 32)
		Me.ImageC1.TabIndex = 59
		Me.ImageC1.TabStop = False
		'
		'chkGroßKleinschreibungBeachten
		'
		Me.chkGroßKleinschreibungBeachten.BackColor = System.Drawing.Color.Transparent
		Me.chkGroßKleinschreibungBeachten.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkGroßKleinschreibungBeachten.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkGroßKleinschreibungBeachten.Location = New System.Drawing.Point(72, 110)
		Me.chkGroßKleinschreibungBeachten.Name = "chkGroßKleinschreibungBeachten"
		Me.chkGroßKleinschreibungBeachten.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkGroßKleinschreibungBeachten.Size = New System.Drawing.Size(229, 17)
		Me.chkGroßKleinschreibungBeachten.TabIndex = 5
		Me.chkGroßKleinschreibungBeachten.Text = "Groß- und Kleinschreibung berücksichtigen"
		Me.chkGroßKleinschreibungBeachten.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(8, 88)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(53, 13)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Optionen:"
		'
		'cmbSuchenInAllenLektionen
		'
		Me.cmbSuchenInAllenLektionen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbSuchenInAllenLektionen.FormattingEnabled = True
		Me.cmbSuchenInAllenLektionen.Items.AddRange(New Object() {"Aktuell ausgewählter Lektion", "Allen Lektionen der Sprache"})
		Me.cmbSuchenInAllenLektionen.Location = New System.Drawing.Point(72, 49)
		Me.cmbSuchenInAllenLektionen.Name = "cmbSuchenInAllenLektionen"
		Me.cmbSuchenInAllenLektionen.Size = New System.Drawing.Size(194, 21)
		Me.cmbSuchenInAllenLektionen.TabIndex = 2
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(8, 25)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(58, 13)
		Me.Label5.TabIndex = 0
		Me.Label5.Text = "Suchen in:"
		'
		'cmbSuchenInFeld
		'
		Me.cmbSuchenInFeld.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbSuchenInFeld.FormattingEnabled = True
		Me.cmbSuchenInFeld.Items.AddRange(New Object() {"Fremdsprach-Bedeutungen", "Heimatsprach-Bedeutungen", "Anmerkungen"})
		Me.cmbSuchenInFeld.Location = New System.Drawing.Point(72, 22)
		Me.cmbSuchenInFeld.Name = "cmbSuchenInFeld"
		Me.cmbSuchenInFeld.Size = New System.Drawing.Size(194, 21)
		Me.cmbSuchenInFeld.TabIndex = 1
		'
		'chkVokabelanfangIstSuchtext
		'
		Me.chkVokabelanfangIstSuchtext.BackColor = System.Drawing.Color.Transparent
		Me.chkVokabelanfangIstSuchtext.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkVokabelanfangIstSuchtext.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkVokabelanfangIstSuchtext.Location = New System.Drawing.Point(72, 87)
		Me.chkVokabelanfangIstSuchtext.Name = "chkVokabelanfangIstSuchtext"
		Me.chkVokabelanfangIstSuchtext.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkVokabelanfangIstSuchtext.Size = New System.Drawing.Size(199, 17)
		Me.chkVokabelanfangIstSuchtext.TabIndex = 4
		Me.chkVokabelanfangIstSuchtext.Text = "Vokabelanfang entspricht Suchtext"
		Me.chkVokabelanfangIstSuchtext.UseVisualStyleBackColor = False
		'
		'TabPage6
		'
		Me.TabPage6.Controls.Add(Me.NotenGebung)
		Me.TabPage6.Controls.Add(Me.Benutzerpfad_FR)
		Me.TabPage6.Controls.Add(Me.SEinstellungen_FR)
		Me.TabPage6.Location = New System.Drawing.Point(4, 22)
		Me.TabPage6.Name = "TabPage6"
		Me.TabPage6.Size = New System.Drawing.Size(385, 356)
		Me.TabPage6.TabIndex = 4
		Me.TabPage6.Text = "Allgemeines"
		Me.TabPage6.UseVisualStyleBackColor = True
		'
		'NotenGebung
		'
		Me.NotenGebung.Controls.Add(Me.cmbNotenSystem)
		Me.NotenGebung.Controls.Add(Me.lblNotenSystemB)
		Me.NotenGebung.Controls.Add(Me.imgNotengebung)
		Me.NotenGebung.Location = New System.Drawing.Point(12, 99)
		Me.NotenGebung.Name = "NotenGebung"
		Me.NotenGebung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NotenGebung.Size = New System.Drawing.Size(361, 56)
		Me.NotenGebung.TabIndex = 1
		Me.NotenGebung.TabStop = False
		Me.NotenGebung.Text = "Notengebung"
		'
		'cmbNotenSystem
		'
		Me.cmbNotenSystem.BackColor = System.Drawing.SystemColors.Window
		Me.cmbNotenSystem.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbNotenSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbNotenSystem.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbNotenSystem.Items.AddRange(New Object() {"Deutsch (1, 2, ..., 6)", "Amerikanisch (A, B, ..., F)"})
		Me.cmbNotenSystem.Location = New System.Drawing.Point(91, 22)
		Me.cmbNotenSystem.Name = "cmbNotenSystem"
		Me.cmbNotenSystem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbNotenSystem.Size = New System.Drawing.Size(156, 21)
		Me.cmbNotenSystem.TabIndex = 1
		'
		'lblNotenSystemB
		'
		Me.lblNotenSystemB.BackColor = System.Drawing.Color.Transparent
		Me.lblNotenSystemB.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNotenSystemB.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNotenSystemB.Location = New System.Drawing.Point(8, 25)
		Me.lblNotenSystemB.Name = "lblNotenSystemB"
		Me.lblNotenSystemB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNotenSystemB.Size = New System.Drawing.Size(105, 17)
		Me.lblNotenSystemB.TabIndex = 0
		Me.lblNotenSystemB.Text = "Notensystem:"
		'
		'imgNotengebung
		'
		Me.imgNotengebung.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgNotengebung.Image = CType(resources.GetObject("imgNotengebung.Image"), System.Drawing.Image)
		Me.imgNotengebung.Location = New System.Drawing.Point(288, 15)
		Me.imgNotengebung.Name = "imgNotengebung"
		Me.imgNotengebung.Size = New System.Drawing.Size(32, 32)
		Me.imgNotengebung.TabIndex = 22
		Me.imgNotengebung.TabStop = False
		'
		'Benutzerpfad_FR
		'
		Me.Benutzerpfad_FR.Controls.Add(Me.cmdResetUserPath)
		Me.Benutzerpfad_FR.Controls.Add(Me.OrdnerWaehlen)
		Me.Benutzerpfad_FR.Controls.Add(Me.txtUserPath)
		Me.Benutzerpfad_FR.Controls.Add(Me.lblBenutzerpfadInfo)
		Me.Benutzerpfad_FR.Location = New System.Drawing.Point(12, 12)
		Me.Benutzerpfad_FR.Name = "Benutzerpfad_FR"
		Me.Benutzerpfad_FR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Benutzerpfad_FR.Size = New System.Drawing.Size(361, 81)
		Me.Benutzerpfad_FR.TabIndex = 0
		Me.Benutzerpfad_FR.TabStop = False
		Me.Benutzerpfad_FR.Text = "Benutzerpfad"
		'
		'txtUserPath
		'
		Me.txtUserPath.AcceptsReturn = True
		Me.txtUserPath.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.txtUserPath.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
		Me.txtUserPath.BackColor = System.Drawing.SystemColors.Window
		Me.txtUserPath.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUserPath.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUserPath.Location = New System.Drawing.Point(8, 16)
		Me.txtUserPath.MaxLength = 0
		Me.txtUserPath.Name = "txtUserPath"
		Me.txtUserPath.ReadOnly = True
		Me.txtUserPath.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUserPath.Size = New System.Drawing.Size(305, 20)
		Me.txtUserPath.TabIndex = 0
		'
		'lblBenutzerpfadInfo
		'
		Me.lblBenutzerpfadInfo.BackColor = System.Drawing.Color.Transparent
		Me.lblBenutzerpfadInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblBenutzerpfadInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBenutzerpfadInfo.Location = New System.Drawing.Point(6, 46)
		Me.lblBenutzerpfadInfo.Name = "lblBenutzerpfadInfo"
		Me.lblBenutzerpfadInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBenutzerpfadInfo.Size = New System.Drawing.Size(225, 30)
		Me.lblBenutzerpfadInfo.TabIndex = 2
		Me.lblBenutzerpfadInfo.Text = "Verzeichnis in dem die Sprachen, Lektionen und das Protokoll gespeichert werden."
		'
		'SEinstellungen_FR
		'
		Me.SEinstellungen_FR.Controls.Add(Me.SchreibeLogfile)
		Me.SEinstellungen_FR.Controls.Add(Me.UpdatesSuchen)
		Me.SEinstellungen_FR.Controls.Add(Me.ProtokollShowAllUsers)
		Me.SEinstellungen_FR.Controls.Add(Me.Erweiterungssymbolleiste)
		Me.SEinstellungen_FR.Controls.Add(Me.ShowTips)
		Me.SEinstellungen_FR.Controls.Add(Me.Farbe_Verändern)
		Me.SEinstellungen_FR.Controls.Add(Me.Anzeige_Hintergrundfarbe)
		Me.SEinstellungen_FR.Controls.Add(Me.imgSonstiges)
		Me.SEinstellungen_FR.Controls.Add(Me.Label4)
		Me.SEinstellungen_FR.Location = New System.Drawing.Point(12, 161)
		Me.SEinstellungen_FR.Name = "SEinstellungen_FR"
		Me.SEinstellungen_FR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SEinstellungen_FR.Size = New System.Drawing.Size(361, 188)
		Me.SEinstellungen_FR.TabIndex = 2
		Me.SEinstellungen_FR.TabStop = False
		Me.SEinstellungen_FR.Text = "Sonstige Einstellungen"
		'
		'SchreibeLogfile
		'
		Me.SchreibeLogfile.BackColor = System.Drawing.Color.Transparent
		Me.SchreibeLogfile.Checked = True
		Me.SchreibeLogfile.CheckState = System.Windows.Forms.CheckState.Checked
		Me.SchreibeLogfile.Cursor = System.Windows.Forms.Cursors.Default
		Me.SchreibeLogfile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SchreibeLogfile.Location = New System.Drawing.Point(8, 113)
		Me.SchreibeLogfile.Name = "SchreibeLogfile"
		Me.SchreibeLogfile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SchreibeLogfile.Size = New System.Drawing.Size(241, 17)
		Me.SchreibeLogfile.TabIndex = 5
		Me.SchreibeLogfile.Text = "Logfile schreiben"
		Me.SchreibeLogfile.UseVisualStyleBackColor = True
		'
		'UpdatesSuchen
		'
		Me.UpdatesSuchen.BackColor = System.Drawing.Color.Transparent
		Me.UpdatesSuchen.Checked = True
		Me.UpdatesSuchen.CheckState = System.Windows.Forms.CheckState.Checked
		Me.UpdatesSuchen.Cursor = System.Windows.Forms.Cursors.Default
		Me.UpdatesSuchen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UpdatesSuchen.Location = New System.Drawing.Point(8, 90)
		Me.UpdatesSuchen.Name = "UpdatesSuchen"
		Me.UpdatesSuchen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.UpdatesSuchen.Size = New System.Drawing.Size(241, 17)
		Me.UpdatesSuchen.TabIndex = 4
		Me.UpdatesSuchen.Text = "Beim Programmstart auf Aktualität prüfen"
		Me.UpdatesSuchen.UseVisualStyleBackColor = True
		Me.UpdatesSuchen.Visible = False
		'
		'ProtokollShowAllUsers
		'
		Me.ProtokollShowAllUsers.BackColor = System.Drawing.Color.Transparent
		Me.ProtokollShowAllUsers.Checked = True
		Me.ProtokollShowAllUsers.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ProtokollShowAllUsers.Cursor = System.Windows.Forms.Cursors.Default
		Me.ProtokollShowAllUsers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ProtokollShowAllUsers.Location = New System.Drawing.Point(8, 67)
		Me.ProtokollShowAllUsers.Name = "ProtokollShowAllUsers"
		Me.ProtokollShowAllUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ProtokollShowAllUsers.Size = New System.Drawing.Size(241, 17)
		Me.ProtokollShowAllUsers.TabIndex = 3
		Me.ProtokollShowAllUsers.Text = "alle Protokoll-Einträge anzeigen"
		Me.ProtokollShowAllUsers.UseVisualStyleBackColor = True
		'
		'Erweiterungssymbolleiste
		'
		Me.Erweiterungssymbolleiste.BackColor = System.Drawing.Color.Transparent
		Me.Erweiterungssymbolleiste.Checked = True
		Me.Erweiterungssymbolleiste.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Erweiterungssymbolleiste.Cursor = System.Windows.Forms.Cursors.Default
		Me.Erweiterungssymbolleiste.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Erweiterungssymbolleiste.Location = New System.Drawing.Point(8, 44)
		Me.Erweiterungssymbolleiste.Name = "Erweiterungssymbolleiste"
		Me.Erweiterungssymbolleiste.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Erweiterungssymbolleiste.Size = New System.Drawing.Size(241, 17)
		Me.Erweiterungssymbolleiste.TabIndex = 2
		Me.Erweiterungssymbolleiste.Text = "Erweiterungssymbolleiste anzeigen"
		Me.Erweiterungssymbolleiste.UseVisualStyleBackColor = True
		'
		'ShowTips
		'
		Me.ShowTips.BackColor = System.Drawing.Color.Transparent
		Me.ShowTips.Checked = True
		Me.ShowTips.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ShowTips.Cursor = System.Windows.Forms.Cursors.Default
		Me.ShowTips.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ShowTips.Location = New System.Drawing.Point(8, 21)
		Me.ShowTips.Name = "ShowTips"
		Me.ShowTips.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowTips.Size = New System.Drawing.Size(241, 17)
		Me.ShowTips.TabIndex = 1
		Me.ShowTips.Text = "Tips bei jedem Start anzeigen"
		Me.ShowTips.UseVisualStyleBackColor = True
		'
		'Farbe_Verändern
		'
		Me.Farbe_Verändern.BackColor = System.Drawing.SystemColors.Control
		Me.Farbe_Verändern.Cursor = System.Windows.Forms.Cursors.Default
		Me.Farbe_Verändern.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Farbe_Verändern.Location = New System.Drawing.Point(134, 153)
		Me.Farbe_Verändern.Name = "Farbe_Verändern"
		Me.Farbe_Verändern.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Farbe_Verändern.Size = New System.Drawing.Size(84, 25)
		Me.Farbe_Verändern.TabIndex = 7
		Me.Farbe_Verändern.Text = "&Verändern"
		Me.Farbe_Verändern.UseVisualStyleBackColor = True
		'
		'Anzeige_Hintergrundfarbe
		'
		Me.Anzeige_Hintergrundfarbe.BackColor = System.Drawing.SystemColors.Window
		Me.Anzeige_Hintergrundfarbe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Anzeige_Hintergrundfarbe.Cursor = System.Windows.Forms.Cursors.Default
		Me.Anzeige_Hintergrundfarbe.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Anzeige_Hintergrundfarbe.Location = New System.Drawing.Point(100, 153)
		Me.Anzeige_Hintergrundfarbe.Name = "Anzeige_Hintergrundfarbe"
		Me.Anzeige_Hintergrundfarbe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Anzeige_Hintergrundfarbe.Size = New System.Drawing.Size(28, 25)
		Me.Anzeige_Hintergrundfarbe.TabIndex = 25
		Me.Anzeige_Hintergrundfarbe.TabStop = False
		'
		'imgSonstiges
		'
		Me.imgSonstiges.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgSonstiges.Image = CType(resources.GetObject("imgSonstiges.Image"), System.Drawing.Image)
		Me.imgSonstiges.Location = New System.Drawing.Point(288, 57)
		Me.imgSonstiges.Name = "imgSonstiges"
		Me.imgSonstiges.Size = New System.Drawing.Size(32, 32)
		Me.imgSonstiges.TabIndex = 28
		Me.imgSonstiges.TabStop = False
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(5, 158)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(89, 17)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "Hintergrundfarbe:"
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
		Me.frmInfo.Size = New System.Drawing.Size(439, 59)
		Me.frmInfo.TabIndex = 4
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
		Me.lblInfo.Size = New System.Drawing.Size(343, 17)
		Me.lblInfo.TabIndex = 0
		Me.lblInfo.Text = "Hier können Sie die wichtigsten Einstellungen vornehmen"
		'
		'imgIcon
		'
		Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
		Me.imgIcon.Location = New System.Drawing.Point(384, 21)
		Me.imgIcon.Name = "imgIcon"
		Me.imgIcon.Size = New System.Drawing.Size(32, 32)
		Me.imgIcon.TabIndex = 10
		Me.imgIcon.TabStop = False
		'
		'frmEinstellungen
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(406, 467)
		Me.Controls.Add(Me.frmInfo)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.tbsOptions)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(171, 100)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmEinstellungen"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Einstellungen"
		Me.tbsOptions.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.fraAbfrage2.ResumeLayout(False)
		CType(Me.ImageA2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImageA1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraAbfrage3.ResumeLayout(False)
		CType(Me.ImageB2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImageB1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraAbfrage1.ResumeLayout(False)
		CType(Me.imgAbgefragteBedeutung, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage2.ResumeLayout(False)
		Me.fraEditor2.ResumeLayout(False)
		CType(Me.imgAutomatischÄndern, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraEditor1.ResumeLayout(False)
		CType(Me.imgEingabereihenfolge, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage3.ResumeLayout(False)
		Me.VokDisplayRahmen.ResumeLayout(False)
		CType(Me.imgDisplay, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage4.ResumeLayout(False)
		Me.frmShow.ResumeLayout(False)
		CType(Me.SecondsPerWord, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImageD2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImageD1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage5.ResumeLayout(False)
		Me.frmSuchoptionen.ResumeLayout(False)
		Me.frmSuchoptionen.PerformLayout()
		CType(Me.ImageC2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImageC1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage6.ResumeLayout(False)
		Me.NotenGebung.ResumeLayout(False)
		CType(Me.imgNotengebung, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Benutzerpfad_FR.ResumeLayout(False)
		Me.Benutzerpfad_FR.PerformLayout()
		Me.SEinstellungen_FR.ResumeLayout(False)
		CType(Me.Anzeige_Hintergrundfarbe, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgSonstiges, System.ComponentModel.ISupportInitialize).EndInit()
		Me.frmInfo.ResumeLayout(False)
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	Friend WithEvents tbsOptions As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents fraAbfrage3 As System.Windows.Forms.GroupBox
	Public WithEvents AHilfeAnzeigen As System.Windows.Forms.CheckBox
	Public WithEvents AbfrageEinstellungenZeigen As System.Windows.Forms.CheckBox
	Public WithEvents AnmerkungenAnzeigenBeiAbfrage As System.Windows.Forms.CheckBox
	Public WithEvents Beep1 As System.Windows.Forms.CheckBox
	Public WithEvents Resultanzeigen As System.Windows.Forms.CheckBox
	Public WithEvents ImageB2 As System.Windows.Forms.PictureBox
	Public WithEvents ImageB1 As System.Windows.Forms.PictureBox
	Public WithEvents fraAbfrage1 As System.Windows.Forms.GroupBox
	Public WithEvents _AbgefragteBedeutung_2 As System.Windows.Forms.RadioButton
	Public WithEvents _AbgefragteBedeutung_1 As System.Windows.Forms.RadioButton
	Public WithEvents _AbgefragteBedeutung_0 As System.Windows.Forms.RadioButton
	Public WithEvents imgAbgefragteBedeutung As System.Windows.Forms.PictureBox
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents fraEditor1 As System.Windows.Forms.GroupBox
	Public WithEvents _Eingabereihenfolge_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Eingabereihenfolge_0 As System.Windows.Forms.RadioButton
	Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
	Public WithEvents VokDisplayRahmen As System.Windows.Forms.GroupBox
	Public WithEvents AnzeigereihenfolgeDisplay As System.Windows.Forms.ComboBox
	Public WithEvents AnmerkungenAnzeigen As System.Windows.Forms.CheckBox
	Public WithEvents imgDisplay As System.Windows.Forms.PictureBox
	Public WithEvents Label As System.Windows.Forms.Label
	Public WithEvents Benutzerpfad_FR As System.Windows.Forms.GroupBox
	Public WithEvents cmdResetUserPath As System.Windows.Forms.Button
	Public WithEvents OrdnerWaehlen As System.Windows.Forms.Button
	Public WithEvents txtUserPath As System.Windows.Forms.TextBox
	Public WithEvents lblBenutzerpfadInfo As System.Windows.Forms.Label
	Public WithEvents SEinstellungen_FR As System.Windows.Forms.GroupBox
	Public WithEvents ShowTips As System.Windows.Forms.CheckBox
	Public WithEvents Farbe_Verändern As System.Windows.Forms.Button
	Public WithEvents Anzeige_Hintergrundfarbe As System.Windows.Forms.PictureBox
	Public WithEvents imgSonstiges As System.Windows.Forms.PictureBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents imgIcon As System.Windows.Forms.PictureBox
	Public WithEvents imgEingabereihenfolge As System.Windows.Forms.PictureBox
	Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
	Public WithEvents frmShow As System.Windows.Forms.GroupBox
	Public WithEvents lblSekunden As System.Windows.Forms.Label
	Friend WithEvents SecondsPerWord As System.Windows.Forms.NumericUpDown
	Public WithEvents AnzeigereihenfolgeShow As System.Windows.Forms.ComboBox
	Public WithEvents Wiederholen As System.Windows.Forms.CheckBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents ImageD2 As System.Windows.Forms.PictureBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents ImageD1 As System.Windows.Forms.PictureBox
	Public WithEvents Erweiterungssymbolleiste As System.Windows.Forms.CheckBox
	Public WithEvents ProtokollShowAllUsers As System.Windows.Forms.CheckBox
	Public WithEvents NotenGebung As System.Windows.Forms.GroupBox
	Public WithEvents cmbNotenSystem As System.Windows.Forms.ComboBox
	Public WithEvents lblNotenSystemB As System.Windows.Forms.Label
	Public WithEvents imgNotengebung As System.Windows.Forms.PictureBox
	Public WithEvents frmSuchoptionen As System.Windows.Forms.GroupBox
	Public WithEvents chkGroßKleinschreibungBeachten As System.Windows.Forms.CheckBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents cmbSuchenInAllenLektionen As System.Windows.Forms.ComboBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents cmbSuchenInFeld As System.Windows.Forms.ComboBox
	Public WithEvents chkVokabelanfangIstSuchtext As System.Windows.Forms.CheckBox
	Public WithEvents fraEditor2 As System.Windows.Forms.GroupBox
	Public WithEvents imgAutomatischÄndern As System.Windows.Forms.PictureBox
	Public WithEvents _AutomatischÄndern_1 As System.Windows.Forms.RadioButton
	Public WithEvents _AutomatischÄndern_0 As System.Windows.Forms.RadioButton
	Public WithEvents fraAbfrage2 As System.Windows.Forms.GroupBox
	Public WithEvents chkZuBeginnJedeVokabelEinmalAbfragen As System.Windows.Forms.CheckBox
	Public WithEvents ImageA2 As System.Windows.Forms.PictureBox
	Public WithEvents ImageA1 As System.Windows.Forms.PictureBox
	Public WithEvents _Abfrageart_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Abfrageart_1 As System.Windows.Forms.RadioButton
	Public WithEvents ImageC2 As System.Windows.Forms.PictureBox
	Public WithEvents ImageC1 As System.Windows.Forms.PictureBox
	Public WithEvents UpdatesSuchen As System.Windows.Forms.CheckBox
	Public WithEvents SchreibeLogfile As System.Windows.Forms.CheckBox
#End Region
End Class
