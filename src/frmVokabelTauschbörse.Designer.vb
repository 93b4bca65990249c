<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVokabelTauschbörse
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
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdDownload As System.Windows.Forms.Button
	Public WithEvents lblHinweis As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVokabelTauschbörse))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.frmInfo = New System.Windows.Forms.GroupBox()
        Me.imgIcon = New System.Windows.Forms.PictureBox()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdDownload = New System.Windows.Forms.Button()
        Me.lblHinweis = New System.Windows.Forms.Label()
        Me.bkgWorker = New System.ComponentModel.BackgroundWorker()
        Me.DownloadTree = New System.Windows.Forms.TreeView()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmInfo.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picLoading
        '
        Me.picLoading.BackColor = System.Drawing.Color.Transparent
        Me.picLoading.Image = CType(resources.GetObject("picLoading.Image"), System.Drawing.Image)
        Me.picLoading.Location = New System.Drawing.Point(380, 60)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(45, 11)
        Me.picLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLoading.TabIndex = 12
        Me.picLoading.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picLoading, "Lade...")
        Me.picLoading.Visible = False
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
        Me.frmInfo.Size = New System.Drawing.Size(473, 59)
        Me.frmInfo.TabIndex = 4
        Me.frmInfo.TabStop = False
        '
        'imgIcon
        '
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(419, 21)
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
        Me.lblInfo.Size = New System.Drawing.Size(381, 17)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Hier finden Sie Vokabeln anderer Nutzer zum Download"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(338, 296)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(97, 25)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdDownload
        '
        Me.cmdDownload.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDownload.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDownload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDownload.Location = New System.Drawing.Point(235, 296)
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDownload.Size = New System.Drawing.Size(97, 25)
        Me.cmdDownload.TabIndex = 1
        Me.cmdDownload.Text = "&Download"
        Me.cmdDownload.UseVisualStyleBackColor = True
        '
        'lblHinweis
        '
        Me.lblHinweis.BackColor = System.Drawing.SystemColors.Control
        Me.lblHinweis.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHinweis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHinweis.Location = New System.Drawing.Point(5, 296)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHinweis.Size = New System.Drawing.Size(218, 33)
        Me.lblHinweis.TabIndex = 3
        Me.lblHinweis.Text = "Sie müssen mit dem Internet verbunden sein, um die Tauschbörse nutzen zu können."
        '
        'bkgWorker
        '
        Me.bkgWorker.WorkerReportsProgress = True
        Me.bkgWorker.WorkerSupportsCancellation = True
        '
        'DownloadTree
        '
        Me.DownloadTree.Indent = 17
        Me.DownloadTree.ItemHeight = 18
        Me.DownloadTree.Location = New System.Drawing.Point(8, 50)
        Me.DownloadTree.Name = "DownloadTree"
        Me.DownloadTree.ShowNodeToolTips = True
        Me.DownloadTree.Size = New System.Drawing.Size(425, 240)
        Me.DownloadTree.StateImageList = Me.imgList
        Me.DownloadTree.TabIndex = 0
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.White
        Me.imgList.Images.SetKeyName(0, "OrdnerZu.png")
        Me.imgList.Images.SetKeyName(1, "OrdnerOffen.png")
        Me.imgList.Images.SetKeyName(2, "")
        Me.imgList.Images.SetKeyName(3, "")
        Me.imgList.Images.SetKeyName(4, "")
        '
        'frmVokabelTauschbörse
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(441, 327)
        Me.Controls.Add(Me.picLoading)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdDownload)
        Me.Controls.Add(Me.lblHinweis)
        Me.Controls.Add(Me.DownloadTree)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVokabelTauschbörse"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vokabel-Tauschbörse"
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmInfo.ResumeLayout(False)
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
    Friend WithEvents bkgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents DownloadTree As System.Windows.Forms.TreeView
    Public WithEvents imgList As System.Windows.Forms.ImageList
#End Region
End Class
