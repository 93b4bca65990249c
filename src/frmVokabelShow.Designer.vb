<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVokabelShow
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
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
	Public WithEvents Fortschritt As System.Windows.Forms.ProgressBar
	Public WithEvents VokabelNr As System.Windows.Forms.Label
    Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	Public WithEvents ImageList As System.Windows.Forms.ImageList
	Public WithEvents cmdNext As System.Windows.Forms.Button
	Public WithEvents cmdLast As System.Windows.Forms.Button
	Public WithEvents PlayPause As System.Windows.Forms.Button
	Public WithEvents Beenden As System.Windows.Forms.Button
	Public WithEvents cmdStop As System.Windows.Forms.Button
	Public WithEvents Anzeigereihenfolge As System.Windows.Forms.ComboBox
	Public WithEvents Wiederholen As System.Windows.Forms.CheckBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Label As System.Windows.Forms.Label
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Steuerung As System.Windows.Forms.GroupBox
    Public WithEvents TimerVar As System.Windows.Forms.Timer
	Public WithEvents AnmerkungsText As System.Windows.Forms.Label
	Public WithEvents Vokabeltext1 As System.Windows.Forms.Label
	Public WithEvents Vokabeltext2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVokabelShow))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frmInfo = New System.Windows.Forms.GroupBox()
        Me.imgStatus = New System.Windows.Forms.PictureBox()
        Me.imgShow = New System.Windows.Forms.PictureBox()
        Me.Fortschritt = New System.Windows.Forms.ProgressBar()
        Me.VokabelNr = New System.Windows.Forms.Label()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdLast = New System.Windows.Forms.Button()
        Me.PlayPause = New System.Windows.Forms.Button()
        Me.Beenden = New System.Windows.Forms.Button()
        Me.cmdStop = New System.Windows.Forms.Button()
        Me.Steuerung = New System.Windows.Forms.GroupBox()
        Me.lblSekunden = New System.Windows.Forms.Label()
        Me.SecondsPerWord = New System.Windows.Forms.NumericUpDown()
        Me.Anzeigereihenfolge = New System.Windows.Forms.ComboBox()
        Me.Wiederholen = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Label = New System.Windows.Forms.Label()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.TimerVar = New System.Windows.Forms.Timer(Me.components)
        Me.AnmerkungsText = New System.Windows.Forms.Label()
        Me.Vokabeltext1 = New System.Windows.Forms.Label()
        Me.Vokabeltext2 = New System.Windows.Forms.Label()
        Me.frmInfo.SuspendLayout()
        CType(Me.imgStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Steuerung.SuspendLayout()
        CType(Me.SecondsPerWord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmInfo
        '
        Me.frmInfo.BackColor = System.Drawing.Color.White
        Me.frmInfo.Controls.Add(Me.imgStatus)
        Me.frmInfo.Controls.Add(Me.imgShow)
        Me.frmInfo.Controls.Add(Me.Fortschritt)
        Me.frmInfo.Controls.Add(Me.VokabelNr)
        Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfo.Name = "frmInfo"
        Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfo.Size = New System.Drawing.Size(593, 59)
        Me.frmInfo.TabIndex = 9
        Me.frmInfo.TabStop = False
        '
        'imgStatus
        '
        Me.imgStatus.Image = CType(resources.GetObject("imgStatus.Image"), System.Drawing.Image)
        Me.imgStatus.Location = New System.Drawing.Point(32, 28)
        Me.imgStatus.Name = "imgStatus"
        Me.imgStatus.Size = New System.Drawing.Size(16, 16)
        Me.imgStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgStatus.TabIndex = 15
        Me.imgStatus.TabStop = False
        '
        'imgShow
        '
        Me.imgShow.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgShow.Image = CType(resources.GetObject("imgShow.Image"), System.Drawing.Image)
        Me.imgShow.Location = New System.Drawing.Point(24, 21)
        Me.imgShow.Name = "imgShow"
        Me.imgShow.Size = New System.Drawing.Size(32, 32)
        Me.imgShow.TabIndex = 17
        Me.imgShow.TabStop = False
        '
        'Fortschritt
        '
        Me.Fortschritt.Location = New System.Drawing.Point(400, 29)
        Me.Fortschritt.Name = "Fortschritt"
        Me.Fortschritt.Size = New System.Drawing.Size(169, 17)
        Me.Fortschritt.TabIndex = 1
        '
        'VokabelNr
        '
        Me.VokabelNr.BackColor = System.Drawing.Color.Transparent
        Me.VokabelNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.VokabelNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VokabelNr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.VokabelNr.Location = New System.Drawing.Point(192, 30)
        Me.VokabelNr.Name = "VokabelNr"
        Me.VokabelNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VokabelNr.Size = New System.Drawing.Size(201, 17)
        Me.VokabelNr.TabIndex = 0
        Me.VokabelNr.Text = "Vokabel X von Y"
        Me.VokabelNr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ImageList.Images.SetKeyName(0, "PlayHS.png")
        Me.ImageList.Images.SetKeyName(1, "PauseHS.png")
        Me.ImageList.Images.SetKeyName(2, "StopHS.png")
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.Location = New System.Drawing.Point(504, 232)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(49, 25)
        Me.cmdNext.TabIndex = 3
        Me.cmdNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdLast
        '
        Me.cmdLast.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLast.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLast.Image = CType(resources.GetObject("cmdLast.Image"), System.Drawing.Image)
        Me.cmdLast.Location = New System.Drawing.Point(448, 232)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLast.Size = New System.Drawing.Size(49, 25)
        Me.cmdLast.TabIndex = 2
        Me.cmdLast.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdLast.UseVisualStyleBackColor = True
        '
        'PlayPause
        '
        Me.PlayPause.BackColor = System.Drawing.SystemColors.Control
        Me.PlayPause.Cursor = System.Windows.Forms.Cursors.Default
        Me.PlayPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PlayPause.Image = CType(resources.GetObject("PlayPause.Image"), System.Drawing.Image)
        Me.PlayPause.Location = New System.Drawing.Point(448, 200)
        Me.PlayPause.Name = "PlayPause"
        Me.PlayPause.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PlayPause.Size = New System.Drawing.Size(49, 25)
        Me.PlayPause.TabIndex = 0
        Me.PlayPause.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PlayPause.UseVisualStyleBackColor = True
        '
        'Beenden
        '
        Me.Beenden.BackColor = System.Drawing.SystemColors.Control
        Me.Beenden.Cursor = System.Windows.Forms.Cursors.Default
        Me.Beenden.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Beenden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Beenden.Location = New System.Drawing.Point(448, 264)
        Me.Beenden.Name = "Beenden"
        Me.Beenden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beenden.Size = New System.Drawing.Size(105, 25)
        Me.Beenden.TabIndex = 4
        Me.Beenden.Text = "&Beenden"
        Me.Beenden.UseVisualStyleBackColor = True
        '
        'cmdStop
        '
        Me.cmdStop.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStop.Image = CType(resources.GetObject("cmdStop.Image"), System.Drawing.Image)
        Me.cmdStop.Location = New System.Drawing.Point(504, 200)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStop.Size = New System.Drawing.Size(49, 25)
        Me.cmdStop.TabIndex = 1
        Me.cmdStop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdStop.UseVisualStyleBackColor = True
        '
        'Steuerung
        '
        Me.Steuerung.Controls.Add(Me.lblSekunden)
        Me.Steuerung.Controls.Add(Me.SecondsPerWord)
        Me.Steuerung.Controls.Add(Me.Anzeigereihenfolge)
        Me.Steuerung.Controls.Add(Me.Wiederholen)
        Me.Steuerung.Controls.Add(Me.Label4)
        Me.Steuerung.Controls.Add(Me.Image1)
        Me.Steuerung.Controls.Add(Me.Label)
        Me.Steuerung.Controls.Add(Me.Image2)
        Me.Steuerung.Location = New System.Drawing.Point(8, 192)
        Me.Steuerung.Name = "Steuerung"
        Me.Steuerung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Steuerung.Size = New System.Drawing.Size(433, 97)
        Me.Steuerung.TabIndex = 8
        Me.Steuerung.TabStop = False
        Me.Steuerung.Text = "Anzeigeoptionen"
        '
        'lblSekunden
        '
        Me.lblSekunden.BackColor = System.Drawing.SystemColors.Control
        Me.lblSekunden.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSekunden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSekunden.Location = New System.Drawing.Point(179, 49)
        Me.lblSekunden.Name = "lblSekunden"
        Me.lblSekunden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSekunden.Size = New System.Drawing.Size(89, 17)
        Me.lblSekunden.TabIndex = 4
        Me.lblSekunden.Text = "Sekunden"
        '
        'SecondsPerWord
        '
        Me.SecondsPerWord.Location = New System.Drawing.Point(117, 46)
        Me.SecondsPerWord.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.SecondsPerWord.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SecondsPerWord.Name = "SecondsPerWord"
        Me.SecondsPerWord.Size = New System.Drawing.Size(56, 20)
        Me.SecondsPerWord.TabIndex = 3
        Me.SecondsPerWord.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Anzeigereihenfolge
        '
        Me.Anzeigereihenfolge.BackColor = System.Drawing.SystemColors.Window
        Me.Anzeigereihenfolge.Cursor = System.Windows.Forms.Cursors.Default
        Me.Anzeigereihenfolge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Anzeigereihenfolge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Anzeigereihenfolge.Items.AddRange(New Object() {"Fremdsprache, Heimatspr.", "Heimatsprache, Fremdspr.", "Zufällig"})
        Me.Anzeigereihenfolge.Location = New System.Drawing.Point(117, 16)
        Me.Anzeigereihenfolge.Name = "Anzeigereihenfolge"
        Me.Anzeigereihenfolge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Anzeigereihenfolge.Size = New System.Drawing.Size(153, 21)
        Me.Anzeigereihenfolge.TabIndex = 1
        '
        'Wiederholen
        '
        Me.Wiederholen.BackColor = System.Drawing.SystemColors.Control
        Me.Wiederholen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wiederholen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Wiederholen.Location = New System.Drawing.Point(11, 72)
        Me.Wiederholen.Name = "Wiederholen"
        Me.Wiederholen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wiederholen.Size = New System.Drawing.Size(209, 21)
        Me.Wiederholen.TabIndex = 5
        Me.Wiederholen.Text = "Wiedergabe automatisch wiederholen"
        Me.Wiederholen.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(89, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Zeit pro Vokabel:"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(365, 40)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 12
        Me.Image1.TabStop = False
        '
        'Label
        '
        Me.Label.BackColor = System.Drawing.SystemColors.Control
        Me.Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.Location = New System.Drawing.Point(8, 19)
        Me.Label.Name = "Label"
        Me.Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label.Size = New System.Drawing.Size(105, 17)
        Me.Label.TabIndex = 0
        Me.Label.Text = "Anzeigereihenfolge:"
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(344, 32)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 13
        Me.Image2.TabStop = False
        '
        'TimerVar
        '
        Me.TimerVar.Enabled = True
        Me.TimerVar.Interval = 5000
        '
        'AnmerkungsText
        '
        Me.AnmerkungsText.BackColor = System.Drawing.SystemColors.Control
        Me.AnmerkungsText.Cursor = System.Windows.Forms.Cursors.Default
        Me.AnmerkungsText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnmerkungsText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnmerkungsText.Location = New System.Drawing.Point(8, 152)
        Me.AnmerkungsText.Name = "AnmerkungsText"
        Me.AnmerkungsText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnmerkungsText.Size = New System.Drawing.Size(537, 41)
        Me.AnmerkungsText.TabIndex = 7
        Me.AnmerkungsText.Text = "AnmerkungsText"
        Me.AnmerkungsText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vokabeltext1
        '
        Me.Vokabeltext1.BackColor = System.Drawing.SystemColors.Control
        Me.Vokabeltext1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vokabeltext1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vokabeltext1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vokabeltext1.Location = New System.Drawing.Point(8, 56)
        Me.Vokabeltext1.Name = "Vokabeltext1"
        Me.Vokabeltext1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vokabeltext1.Size = New System.Drawing.Size(537, 49)
        Me.Vokabeltext1.TabIndex = 5
        Me.Vokabeltext1.Text = "Vokabeltext1"
        Me.Vokabeltext1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vokabeltext2
        '
        Me.Vokabeltext2.BackColor = System.Drawing.SystemColors.Control
        Me.Vokabeltext2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vokabeltext2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vokabeltext2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vokabeltext2.Location = New System.Drawing.Point(8, 104)
        Me.Vokabeltext2.Name = "Vokabeltext2"
        Me.Vokabeltext2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vokabeltext2.Size = New System.Drawing.Size(537, 49)
        Me.Vokabeltext2.TabIndex = 6
        Me.Vokabeltext2.Text = "Vokabeltext2"
        Me.Vokabeltext2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmVokabelShow
        '
        Me.AcceptButton = Me.PlayPause
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Beenden
        Me.ClientSize = New System.Drawing.Size(560, 297)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdLast)
        Me.Controls.Add(Me.PlayPause)
        Me.Controls.Add(Me.Beenden)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.Steuerung)
        Me.Controls.Add(Me.AnmerkungsText)
        Me.Controls.Add(Me.Vokabeltext1)
        Me.Controls.Add(Me.Vokabeltext2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVokabelShow"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vokabel Show"
        Me.frmInfo.ResumeLayout(False)
        CType(Me.imgStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Steuerung.ResumeLayout(False)
        CType(Me.SecondsPerWord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SecondsPerWord As System.Windows.Forms.NumericUpDown
    Public WithEvents lblSekunden As System.Windows.Forms.Label
    Public WithEvents imgShow As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus As System.Windows.Forms.PictureBox
#End Region
End Class
