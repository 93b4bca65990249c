<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTip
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
    Public WithEvents cmdPrevTip As System.Windows.Forms.Button
    Public WithEvents chkLoadTipsAtStartup As System.Windows.Forms.CheckBox
    Public WithEvents cmdNextTip As System.Windows.Forms.Button
    Public WithEvents lblHeader As System.Windows.Forms.Label
    Public WithEvents lblTipText As System.Windows.Forms.Label
    Public WithEvents FrameBox As System.Windows.Forms.Panel
    Public WithEvents cmdOK As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTip))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdPrevTip = New System.Windows.Forms.Button()
        Me.cmdNextTip = New System.Windows.Forms.Button()
        Me.chkLoadTipsAtStartup = New System.Windows.Forms.CheckBox()
        Me.FrameBox = New System.Windows.Forms.Panel()
        Me.lblTipNr = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblTipText = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.frmInfo = New System.Windows.Forms.GroupBox()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.imgIcon = New System.Windows.Forms.PictureBox()
        Me.FrameBox.SuspendLayout()
        Me.frmInfo.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdPrevTip
        '
        Me.cmdPrevTip.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrevTip.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrevTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrevTip.Image = CType(resources.GetObject("cmdPrevTip.Image"), System.Drawing.Image)
        Me.cmdPrevTip.Location = New System.Drawing.Point(292, 81)
        Me.cmdPrevTip.Name = "cmdPrevTip"
        Me.cmdPrevTip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrevTip.Size = New System.Drawing.Size(42, 25)
        Me.cmdPrevTip.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmdPrevTip, "Vorheriger Tip")
        Me.cmdPrevTip.UseVisualStyleBackColor = True
        '
        'cmdNextTip
        '
        Me.cmdNextTip.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNextTip.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNextTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNextTip.Image = CType(resources.GetObject("cmdNextTip.Image"), System.Drawing.Image)
        Me.cmdNextTip.Location = New System.Drawing.Point(339, 81)
        Me.cmdNextTip.Name = "cmdNextTip"
        Me.cmdNextTip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNextTip.Size = New System.Drawing.Size(42, 25)
        Me.cmdNextTip.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cmdNextTip, "Nächster Tip")
        Me.cmdNextTip.UseVisualStyleBackColor = True
        '
        'chkLoadTipsAtStartup
        '
        Me.chkLoadTipsAtStartup.AutoSize = True
        Me.chkLoadTipsAtStartup.BackColor = System.Drawing.SystemColors.Control
        Me.chkLoadTipsAtStartup.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLoadTipsAtStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLoadTipsAtStartup.Location = New System.Drawing.Point(12, 237)
        Me.chkLoadTipsAtStartup.Name = "chkLoadTipsAtStartup"
        Me.chkLoadTipsAtStartup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLoadTipsAtStartup.Size = New System.Drawing.Size(165, 17)
        Me.chkLoadTipsAtStartup.TabIndex = 1
        Me.chkLoadTipsAtStartup.Text = "Tips bei jedem Start &anzeigen"
        Me.chkLoadTipsAtStartup.UseVisualStyleBackColor = True
        '
        'FrameBox
        '
        Me.FrameBox.BackColor = System.Drawing.Color.White
        Me.FrameBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FrameBox.Controls.Add(Me.lblTipNr)
        Me.FrameBox.Controls.Add(Me.lblHeader)
        Me.FrameBox.Controls.Add(Me.lblTipText)
        Me.FrameBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrameBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrameBox.Location = New System.Drawing.Point(7, 50)
        Me.FrameBox.Name = "FrameBox"
        Me.FrameBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameBox.Size = New System.Drawing.Size(279, 181)
        Me.FrameBox.TabIndex = 0
        Me.FrameBox.TabStop = True
        '
        'lblTipNr
        '
        Me.lblTipNr.BackColor = System.Drawing.Color.White
        Me.lblTipNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTipNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipNr.ForeColor = System.Drawing.Color.Gray
        Me.lblTipNr.Location = New System.Drawing.Point(194, 10)
        Me.lblTipNr.Name = "lblTipNr"
        Me.lblTipNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTipNr.Size = New System.Drawing.Size(74, 17)
        Me.lblTipNr.TabIndex = 1
        Me.lblTipNr.Text = "X von Y"
        Me.lblTipNr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.White
        Me.lblHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Navy
        Me.lblHeader.Location = New System.Drawing.Point(8, 10)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHeader.Size = New System.Drawing.Size(180, 17)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Wussten Sie schon..."
        '
        'lblTipText
        '
        Me.lblTipText.BackColor = System.Drawing.Color.White
        Me.lblTipText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTipText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipText.Location = New System.Drawing.Point(8, 35)
        Me.lblTipText.Name = "lblTipText"
        Me.lblTipText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTipText.Size = New System.Drawing.Size(260, 135)
        Me.lblTipText.TabIndex = 2
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(291, 50)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(90, 25)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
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
        Me.frmInfo.Size = New System.Drawing.Size(409, 59)
        Me.frmInfo.TabIndex = 5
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
        Me.lblInfo.Size = New System.Drawing.Size(327, 17)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Hier finden Sie Tips und Tricks zum ObneZo"
        '
        'imgIcon
        '
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(365, 21)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(32, 32)
        Me.imgIcon.TabIndex = 1
        Me.imgIcon.TabStop = False
        '
        'frmTip
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(387, 259)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.cmdPrevTip)
        Me.Controls.Add(Me.chkLoadTipsAtStartup)
        Me.Controls.Add(Me.cmdNextTip)
        Me.Controls.Add(Me.FrameBox)
        Me.Controls.Add(Me.cmdOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(157, 159)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTip"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tips und Tricks"
        Me.FrameBox.ResumeLayout(False)
        Me.frmInfo.ResumeLayout(False)
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents frmInfo As System.Windows.Forms.GroupBox
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
    Public WithEvents lblInfo As System.Windows.Forms.Label
    Public WithEvents lblTipNr As System.Windows.Forms.Label
#End Region
End Class
