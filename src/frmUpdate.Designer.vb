<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents txtUVerbesserungen As System.Windows.Forms.TextBox
    Public WithEvents txtUUrl As System.Windows.Forms.TextBox
    Public WithEvents lbl6 As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents lblAktVersion As System.Windows.Forms.Label
    Public WithEvents TrennLinie As System.Windows.Forms.Label
    Public WithEvents lbl1 As System.Windows.Forms.Label
    Public WithEvents lblUVersion As System.Windows.Forms.Label
    Public WithEvents lbl3 As System.Windows.Forms.Label
    Public WithEvents lblUDate As System.Windows.Forms.Label
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents lbl5 As System.Windows.Forms.Label
    Public WithEvents lblUSize As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents imgAktuell As System.Windows.Forms.PictureBox
    Public WithEvents lblInfoText As System.Windows.Forms.Label
    Public WithEvents frmInfo As System.Windows.Forms.GroupBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdUpdate As System.Windows.Forms.Button
    Public WithEvents lblHinweis As System.Windows.Forms.Label
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtUVerbesserungen = New System.Windows.Forms.TextBox()
        Me.txtUUrl = New System.Windows.Forms.TextBox()
        Me.lblAktVersion = New System.Windows.Forms.Label()
        Me.lblUVersion = New System.Windows.Forms.Label()
        Me.lblUDate = New System.Windows.Forms.Label()
        Me.lblUSize = New System.Windows.Forms.Label()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.TrennLinie = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.frmInfo = New System.Windows.Forms.GroupBox()
        Me.imgAktuell = New System.Windows.Forms.PictureBox()
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.lblHinweis = New System.Windows.Forms.Label()
        Me.bkgWorker = New System.ComponentModel.BackgroundWorker()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.frmInfo.SuspendLayout()
        CType(Me.imgAktuell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtUVerbesserungen
        '
        Me.txtUVerbesserungen.AcceptsReturn = True
        Me.txtUVerbesserungen.BackColor = System.Drawing.Color.White
        Me.txtUVerbesserungen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUVerbesserungen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUVerbesserungen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUVerbesserungen.Location = New System.Drawing.Point(120, 136)
        Me.txtUVerbesserungen.MaxLength = 0
        Me.txtUVerbesserungen.Multiline = True
        Me.txtUVerbesserungen.Name = "txtUVerbesserungen"
        Me.txtUVerbesserungen.ReadOnly = True
        Me.txtUVerbesserungen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUVerbesserungen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUVerbesserungen.Size = New System.Drawing.Size(289, 67)
        Me.txtUVerbesserungen.TabIndex = 12
        Me.txtUVerbesserungen.Text = "Changes"
        Me.ToolTip1.SetToolTip(Me.txtUVerbesserungen, "Verbesserungen in der aktuellen Version")
        '
        'txtUUrl
        '
        Me.txtUUrl.AcceptsReturn = True
        Me.txtUUrl.BackColor = System.Drawing.Color.White
        Me.txtUUrl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUUrl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUUrl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUUrl.Location = New System.Drawing.Point(120, 88)
        Me.txtUUrl.MaxLength = 0
        Me.txtUUrl.Name = "txtUUrl"
        Me.txtUUrl.ReadOnly = True
        Me.txtUUrl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUUrl.Size = New System.Drawing.Size(289, 13)
        Me.txtUUrl.TabIndex = 8
        Me.txtUUrl.Text = "URL"
        Me.ToolTip1.SetToolTip(Me.txtUUrl, "Download-URL der aktuellen Version")
        '
        'lblAktVersion
        '
        Me.lblAktVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblAktVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAktVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAktVersion.Location = New System.Drawing.Point(117, 8)
        Me.lblAktVersion.Name = "lblAktVersion"
        Me.lblAktVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAktVersion.Size = New System.Drawing.Size(247, 17)
        Me.lblAktVersion.TabIndex = 1
        Me.lblAktVersion.Text = "X.xx"
        Me.ToolTip1.SetToolTip(Me.lblAktVersion, "Ihre Version")
        '
        'lblUVersion
        '
        Me.lblUVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblUVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUVersion.Location = New System.Drawing.Point(117, 40)
        Me.lblUVersion.Name = "lblUVersion"
        Me.lblUVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUVersion.Size = New System.Drawing.Size(289, 17)
        Me.lblUVersion.TabIndex = 4
        Me.lblUVersion.Text = "X.xx"
        Me.ToolTip1.SetToolTip(Me.lblUVersion, "Aktuelle Version")
        '
        'lblUDate
        '
        Me.lblUDate.BackColor = System.Drawing.Color.Transparent
        Me.lblUDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUDate.Location = New System.Drawing.Point(117, 64)
        Me.lblUDate.Name = "lblUDate"
        Me.lblUDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUDate.Size = New System.Drawing.Size(289, 17)
        Me.lblUDate.TabIndex = 6
        Me.lblUDate.Text = "Date"
        Me.ToolTip1.SetToolTip(Me.lblUDate, "Erscheinungsdatum der aktuellen Version")
        '
        'lblUSize
        '
        Me.lblUSize.BackColor = System.Drawing.Color.Transparent
        Me.lblUSize.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUSize.Location = New System.Drawing.Point(117, 112)
        Me.lblUSize.Name = "lblUSize"
        Me.lblUSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUSize.Size = New System.Drawing.Size(289, 17)
        Me.lblUSize.TabIndex = 10
        Me.lblUSize.Text = "FileSize"
        Me.ToolTip1.SetToolTip(Me.lblUSize, "Dateigröße des Downloads")
        '
        'picLoading
        '
        Me.picLoading.BackColor = System.Drawing.Color.Transparent
        Me.picLoading.Image = CType(resources.GetObject("picLoading.Image"), System.Drawing.Image)
        Me.picLoading.Location = New System.Drawing.Point(368, 10)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(45, 11)
        Me.picLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLoading.TabIndex = 9
        Me.picLoading.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picLoading, "Lade...")
        Me.picLoading.Visible = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.picLoading)
        Me.Picture1.Controls.Add(Me.txtUVerbesserungen)
        Me.Picture1.Controls.Add(Me.txtUUrl)
        Me.Picture1.Controls.Add(Me.lbl6)
        Me.Picture1.Controls.Add(Me.lbl2)
        Me.Picture1.Controls.Add(Me.lblAktVersion)
        Me.Picture1.Controls.Add(Me.TrennLinie)
        Me.Picture1.Controls.Add(Me.lbl1)
        Me.Picture1.Controls.Add(Me.lblUVersion)
        Me.Picture1.Controls.Add(Me.lbl3)
        Me.Picture1.Controls.Add(Me.lblUDate)
        Me.Picture1.Controls.Add(Me.lbl4)
        Me.Picture1.Controls.Add(Me.lbl5)
        Me.Picture1.Controls.Add(Me.lblUSize)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 50)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(425, 217)
        Me.Picture1.TabIndex = 2
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.Color.Transparent
        Me.lbl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl6.Location = New System.Drawing.Point(16, 136)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl6.Size = New System.Drawing.Size(98, 17)
        Me.lbl6.TabIndex = 11
        Me.lbl6.Text = "Verbesserungen:"
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2.Location = New System.Drawing.Point(16, 40)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2.Size = New System.Drawing.Size(98, 17)
        Me.lbl2.TabIndex = 3
        Me.lbl2.Text = "Aktuelle Version:"
        '
        'TrennLinie
        '
        Me.TrennLinie.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TrennLinie.Location = New System.Drawing.Point(8, 31)
        Me.TrennLinie.Name = "TrennLinie"
        Me.TrennLinie.Size = New System.Drawing.Size(408, 1)
        Me.TrennLinie.TabIndex = 2
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1.Location = New System.Drawing.Point(16, 8)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1.Size = New System.Drawing.Size(98, 17)
        Me.lbl1.TabIndex = 0
        Me.lbl1.Text = "Ihre Version:"
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.Color.Transparent
        Me.lbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl3.Location = New System.Drawing.Point(16, 64)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl3.Size = New System.Drawing.Size(98, 17)
        Me.lbl3.TabIndex = 5
        Me.lbl3.Text = "Upload-Datum:"
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.Color.Transparent
        Me.lbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4.Location = New System.Drawing.Point(16, 88)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl4.Size = New System.Drawing.Size(98, 17)
        Me.lbl4.TabIndex = 7
        Me.lbl4.Text = "Download-URL:"
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.Color.Transparent
        Me.lbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl5.Location = New System.Drawing.Point(16, 112)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl5.Size = New System.Drawing.Size(98, 17)
        Me.lbl5.TabIndex = 9
        Me.lbl5.Text = "Dateigröße:"
        '
        'frmInfo
        '
        Me.frmInfo.BackColor = System.Drawing.Color.White
        Me.frmInfo.Controls.Add(Me.imgAktuell)
        Me.frmInfo.Controls.Add(Me.lblInfoText)
        Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfo.Name = "frmInfo"
        Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfo.Size = New System.Drawing.Size(473, 59)
        Me.frmInfo.TabIndex = 4
        Me.frmInfo.TabStop = False
        '
        'imgAktuell
        '
        Me.imgAktuell.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgAktuell.Image = CType(resources.GetObject("imgAktuell.Image"), System.Drawing.Image)
        Me.imgAktuell.Location = New System.Drawing.Point(419, 21)
        Me.imgAktuell.Name = "imgAktuell"
        Me.imgAktuell.Size = New System.Drawing.Size(32, 32)
        Me.imgAktuell.TabIndex = 0
        Me.imgAktuell.TabStop = False
        '
        'lblInfoText
        '
        Me.lblInfoText.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInfoText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblInfoText.Location = New System.Drawing.Point(32, 30)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInfoText.Size = New System.Drawing.Size(377, 17)
        Me.lblInfoText.TabIndex = 0
        Me.lblInfoText.Text = "Prüfe..."
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(338, 273)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(97, 25)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUpdate.Location = New System.Drawing.Point(235, 273)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpdate.Size = New System.Drawing.Size(97, 25)
        Me.cmdUpdate.TabIndex = 0
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'lblHinweis
        '
        Me.lblHinweis.BackColor = System.Drawing.SystemColors.Control
        Me.lblHinweis.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHinweis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHinweis.Location = New System.Drawing.Point(5, 273)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHinweis.Size = New System.Drawing.Size(218, 33)
        Me.lblHinweis.TabIndex = 3
        Me.lblHinweis.Text = "Sie müssen mit dem Internet verbunden sein, um die Aktualität prüfen zu können."
        '
        'bkgWorker
        '
        Me.bkgWorker.WorkerReportsProgress = True
        Me.bkgWorker.WorkerSupportsCancellation = True
        '
        'frmUpdate
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(441, 306)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.lblHinweis)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdate"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aktualität prüfen"
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.frmInfo.ResumeLayout(False)
        CType(Me.imgAktuell, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents bkgWorker As System.ComponentModel.BackgroundWorker
End Class
