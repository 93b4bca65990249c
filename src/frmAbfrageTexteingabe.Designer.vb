<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbfrageTexteingabe
#Region "Von Windows Form-Designer generierter Code "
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
	Public WithEvents AbfrageUhrT As System.Windows.Forms.Timer
	Public WithEvents AbfrageStatus As System.Windows.Forms.ProgressBar
	Public WithEvents lblAbgefragt As System.Windows.Forms.Label
	Public WithEvents InfoZeile As System.Windows.Forms.Label
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	Public WithEvents AHLabel As System.Windows.Forms.TextBox
	Public WithEvents Angabe As System.Windows.Forms.TextBox
	Public WithEvents AntwortKX As System.Windows.Forms.TextBox
	Public WithEvents AngabeK As System.Windows.Forms.TextBox
	Public WithEvents SZButton As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbfrageTexteingabe))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AbfrageUhr = New System.Windows.Forms.Label
        Me.ZPV = New System.Windows.Forms.Label
        Me.AnmerkungK = New System.Windows.Forms.TextBox
        Me.lblAnzahlAbfragen = New System.Windows.Forms.Label
        Me.Sonderzeichen = New System.Windows.Forms.PictureBox
        Me.frmInfo = New System.Windows.Forms.GroupBox
        Me.AbfrageStatus = New System.Windows.Forms.ProgressBar
        Me.lblAbgefragt = New System.Windows.Forms.Label
        Me.InfoZeile = New System.Windows.Forms.Label
        Me.AbfrageUhrT = New System.Windows.Forms.Timer(Me.components)
        Me.AHLabel = New System.Windows.Forms.TextBox
        Me.Angabe = New System.Windows.Forms.TextBox
        Me.AntwortKX = New System.Windows.Forms.TextBox
        Me.AngabeK = New System.Windows.Forms.TextBox
        Me.SZButton = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me._SZButton_0 = New System.Windows.Forms.Button
        Me.AHMover = New System.Windows.Forms.Panel
        Me.lblProzentAbgefragt = New System.Windows.Forms.Label
        Me.lblHerkunftslektion = New System.Windows.Forms.Label
        Me.InfoArea = New System.Windows.Forms.Panel
        Me.FNDState = New System.Windows.Forms.PictureBox
        Me.DNFState = New System.Windows.Forms.PictureBox
        Me.DNFBack = New System.Windows.Forms.PictureBox
        Me.FNDBack = New System.Windows.Forms.PictureBox
        Me.lblAnzahlAbfragenDes = New System.Windows.Forms.Label
        Me.lblLernstatusDes = New System.Windows.Forms.Label
        Me.Falsche = New System.Windows.Forms.Label
        Me.Richtige = New System.Windows.Forms.Label
        Me.AHilfeAnzeigen = New System.Windows.Forms.CheckBox
        Me.Line1 = New System.Windows.Forms.Label
        Me.SZFrame = New System.Windows.Forms.GroupBox
        Me.SZLabel = New System.Windows.Forms.Label
        Me.UhrAnAus = New System.Windows.Forms.Button
        Me.NotenFeld = New System.Windows.Forms.Label
        Me.ProzentFeld = New System.Windows.Forms.Label
        Me.Tipp = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Prüfen = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.AbfrageBeenden = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.BeepVar = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblMultiFunction = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Abgefragt = New System.Windows.Forms.Label
        Me.Antwort = New System.Windows.Forms.TextBox
        Me.AntwortK = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        CType(Me.Sonderzeichen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmInfo.SuspendLayout()
        CType(Me.SZButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AHMover.SuspendLayout()
        Me.InfoArea.SuspendLayout()
        CType(Me.FNDState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNFState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNFBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FNDBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SZFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'AbfrageUhr
        '
        Me.AbfrageUhr.BackColor = System.Drawing.Color.LightSteelBlue
        Me.AbfrageUhr.Cursor = System.Windows.Forms.Cursors.Default
        Me.AbfrageUhr.ForeColor = System.Drawing.Color.DimGray
        Me.AbfrageUhr.Location = New System.Drawing.Point(385, 86)
        Me.AbfrageUhr.Name = "AbfrageUhr"
        Me.AbfrageUhr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AbfrageUhr.Size = New System.Drawing.Size(73, 20)
        Me.AbfrageUhr.TabIndex = 16
        Me.AbfrageUhr.Text = "---"
        Me.AbfrageUhr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.AbfrageUhr, "bisherige Abfragedauer (h:m:s)")
        '
        'ZPV
        '
        Me.ZPV.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ZPV.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZPV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZPV.Location = New System.Drawing.Point(236, 86)
        Me.ZPV.Name = "ZPV"
        Me.ZPV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZPV.Size = New System.Drawing.Size(44, 20)
        Me.ZPV.TabIndex = 8
        Me.ZPV.Text = "---"
        Me.ZPV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.ZPV, "Zeit pro Vokabel in Sek.")
        '
        'AnmerkungK
        '
        Me.AnmerkungK.AcceptsReturn = True
        Me.AnmerkungK.BackColor = System.Drawing.SystemColors.Control
        Me.AnmerkungK.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AnmerkungK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AnmerkungK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnmerkungK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AnmerkungK.Location = New System.Drawing.Point(128, 177)
        Me.AnmerkungK.MaxLength = 0
        Me.AnmerkungK.Name = "AnmerkungK"
        Me.AnmerkungK.ReadOnly = True
        Me.AnmerkungK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnmerkungK.Size = New System.Drawing.Size(409, 13)
        Me.AnmerkungK.TabIndex = 1
        Me.AnmerkungK.TabStop = False
        Me.ToolTip1.SetToolTip(Me.AnmerkungK, "Anmerkungen zur Vokabel")
        '
        'lblAnzahlAbfragen
        '
        Me.lblAnzahlAbfragen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblAnzahlAbfragen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAnzahlAbfragen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzahlAbfragen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAnzahlAbfragen.Location = New System.Drawing.Point(0, 16)
        Me.lblAnzahlAbfragen.Name = "lblAnzahlAbfragen"
        Me.lblAnzahlAbfragen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnzahlAbfragen.Size = New System.Drawing.Size(105, 20)
        Me.lblAnzahlAbfragen.TabIndex = 1
        Me.lblAnzahlAbfragen.Text = "-"
        Me.lblAnzahlAbfragen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lblAnzahlAbfragen, "Bisherige Anzahl Abfragen")
        '
        'Sonderzeichen
        '
        Me.Sonderzeichen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sonderzeichen.Image = CType(resources.GetObject("Sonderzeichen.Image"), System.Drawing.Image)
        Me.Sonderzeichen.Location = New System.Drawing.Point(258, 174)
        Me.Sonderzeichen.Name = "Sonderzeichen"
        Me.Sonderzeichen.Size = New System.Drawing.Size(23, 22)
        Me.Sonderzeichen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Sonderzeichen.TabIndex = 41
        Me.Sonderzeichen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Sonderzeichen, "Sonderzeichen")
        '
        'frmInfo
        '
        Me.frmInfo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.frmInfo.Controls.Add(Me.AbfrageStatus)
        Me.frmInfo.Controls.Add(Me.lblAbgefragt)
        Me.frmInfo.Controls.Add(Me.InfoZeile)
        Me.frmInfo.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfo.Name = "frmInfo"
        Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfo.Size = New System.Drawing.Size(580, 59)
        Me.frmInfo.TabIndex = 5
        Me.frmInfo.TabStop = False
        '
        'AbfrageStatus
        '
        Me.AbfrageStatus.Location = New System.Drawing.Point(179, 29)
        Me.AbfrageStatus.Name = "AbfrageStatus"
        Me.AbfrageStatus.Size = New System.Drawing.Size(374, 17)
        Me.AbfrageStatus.TabIndex = 2
        '
        'lblAbgefragt
        '
        Me.lblAbgefragt.BackColor = System.Drawing.Color.Transparent
        Me.lblAbgefragt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAbgefragt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAbgefragt.Location = New System.Drawing.Point(24, 39)
        Me.lblAbgefragt.Name = "lblAbgefragt"
        Me.lblAbgefragt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAbgefragt.Size = New System.Drawing.Size(129, 17)
        Me.lblAbgefragt.TabIndex = 1
        Me.lblAbgefragt.Text = "0 Prozent abgefragt"
        '
        'InfoZeile
        '
        Me.InfoZeile.AutoSize = True
        Me.InfoZeile.BackColor = System.Drawing.Color.Transparent
        Me.InfoZeile.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoZeile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoZeile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.InfoZeile.Location = New System.Drawing.Point(25, 24)
        Me.InfoZeile.Name = "InfoZeile"
        Me.InfoZeile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoZeile.Size = New System.Drawing.Size(122, 13)
        Me.InfoZeile.TabIndex = 0
        Me.InfoZeile.Text = "0 von 0 Vokabeln richtig"
        '
        'AbfrageUhrT
        '
        Me.AbfrageUhrT.Enabled = True
        Me.AbfrageUhrT.Interval = 1000
        '
        'AHLabel
        '
        Me.AHLabel.AcceptsReturn = True
        Me.AHLabel.BackColor = System.Drawing.SystemColors.Control
        Me.AHLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AHLabel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AHLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AHLabel.Location = New System.Drawing.Point(8, 99)
        Me.AHLabel.MaxLength = 0
        Me.AHLabel.Name = "AHLabel"
        Me.AHLabel.ReadOnly = True
        Me.AHLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AHLabel.Size = New System.Drawing.Size(113, 13)
        Me.AHLabel.TabIndex = 3
        Me.AHLabel.TabStop = False
        Me.AHLabel.Text = "Abfragehilfe:"
        '
        'Angabe
        '
        Me.Angabe.AcceptsReturn = True
        Me.Angabe.BackColor = System.Drawing.SystemColors.Control
        Me.Angabe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Angabe.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Angabe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Angabe.Location = New System.Drawing.Point(8, 59)
        Me.Angabe.MaxLength = 0
        Me.Angabe.Name = "Angabe"
        Me.Angabe.ReadOnly = True
        Me.Angabe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Angabe.Size = New System.Drawing.Size(113, 13)
        Me.Angabe.TabIndex = 1
        Me.Angabe.TabStop = False
        Me.Angabe.Text = "Sprachenname"
        '
        'AntwortKX
        '
        Me.AntwortKX.AcceptsReturn = True
        Me.AntwortKX.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.AntwortKX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AntwortKX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AntwortKX.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AntwortKX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AntwortKX.Location = New System.Drawing.Point(131, 96)
        Me.AntwortKX.MaxLength = 0
        Me.AntwortKX.Name = "AntwortKX"
        Me.AntwortKX.ReadOnly = True
        Me.AntwortKX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AntwortKX.Size = New System.Drawing.Size(404, 22)
        Me.AntwortKX.TabIndex = 4
        '
        'AngabeK
        '
        Me.AngabeK.AcceptsReturn = True
        Me.AngabeK.BackColor = System.Drawing.SystemColors.Window
        Me.AngabeK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AngabeK.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AngabeK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AngabeK.Location = New System.Drawing.Point(128, 51)
        Me.AngabeK.MaxLength = 0
        Me.AngabeK.Name = "AngabeK"
        Me.AngabeK.ReadOnly = True
        Me.AngabeK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AngabeK.Size = New System.Drawing.Size(409, 29)
        Me.AngabeK.TabIndex = 2
        '
        '_SZButton_0
        '
        Me._SZButton_0.BackColor = System.Drawing.SystemColors.Control
        Me._SZButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._SZButton_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SZButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SZButton.SetIndex(Me._SZButton_0, CType(0, Short))
        Me._SZButton_0.Location = New System.Drawing.Point(8, 16)
        Me._SZButton_0.Name = "_SZButton_0"
        Me._SZButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SZButton_0.Size = New System.Drawing.Size(25, 25)
        Me._SZButton_0.TabIndex = 0
        Me._SZButton_0.UseVisualStyleBackColor = True
        '
        'AHMover
        '
        Me.AHMover.BackColor = System.Drawing.Color.LightSteelBlue
        Me.AHMover.Controls.Add(Me.TextBox1)
        Me.AHMover.Controls.Add(Me.lblProzentAbgefragt)
        Me.AHMover.Controls.Add(Me.lblHerkunftslektion)
        Me.AHMover.Controls.Add(Me.InfoArea)
        Me.AHMover.Controls.Add(Me.Falsche)
        Me.AHMover.Controls.Add(Me.Sonderzeichen)
        Me.AHMover.Controls.Add(Me.Richtige)
        Me.AHMover.Controls.Add(Me.AHilfeAnzeigen)
        Me.AHMover.Controls.Add(Me.Line1)
        Me.AHMover.Controls.Add(Me.SZFrame)
        Me.AHMover.Controls.Add(Me.AbfrageUhr)
        Me.AHMover.Controls.Add(Me.UhrAnAus)
        Me.AHMover.Controls.Add(Me.NotenFeld)
        Me.AHMover.Controls.Add(Me.ProzentFeld)
        Me.AHMover.Controls.Add(Me.Tipp)
        Me.AHMover.Controls.Add(Me.Label1)
        Me.AHMover.Controls.Add(Me.Prüfen)
        Me.AHMover.Controls.Add(Me.Label2)
        Me.AHMover.Controls.Add(Me.AbfrageBeenden)
        Me.AHMover.Controls.Add(Me.Label4)
        Me.AHMover.Controls.Add(Me.BeepVar)
        Me.AHMover.Controls.Add(Me.Label3)
        Me.AHMover.Controls.Add(Me.Label5)
        Me.AHMover.Controls.Add(Me.lblMultiFunction)
        Me.AHMover.Controls.Add(Me.Label7)
        Me.AHMover.Controls.Add(Me.Label6)
        Me.AHMover.Controls.Add(Me.ZPV)
        Me.AHMover.Controls.Add(Me.Abgefragt)
        Me.AHMover.Location = New System.Drawing.Point(-1, 200)
        Me.AHMover.Name = "AHMover"
        Me.AHMover.Size = New System.Drawing.Size(550, 291)
        Me.AHMover.TabIndex = 0
        '
        'lblProzentAbgefragt
        '
        Me.lblProzentAbgefragt.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblProzentAbgefragt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProzentAbgefragt.ForeColor = System.Drawing.Color.DimGray
        Me.lblProzentAbgefragt.Location = New System.Drawing.Point(385, 55)
        Me.lblProzentAbgefragt.Name = "lblProzentAbgefragt"
        Me.lblProzentAbgefragt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProzentAbgefragt.Size = New System.Drawing.Size(49, 20)
        Me.lblProzentAbgefragt.TabIndex = 46
        Me.lblProzentAbgefragt.Text = " ---"
        Me.lblProzentAbgefragt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProzentAbgefragt.Visible = False
        '
        'lblHerkunftslektion
        '
        Me.lblHerkunftslektion.AutoEllipsis = True
        Me.lblHerkunftslektion.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblHerkunftslektion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHerkunftslektion.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblHerkunftslektion.Location = New System.Drawing.Point(385, 54)
        Me.lblHerkunftslektion.Name = "lblHerkunftslektion"
        Me.lblHerkunftslektion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHerkunftslektion.Size = New System.Drawing.Size(152, 20)
        Me.lblHerkunftslektion.TabIndex = 14
        Me.lblHerkunftslektion.Text = "Unbekannt"
        Me.lblHerkunftslektion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHerkunftslektion.Visible = False
        '
        'InfoArea
        '
        Me.InfoArea.BackColor = System.Drawing.Color.LightSteelBlue
        Me.InfoArea.Controls.Add(Me.FNDState)
        Me.InfoArea.Controls.Add(Me.DNFState)
        Me.InfoArea.Controls.Add(Me.DNFBack)
        Me.InfoArea.Controls.Add(Me.FNDBack)
        Me.InfoArea.Controls.Add(Me.lblAnzahlAbfragen)
        Me.InfoArea.Controls.Add(Me.lblAnzahlAbfragenDes)
        Me.InfoArea.Controls.Add(Me.lblLernstatusDes)
        Me.InfoArea.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoArea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InfoArea.Location = New System.Drawing.Point(16, 10)
        Me.InfoArea.Name = "InfoArea"
        Me.InfoArea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoArea.Size = New System.Drawing.Size(105, 90)
        Me.InfoArea.TabIndex = 2
        Me.InfoArea.TabStop = True
        '
        'FNDState
        '
        Me.FNDState.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FNDState.Cursor = System.Windows.Forms.Cursors.Default
        Me.FNDState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FNDState.Location = New System.Drawing.Point(10, 74)
        Me.FNDState.Name = "FNDState"
        Me.FNDState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FNDState.Size = New System.Drawing.Size(49, 6)
        Me.FNDState.TabIndex = 23
        Me.FNDState.TabStop = False
        '
        'DNFState
        '
        Me.DNFState.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DNFState.Cursor = System.Windows.Forms.Cursors.Default
        Me.DNFState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DNFState.Location = New System.Drawing.Point(10, 60)
        Me.DNFState.Name = "DNFState"
        Me.DNFState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DNFState.Size = New System.Drawing.Size(49, 6)
        Me.DNFState.TabIndex = 22
        Me.DNFState.TabStop = False
        '
        'DNFBack
        '
        Me.DNFBack.BackColor = System.Drawing.SystemColors.Window
        Me.DNFBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DNFBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.DNFBack.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DNFBack.Location = New System.Drawing.Point(8, 58)
        Me.DNFBack.Name = "DNFBack"
        Me.DNFBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DNFBack.Size = New System.Drawing.Size(89, 10)
        Me.DNFBack.TabIndex = 14
        Me.DNFBack.TabStop = False
        '
        'FNDBack
        '
        Me.FNDBack.BackColor = System.Drawing.SystemColors.Window
        Me.FNDBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FNDBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.FNDBack.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FNDBack.Location = New System.Drawing.Point(8, 72)
        Me.FNDBack.Name = "FNDBack"
        Me.FNDBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FNDBack.Size = New System.Drawing.Size(89, 10)
        Me.FNDBack.TabIndex = 15
        Me.FNDBack.TabStop = False
        '
        'lblAnzahlAbfragenDes
        '
        Me.lblAnzahlAbfragenDes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblAnzahlAbfragenDes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAnzahlAbfragenDes.ForeColor = System.Drawing.Color.DimGray
        Me.lblAnzahlAbfragenDes.Location = New System.Drawing.Point(0, 0)
        Me.lblAnzahlAbfragenDes.Name = "lblAnzahlAbfragenDes"
        Me.lblAnzahlAbfragenDes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnzahlAbfragenDes.Size = New System.Drawing.Size(105, 16)
        Me.lblAnzahlAbfragenDes.TabIndex = 0
        Me.lblAnzahlAbfragenDes.Text = "Anzahl Abfragen"
        Me.lblAnzahlAbfragenDes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLernstatusDes
        '
        Me.lblLernstatusDes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblLernstatusDes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLernstatusDes.ForeColor = System.Drawing.Color.DimGray
        Me.lblLernstatusDes.Location = New System.Drawing.Point(0, 36)
        Me.lblLernstatusDes.Name = "lblLernstatusDes"
        Me.lblLernstatusDes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLernstatusDes.Size = New System.Drawing.Size(105, 16)
        Me.lblLernstatusDes.TabIndex = 2
        Me.lblLernstatusDes.Text = "Lernstatus"
        Me.lblLernstatusDes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Falsche
        '
        Me.Falsche.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Falsche.Cursor = System.Windows.Forms.Cursors.Default
        Me.Falsche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Falsche.Location = New System.Drawing.Point(229, 54)
        Me.Falsche.Name = "Falsche"
        Me.Falsche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Falsche.Size = New System.Drawing.Size(51, 20)
        Me.Falsche.TabIndex = 5
        Me.Falsche.Text = "0"
        Me.Falsche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Richtige
        '
        Me.Richtige.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Richtige.Cursor = System.Windows.Forms.Cursors.Default
        Me.Richtige.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Richtige.Location = New System.Drawing.Point(229, 30)
        Me.Richtige.Name = "Richtige"
        Me.Richtige.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Richtige.Size = New System.Drawing.Size(51, 20)
        Me.Richtige.TabIndex = 3
        Me.Richtige.Text = "0"
        Me.Richtige.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AHilfeAnzeigen
        '
        Me.AHilfeAnzeigen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.AHilfeAnzeigen.Checked = True
        Me.AHilfeAnzeigen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AHilfeAnzeigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.AHilfeAnzeigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AHilfeAnzeigen.Location = New System.Drawing.Point(13, 133)
        Me.AHilfeAnzeigen.Name = "AHilfeAnzeigen"
        Me.AHilfeAnzeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AHilfeAnzeigen.Size = New System.Drawing.Size(121, 17)
        Me.AHilfeAnzeigen.TabIndex = 3
        Me.AHilfeAnzeigen.Text = "Abfragehilfe zeigen"
        Me.AHilfeAnzeigen.UseVisualStyleBackColor = False
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line1.Location = New System.Drawing.Point(145, 80)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(392, 1)
        Me.Line1.TabIndex = 6
        '
        'SZFrame
        '
        Me.SZFrame.Controls.Add(Me._SZButton_0)
        Me.SZFrame.Controls.Add(Me.SZLabel)
        Me.SZFrame.Location = New System.Drawing.Point(11, 199)
        Me.SZFrame.Name = "SZFrame"
        Me.SZFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SZFrame.Size = New System.Drawing.Size(529, 84)
        Me.SZFrame.TabIndex = 10
        Me.SZFrame.TabStop = False
        '
        'SZLabel
        '
        Me.SZLabel.AutoSize = True
        Me.SZLabel.BackColor = System.Drawing.Color.Transparent
        Me.SZLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SZLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SZLabel.Location = New System.Drawing.Point(8, 48)
        Me.SZLabel.Name = "SZLabel"
        Me.SZLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SZLabel.Size = New System.Drawing.Size(135, 13)
        Me.SZLabel.TabIndex = 1
        Me.SZLabel.Text = "KEINE SONDERZEICHEN"
        '
        'UhrAnAus
        '
        Me.UhrAnAus.BackColor = System.Drawing.SystemColors.Control
        Me.UhrAnAus.Cursor = System.Windows.Forms.Cursors.Default
        Me.UhrAnAus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UhrAnAus.Location = New System.Drawing.Point(18, 172)
        Me.UhrAnAus.Name = "UhrAnAus"
        Me.UhrAnAus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UhrAnAus.Size = New System.Drawing.Size(73, 25)
        Me.UhrAnAus.TabIndex = 8
        Me.UhrAnAus.Text = "&Pause"
        Me.UhrAnAus.UseVisualStyleBackColor = True
        '
        'NotenFeld
        '
        Me.NotenFeld.BackColor = System.Drawing.Color.LightSteelBlue
        Me.NotenFeld.Cursor = System.Windows.Forms.Cursors.Default
        Me.NotenFeld.ForeColor = System.Drawing.Color.DimGray
        Me.NotenFeld.Location = New System.Drawing.Point(385, 30)
        Me.NotenFeld.Name = "NotenFeld"
        Me.NotenFeld.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NotenFeld.Size = New System.Drawing.Size(49, 20)
        Me.NotenFeld.TabIndex = 12
        Me.NotenFeld.Text = " ---"
        Me.NotenFeld.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProzentFeld
        '
        Me.ProzentFeld.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ProzentFeld.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProzentFeld.ForeColor = System.Drawing.Color.DimGray
        Me.ProzentFeld.Location = New System.Drawing.Point(385, 5)
        Me.ProzentFeld.Name = "ProzentFeld"
        Me.ProzentFeld.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProzentFeld.Size = New System.Drawing.Size(49, 20)
        Me.ProzentFeld.TabIndex = 10
        Me.ProzentFeld.Text = " ---"
        Me.ProzentFeld.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tipp
        '
        Me.Tipp.BackColor = System.Drawing.SystemColors.Control
        Me.Tipp.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tipp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Tipp.Location = New System.Drawing.Point(97, 172)
        Me.Tipp.Name = "Tipp"
        Me.Tipp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Tipp.Size = New System.Drawing.Size(73, 25)
        Me.Tipp.TabIndex = 7
        Me.Tipp.Text = "&Tipp"
        Me.Tipp.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(145, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Davon Richtig:"
        '
        'Prüfen
        '
        Me.Prüfen.BackColor = System.Drawing.SystemColors.Control
        Me.Prüfen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Prüfen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Prüfen.Location = New System.Drawing.Point(347, 172)
        Me.Prüfen.Name = "Prüfen"
        Me.Prüfen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Prüfen.Size = New System.Drawing.Size(121, 25)
        Me.Prüfen.TabIndex = 6
        Me.Prüfen.Text = "OK"
        Me.Prüfen.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(145, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Davon Falsch:"
        '
        'AbfrageBeenden
        '
        Me.AbfrageBeenden.BackColor = System.Drawing.SystemColors.Control
        Me.AbfrageBeenden.Cursor = System.Windows.Forms.Cursors.Default
        Me.AbfrageBeenden.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AbfrageBeenden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AbfrageBeenden.Location = New System.Drawing.Point(176, 172)
        Me.AbfrageBeenden.Name = "AbfrageBeenden"
        Me.AbfrageBeenden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AbfrageBeenden.Size = New System.Drawing.Size(73, 25)
        Me.AbfrageBeenden.TabIndex = 9
        Me.AbfrageBeenden.Text = "B&eenden"
        Me.AbfrageBeenden.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(289, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(99, 17)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Entspricht Note:"
        '
        'BeepVar
        '
        Me.BeepVar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BeepVar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BeepVar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeepVar.Location = New System.Drawing.Point(15, 110)
        Me.BeepVar.Name = "BeepVar"
        Me.BeepVar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BeepVar.Size = New System.Drawing.Size(121, 17)
        Me.BeepVar.TabIndex = 4
        Me.BeepVar.Text = "Piep bei Fehler"
        Me.BeepVar.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(289, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(99, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Richtig in Prozent:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(145, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Gew. Vokabeln:"
        '
        'lblMultiFunction
        '
        Me.lblMultiFunction.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblMultiFunction.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMultiFunction.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMultiFunction.Location = New System.Drawing.Point(289, 58)
        Me.lblMultiFunction.Name = "lblMultiFunction"
        Me.lblMultiFunction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMultiFunction.Size = New System.Drawing.Size(99, 17)
        Me.lblMultiFunction.TabIndex = 13
        Me.lblMultiFunction.Text = "Herkunftslektion:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(145, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(89, 17)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Zeit pro Vokabel:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(289, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(99, 17)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Abfragedauer:"
        '
        'Abgefragt
        '
        Me.Abgefragt.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Abgefragt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Abgefragt.ForeColor = System.Drawing.Color.DimGray
        Me.Abgefragt.Location = New System.Drawing.Point(229, 5)
        Me.Abgefragt.Name = "Abgefragt"
        Me.Abgefragt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Abgefragt.Size = New System.Drawing.Size(51, 20)
        Me.Abgefragt.TabIndex = 1
        Me.Abgefragt.Text = "0"
        Me.Abgefragt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Antwort
        '
        Me.Antwort.AcceptsReturn = True
        Me.Antwort.BackColor = System.Drawing.SystemColors.Control
        Me.Antwort.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Antwort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Antwort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Antwort.Location = New System.Drawing.Point(8, 141)
        Me.Antwort.MaxLength = 0
        Me.Antwort.Name = "Antwort"
        Me.Antwort.ReadOnly = True
        Me.Antwort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Antwort.Size = New System.Drawing.Size(113, 13)
        Me.Antwort.TabIndex = 11
        Me.Antwort.TabStop = False
        Me.Antwort.Text = "Sprachenname"
        '
        'AntwortK
        '
        Me.AntwortK.AcceptsReturn = True
        Me.AntwortK.BackColor = System.Drawing.SystemColors.Window
        Me.AntwortK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AntwortK.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AntwortK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AntwortK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.AntwortK.Location = New System.Drawing.Point(128, 138)
        Me.AntwortK.MaxLength = 0
        Me.AntwortK.Name = "AntwortK"
        Me.AntwortK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AntwortK.Size = New System.Drawing.Size(409, 29)
        Me.AntwortK.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.TextBox1.Location = New System.Drawing.Point(169, 125)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(339, 34)
        Me.TextBox1.TabIndex = 47
        Me.TextBox1.Text = "Beenden Sie die Abfrage selbst, wenn Sie meinen, dass Sie die Vokabeln ausreichen" & _
            "d beherrschen!"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmAbfrageTexteingabe
        '
        Me.AcceptButton = Me.Prüfen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.AbfrageBeenden
        Me.ClientSize = New System.Drawing.Size(544, 487)
        Me.Controls.Add(Me.AHMover)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.Antwort)
        Me.Controls.Add(Me.AHLabel)
        Me.Controls.Add(Me.Angabe)
        Me.Controls.Add(Me.AntwortKX)
        Me.Controls.Add(Me.AngabeK)
        Me.Controls.Add(Me.AntwortK)
        Me.Controls.Add(Me.AnmerkungK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(131, 159)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbfrageTexteingabe"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Abfrage"
        CType(Me.Sonderzeichen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmInfo.ResumeLayout(False)
        Me.frmInfo.PerformLayout()
        CType(Me.SZButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AHMover.ResumeLayout(False)
        Me.AHMover.PerformLayout()
        Me.InfoArea.ResumeLayout(False)
        CType(Me.FNDState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNFState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNFBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FNDBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SZFrame.ResumeLayout(False)
        Me.SZFrame.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AHMover As System.Windows.Forms.Panel
    Public WithEvents lblProzentAbgefragt As System.Windows.Forms.Label
    Public WithEvents Falsche As System.Windows.Forms.Label
    Public WithEvents Richtige As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents AbfrageUhr As System.Windows.Forms.Label
    Public WithEvents NotenFeld As System.Windows.Forms.Label
    Public WithEvents ProzentFeld As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblMultiFunction As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Abgefragt As System.Windows.Forms.Label
    Public WithEvents ZPV As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents InfoArea As System.Windows.Forms.Panel
    Public WithEvents FNDState As System.Windows.Forms.PictureBox
    Public WithEvents DNFState As System.Windows.Forms.PictureBox
    Public WithEvents DNFBack As System.Windows.Forms.PictureBox
    Public WithEvents FNDBack As System.Windows.Forms.PictureBox
    Public WithEvents lblAnzahlAbfragen As System.Windows.Forms.Label
    Public WithEvents lblAnzahlAbfragenDes As System.Windows.Forms.Label
    Public WithEvents lblLernstatusDes As System.Windows.Forms.Label
    Public WithEvents Antwort As System.Windows.Forms.TextBox
    Public WithEvents Sonderzeichen As System.Windows.Forms.PictureBox
    Public WithEvents AHilfeAnzeigen As System.Windows.Forms.CheckBox
    Public WithEvents SZFrame As System.Windows.Forms.GroupBox
    Public WithEvents _SZButton_0 As System.Windows.Forms.Button
    Public WithEvents SZLabel As System.Windows.Forms.Label
    Public WithEvents UhrAnAus As System.Windows.Forms.Button
    Public WithEvents AnmerkungK As System.Windows.Forms.TextBox
    Public WithEvents Tipp As System.Windows.Forms.Button
    Public WithEvents Prüfen As System.Windows.Forms.Button
    Public WithEvents AntwortK As System.Windows.Forms.TextBox
    Public WithEvents AbfrageBeenden As System.Windows.Forms.Button
    Public WithEvents BeepVar As System.Windows.Forms.CheckBox
    Public WithEvents lblHerkunftslektion As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
#End Region 
End Class
