<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmVokabelEditor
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
    Public WithEvents Eingabe_BFeld As System.Windows.Forms.TextBox
    Public WithEvents Eingabe_AFeld As System.Windows.Forms.TextBox
    Public WithEvents Eingabe_Anmerkungsfeld As System.Windows.Forms.TextBox
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents AnmerkungsBeschreibung As System.Windows.Forms.TextBox
    Public WithEvents SprachenName2 As System.Windows.Forms.TextBox
    Public WithEvents SprachenName1 As System.Windows.Forms.TextBox
    Public WithEvents _SZButton_0 As System.Windows.Forms.Button
    Public WithEvents SZLabel As System.Windows.Forms.Label
    Public WithEvents SZFrame As System.Windows.Forms.GroupBox
    Public WithEvents Aendern As System.Windows.Forms.Button
    Public WithEvents Beenden As System.Windows.Forms.Button
    Public WithEvents Speichern As System.Windows.Forms.Button
    Public WithEvents Sonderzeichen As System.Windows.Forms.PictureBox
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents SZButton As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Sie kann mit dem Windows Form-Designer verändert werden.
    'Das Verändern mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVokabelEditor))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Sonderzeichen = New System.Windows.Forms.PictureBox
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.slStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.Eingabe_Neue = New System.Windows.Forms.Button
        Me.Eingabe_Erste = New System.Windows.Forms.Button
        Me.Eingabe_Vor = New System.Windows.Forms.Button
        Me.Eingabe_Zurück = New System.Windows.Forms.Button
        Me.Eingabe_BFeld = New System.Windows.Forms.TextBox
        Me.Eingabe_AFeld = New System.Windows.Forms.TextBox
        Me.Eingabe_Anmerkungsfeld = New System.Windows.Forms.TextBox
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.AnmerkungsBeschreibung = New System.Windows.Forms.TextBox
        Me.SprachenName2 = New System.Windows.Forms.TextBox
        Me.SprachenName1 = New System.Windows.Forms.TextBox
        Me.SZFrame = New System.Windows.Forms.GroupBox
        Me._SZButton_0 = New System.Windows.Forms.Button
        Me.SZLabel = New System.Windows.Forms.Label
        Me.imgIcon = New System.Windows.Forms.PictureBox
        Me.Aendern = New System.Windows.Forms.Button
        Me.Beenden = New System.Windows.Forms.Button
        Me.Speichern = New System.Windows.Forms.Button
        Me.Line1 = New System.Windows.Forms.Label
        Me.SZButton = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.PfeilNormal = New System.Windows.Forms.ImageList(Me.components)
        Me.PfeilSpringen = New System.Windows.Forms.ImageList(Me.components)
        Me.ModusImageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.frmInfo = New System.Windows.Forms.GroupBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.Vokabel_loeschen = New System.Windows.Forms.Button
        Me.ModusImageListTall = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.Sonderzeichen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip.SuspendLayout()
        Me.SZFrame.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SZButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Sonderzeichen
        '
        Me.Sonderzeichen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sonderzeichen.Image = CType(resources.GetObject("Sonderzeichen.Image"), System.Drawing.Image)
        Me.Sonderzeichen.Location = New System.Drawing.Point(133, 175)
        Me.Sonderzeichen.Name = "Sonderzeichen"
        Me.Sonderzeichen.Size = New System.Drawing.Size(23, 22)
        Me.Sonderzeichen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Sonderzeichen.TabIndex = 29
        Me.Sonderzeichen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Sonderzeichen, "Sonderzeichen")
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.slStatus})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 304)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(500, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.StatusStrip, "Status")
        '
        'slStatus
        '
        Me.slStatus.DoubleClickEnabled = True
        Me.slStatus.Image = CType(resources.GetObject("slStatus.Image"), System.Drawing.Image)
        Me.slStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.slStatus.Margin = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.slStatus.Name = "slStatus"
        Me.slStatus.Size = New System.Drawing.Size(481, 17)
        Me.slStatus.Spring = True
        Me.slStatus.Text = "Status-Informationen"
        Me.slStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Eingabe_Neue
        '
        Me.Eingabe_Neue.BackColor = System.Drawing.SystemColors.Control
        Me.Eingabe_Neue.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eingabe_Neue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Eingabe_Neue.Image = CType(resources.GetObject("Eingabe_Neue.Image"), System.Drawing.Image)
        Me.Eingabe_Neue.Location = New System.Drawing.Point(250, 24)
        Me.Eingabe_Neue.Name = "Eingabe_Neue"
        Me.Eingabe_Neue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Eingabe_Neue.Size = New System.Drawing.Size(33, 25)
        Me.Eingabe_Neue.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Eingabe_Neue, "Neue Vokabel")
        Me.Eingabe_Neue.UseVisualStyleBackColor = True
        '
        'Eingabe_Erste
        '
        Me.Eingabe_Erste.BackColor = System.Drawing.SystemColors.Control
        Me.Eingabe_Erste.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eingabe_Erste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Eingabe_Erste.Image = CType(resources.GetObject("Eingabe_Erste.Image"), System.Drawing.Image)
        Me.Eingabe_Erste.Location = New System.Drawing.Point(148, 24)
        Me.Eingabe_Erste.Name = "Eingabe_Erste"
        Me.Eingabe_Erste.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Eingabe_Erste.Size = New System.Drawing.Size(33, 25)
        Me.Eingabe_Erste.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Eingabe_Erste, "Erste Vokabel")
        Me.Eingabe_Erste.UseVisualStyleBackColor = True
        '
        'Eingabe_Vor
        '
        Me.Eingabe_Vor.BackColor = System.Drawing.SystemColors.Control
        Me.Eingabe_Vor.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eingabe_Vor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Eingabe_Vor.Image = CType(resources.GetObject("Eingabe_Vor.Image"), System.Drawing.Image)
        Me.Eingabe_Vor.Location = New System.Drawing.Point(216, 24)
        Me.Eingabe_Vor.Name = "Eingabe_Vor"
        Me.Eingabe_Vor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Eingabe_Vor.Size = New System.Drawing.Size(33, 25)
        Me.Eingabe_Vor.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Eingabe_Vor, "Nächste Vokabel")
        Me.Eingabe_Vor.UseVisualStyleBackColor = True
        '
        'Eingabe_Zurück
        '
        Me.Eingabe_Zurück.BackColor = System.Drawing.SystemColors.Control
        Me.Eingabe_Zurück.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eingabe_Zurück.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Eingabe_Zurück.Image = CType(resources.GetObject("Eingabe_Zurück.Image"), System.Drawing.Image)
        Me.Eingabe_Zurück.Location = New System.Drawing.Point(182, 24)
        Me.Eingabe_Zurück.Name = "Eingabe_Zurück"
        Me.Eingabe_Zurück.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Eingabe_Zurück.Size = New System.Drawing.Size(33, 25)
        Me.Eingabe_Zurück.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Eingabe_Zurück, "Vorherige Vokabel")
        Me.Eingabe_Zurück.UseVisualStyleBackColor = True
        '
        'Eingabe_BFeld
        '
        Me.Eingabe_BFeld.BackColor = System.Drawing.SystemColors.Window
        Me.Eingabe_BFeld.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Eingabe_BFeld.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_BFeld.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eingabe_BFeld.Location = New System.Drawing.Point(112, 92)
        Me.Eingabe_BFeld.MaxLength = 150
        Me.Eingabe_BFeld.Name = "Eingabe_BFeld"
        Me.Eingabe_BFeld.Size = New System.Drawing.Size(379, 26)
        Me.Eingabe_BFeld.TabIndex = 1
        '
        'Eingabe_AFeld
        '
        Me.Eingabe_AFeld.BackColor = System.Drawing.SystemColors.Window
        Me.Eingabe_AFeld.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Eingabe_AFeld.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_AFeld.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eingabe_AFeld.Location = New System.Drawing.Point(112, 56)
        Me.Eingabe_AFeld.MaxLength = 150
        Me.Eingabe_AFeld.Name = "Eingabe_AFeld"
        Me.Eingabe_AFeld.Size = New System.Drawing.Size(379, 26)
        Me.Eingabe_AFeld.TabIndex = 0
        '
        'Eingabe_Anmerkungsfeld
        '
        Me.Eingabe_Anmerkungsfeld.BackColor = System.Drawing.SystemColors.Window
        Me.Eingabe_Anmerkungsfeld.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Eingabe_Anmerkungsfeld.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_Anmerkungsfeld.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eingabe_Anmerkungsfeld.Location = New System.Drawing.Point(112, 135)
        Me.Eingabe_Anmerkungsfeld.MaxLength = 150
        Me.Eingabe_Anmerkungsfeld.Name = "Eingabe_Anmerkungsfeld"
        Me.Eingabe_Anmerkungsfeld.Size = New System.Drawing.Size(379, 26)
        Me.Eingabe_Anmerkungsfeld.TabIndex = 2
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(162, 173)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(105, 25)
        Me.cmdHelp.TabIndex = 4
        Me.cmdHelp.Text = "Hil&fe"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'AnmerkungsBeschreibung
        '
        Me.AnmerkungsBeschreibung.AcceptsReturn = True
        Me.AnmerkungsBeschreibung.BackColor = System.Drawing.SystemColors.Control
        Me.AnmerkungsBeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AnmerkungsBeschreibung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AnmerkungsBeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AnmerkungsBeschreibung.Location = New System.Drawing.Point(16, 143)
        Me.AnmerkungsBeschreibung.MaxLength = 0
        Me.AnmerkungsBeschreibung.Name = "AnmerkungsBeschreibung"
        Me.AnmerkungsBeschreibung.ReadOnly = True
        Me.AnmerkungsBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnmerkungsBeschreibung.Size = New System.Drawing.Size(89, 13)
        Me.AnmerkungsBeschreibung.TabIndex = 12
        Me.AnmerkungsBeschreibung.TabStop = False
        Me.AnmerkungsBeschreibung.Text = "Anmerkung:"
        '
        'SprachenName2
        '
        Me.SprachenName2.AcceptsReturn = True
        Me.SprachenName2.BackColor = System.Drawing.SystemColors.Control
        Me.SprachenName2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SprachenName2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SprachenName2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SprachenName2.Location = New System.Drawing.Point(16, 100)
        Me.SprachenName2.MaxLength = 0
        Me.SprachenName2.Name = "SprachenName2"
        Me.SprachenName2.ReadOnly = True
        Me.SprachenName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SprachenName2.Size = New System.Drawing.Size(89, 13)
        Me.SprachenName2.TabIndex = 10
        Me.SprachenName2.TabStop = False
        Me.SprachenName2.Text = "Sprachenname"
        '
        'SprachenName1
        '
        Me.SprachenName1.AcceptsReturn = True
        Me.SprachenName1.BackColor = System.Drawing.SystemColors.Control
        Me.SprachenName1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SprachenName1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SprachenName1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SprachenName1.Location = New System.Drawing.Point(16, 64)
        Me.SprachenName1.MaxLength = 0
        Me.SprachenName1.Name = "SprachenName1"
        Me.SprachenName1.ReadOnly = True
        Me.SprachenName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SprachenName1.Size = New System.Drawing.Size(89, 13)
        Me.SprachenName1.TabIndex = 9
        Me.SprachenName1.TabStop = False
        Me.SprachenName1.Text = "Sprachenname"
        '
        'SZFrame
        '
        Me.SZFrame.Controls.Add(Me._SZButton_0)
        Me.SZFrame.Controls.Add(Me.SZLabel)
        Me.SZFrame.Location = New System.Drawing.Point(8, 206)
        Me.SZFrame.Name = "SZFrame"
        Me.SZFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SZFrame.Size = New System.Drawing.Size(483, 89)
        Me.SZFrame.TabIndex = 7
        Me.SZFrame.TabStop = False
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
        'imgIcon
        '
        Me.imgIcon.BackColor = System.Drawing.Color.Transparent
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.imgIcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(475, 22)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imgIcon.Size = New System.Drawing.Size(33, 33)
        Me.imgIcon.TabIndex = 28
        Me.imgIcon.TabStop = False
        '
        'Aendern
        '
        Me.Aendern.BackColor = System.Drawing.SystemColors.Control
        Me.Aendern.Cursor = System.Windows.Forms.Cursors.Default
        Me.Aendern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Aendern.Location = New System.Drawing.Point(8, 173)
        Me.Aendern.Name = "Aendern"
        Me.Aendern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Aendern.Size = New System.Drawing.Size(118, 25)
        Me.Aendern.TabIndex = 3
        Me.Aendern.Text = txtVerändernButton
        Me.Aendern.UseVisualStyleBackColor = True
        '
        'Beenden
        '
        Me.Beenden.BackColor = System.Drawing.SystemColors.Control
        Me.Beenden.Cursor = System.Windows.Forms.Cursors.Default
        Me.Beenden.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Beenden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Beenden.Location = New System.Drawing.Point(386, 173)
        Me.Beenden.Name = "Beenden"
        Me.Beenden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beenden.Size = New System.Drawing.Size(105, 25)
        Me.Beenden.TabIndex = 6
        Me.Beenden.Text = "&Beenden"
        Me.Beenden.UseVisualStyleBackColor = True
        '
        'Speichern
        '
        Me.Speichern.BackColor = System.Drawing.SystemColors.Control
        Me.Speichern.Cursor = System.Windows.Forms.Cursors.Default
        Me.Speichern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Speichern.Location = New System.Drawing.Point(274, 173)
        Me.Speichern.Name = "Speichern"
        Me.Speichern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Speichern.Size = New System.Drawing.Size(105, 25)
        Me.Speichern.TabIndex = 5
        Me.Speichern.Text = "Sp&eichern"
        Me.Speichern.UseVisualStyleBackColor = True
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line1.Location = New System.Drawing.Point(8, 127)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(484, 1)
        Me.Line1.TabIndex = 11
        '
        'PfeilNormal
        '
        Me.PfeilNormal.ImageStream = CType(resources.GetObject("PfeilNormal.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.PfeilNormal.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PfeilNormal.Images.SetKeyName(0, "arrow-back_16.png")
        Me.PfeilNormal.Images.SetKeyName(1, "arrow-forward_16.png")
        '
        'PfeilSpringen
        '
        Me.PfeilSpringen.ImageStream = CType(resources.GetObject("PfeilSpringen.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.PfeilSpringen.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PfeilSpringen.Images.SetKeyName(0, "LeftEnd.png")
        Me.PfeilSpringen.Images.SetKeyName(1, "RightEnd.png")
        '
        'ModusImageListSmall
        '
        Me.ModusImageListSmall.ImageStream = CType(resources.GetObject("ModusImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ModusImageListSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ModusImageListSmall.Images.SetKeyName(0, "Edit.ico")
        Me.ModusImageListSmall.Images.SetKeyName(1, "Add.ico")
        '
        'frmInfo
        '
        Me.frmInfo.BackColor = System.Drawing.Color.White
        Me.frmInfo.Controls.Add(Me.imgIcon)
        Me.frmInfo.Controls.Add(Me.lblInfo)
        Me.frmInfo.Controls.Add(Me.Eingabe_Neue)
        Me.frmInfo.Controls.Add(Me.Eingabe_Erste)
        Me.frmInfo.Controls.Add(Me.Vokabel_loeschen)
        Me.frmInfo.Controls.Add(Me.Eingabe_Vor)
        Me.frmInfo.Controls.Add(Me.Eingabe_Zurück)
        Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfo.Name = "frmInfo"
        Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfo.Size = New System.Drawing.Size(539, 59)
        Me.frmInfo.TabIndex = 13
        Me.frmInfo.TabStop = False
        '
        'lblInfo
        '
        Me.lblInfo.AutoEllipsis = True
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblInfo.Location = New System.Drawing.Point(290, 26)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInfo.Size = New System.Drawing.Size(170, 21)
        Me.lblInfo.TabIndex = 5
        Me.lblInfo.Text = "Vokabel X von Y"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Vokabel_loeschen
        '
        Me.Vokabel_loeschen.BackColor = System.Drawing.SystemColors.Control
        Me.Vokabel_loeschen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vokabel_loeschen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vokabel_loeschen.Image = CType(resources.GetObject("Vokabel_loeschen.Image"), System.Drawing.Image)
        Me.Vokabel_loeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Vokabel_loeschen.Location = New System.Drawing.Point(24, 24)
        Me.Vokabel_loeschen.Name = "Vokabel_loeschen"
        Me.Vokabel_loeschen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vokabel_loeschen.Size = New System.Drawing.Size(118, 25)
        Me.Vokabel_loeschen.TabIndex = 0
        Me.Vokabel_loeschen.Text = "&Löschen"
        Me.Vokabel_loeschen.UseVisualStyleBackColor = True
        '
        'ModusImageListTall
        '
        Me.ModusImageListTall.ImageStream = CType(resources.GetObject("ModusImageListTall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ModusImageListTall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ModusImageListTall.Images.SetKeyName(0, "Edit.ico")
        Me.ModusImageListTall.Images.SetKeyName(1, "Add.ico")
        '
        'frmVokabelEditor
        '
        Me.AcceptButton = Me.Aendern
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Beenden
        Me.ClientSize = New System.Drawing.Size(500, 326)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.Eingabe_BFeld)
        Me.Controls.Add(Me.Eingabe_AFeld)
        Me.Controls.Add(Me.Eingabe_Anmerkungsfeld)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.AnmerkungsBeschreibung)
        Me.Controls.Add(Me.SprachenName2)
        Me.Controls.Add(Me.SprachenName1)
        Me.Controls.Add(Me.SZFrame)
        Me.Controls.Add(Me.Aendern)
        Me.Controls.Add(Me.Beenden)
        Me.Controls.Add(Me.Speichern)
        Me.Controls.Add(Me.Sonderzeichen)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.frmInfo)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(58, 107)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVokabelEditor"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vokabel Editor"
        CType(Me.Sonderzeichen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.SZFrame.ResumeLayout(False)
        Me.SZFrame.PerformLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SZButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmInfo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents slStatus As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
    Public WithEvents PfeilNormal As System.Windows.Forms.ImageList
    Public WithEvents PfeilSpringen As System.Windows.Forms.ImageList
    Public WithEvents ModusImageListSmall As System.Windows.Forms.ImageList
    Public WithEvents frmInfo As System.Windows.Forms.GroupBox
    Public WithEvents Eingabe_Neue As System.Windows.Forms.Button
    Public WithEvents Eingabe_Erste As System.Windows.Forms.Button
    Public WithEvents Vokabel_loeschen As System.Windows.Forms.Button
    Public WithEvents Eingabe_Vor As System.Windows.Forms.Button
    Public WithEvents Eingabe_Zurück As System.Windows.Forms.Button
    Public WithEvents lblInfo As System.Windows.Forms.Label
    Public WithEvents ModusImageListTall As System.Windows.Forms.ImageList
#End Region
End Class
