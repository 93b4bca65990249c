<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgrammInfo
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
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Line As System.Windows.Forms.Label
    Public WithEvents lblDisclaimer As System.Windows.Forms.Label
    Public WithEvents Beschreibung3 As System.Windows.Forms.Label
    Public WithEvents Beschreibung4 As System.Windows.Forms.Label
    Public WithEvents Bottom_Renamed As System.Windows.Forms.Panel
    Public WithEvents Linie2 As System.Windows.Forms.Label
    Public WithEvents Linie1 As System.Windows.Forms.Label
    Public WithEvents _Shape_0 As System.Windows.Forms.Label
    Public WithEvents _Shape_1 As System.Windows.Forms.Label
    Public WithEvents _Shape_2 As System.Windows.Forms.Label
    Public WithEvents _Shape_3 As System.Windows.Forms.Label
    Public WithEvents _Shape_4 As System.Windows.Forms.Label
    Public WithEvents _Shape_5 As System.Windows.Forms.Label
    Public WithEvents _Shape_6 As System.Windows.Forms.Label
    Public WithEvents lblBuild As System.Windows.Forms.Label
    Public WithEvents lblHomepageInfo As System.Windows.Forms.Label
    Public WithEvents lblDescription As System.Windows.Forms.Label
    Public WithEvents ProgrammInfo As System.Windows.Forms.Label
    Public WithEvents Beschreibung2 As System.Windows.Forms.Label
    Public WithEvents lblTitle As System.Windows.Forms.Label
    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents Beschreibung1 As System.Windows.Forms.Label
    Public WithEvents ProgrammAusführung As System.Windows.Forms.Label
    Public WithEvents Shape As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bottom_Renamed = New System.Windows.Forms.Panel
        Me.linkEmail = New System.Windows.Forms.LinkLabel
        Me.linkURL = New System.Windows.Forms.LinkLabel
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Line = New System.Windows.Forms.Label
        Me.lblDisclaimer = New System.Windows.Forms.Label
        Me.Beschreibung3 = New System.Windows.Forms.Label
        Me.Beschreibung4 = New System.Windows.Forms.Label
        Me.Linie2 = New System.Windows.Forms.Label
        Me.Linie1 = New System.Windows.Forms.Label
        Me._Shape_0 = New System.Windows.Forms.Label
        Me._Shape_1 = New System.Windows.Forms.Label
        Me._Shape_2 = New System.Windows.Forms.Label
        Me._Shape_3 = New System.Windows.Forms.Label
        Me._Shape_4 = New System.Windows.Forms.Label
        Me._Shape_5 = New System.Windows.Forms.Label
        Me._Shape_6 = New System.Windows.Forms.Label
        Me.lblBuild = New System.Windows.Forms.Label
        Me.lblHomepageInfo = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.ProgrammInfo = New System.Windows.Forms.Label
        Me.Beschreibung2 = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Beschreibung1 = New System.Windows.Forms.Label
        Me.ProgrammAusführung = New System.Windows.Forms.Label
        Me.Shape = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Bottom_Renamed.SuspendLayout()
        CType(Me.Shape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bottom_Renamed
        '
        Me.Bottom_Renamed.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bottom_Renamed.Controls.Add(Me.linkEmail)
        Me.Bottom_Renamed.Controls.Add(Me.linkURL)
        Me.Bottom_Renamed.Controls.Add(Me.cmdOK)
        Me.Bottom_Renamed.Controls.Add(Me.Line)
        Me.Bottom_Renamed.Controls.Add(Me.lblDisclaimer)
        Me.Bottom_Renamed.Controls.Add(Me.Beschreibung3)
        Me.Bottom_Renamed.Controls.Add(Me.Beschreibung4)
        Me.Bottom_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Bottom_Renamed.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bottom_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Bottom_Renamed.Location = New System.Drawing.Point(0, 224)
        Me.Bottom_Renamed.Name = "Bottom_Renamed"
        Me.Bottom_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Bottom_Renamed.Size = New System.Drawing.Size(364, 65)
        Me.Bottom_Renamed.TabIndex = 0
        Me.Bottom_Renamed.TabStop = True
        '
        'linkEmail
        '
        Me.linkEmail.AutoSize = True
        Me.linkEmail.Location = New System.Drawing.Point(48, 44)
        Me.linkEmail.Name = "linkEmail"
        Me.linkEmail.Size = New System.Drawing.Size(32, 13)
        Me.linkEmail.TabIndex = 7
        Me.linkEmail.TabStop = True
        Me.linkEmail.Text = "Email"
        '
        'linkURL
        '
        Me.linkURL.AutoSize = True
        Me.linkURL.Location = New System.Drawing.Point(48, 27)
        Me.linkURL.Name = "linkURL"
        Me.linkURL.Size = New System.Drawing.Size(29, 13)
        Me.linkURL.TabIndex = 5
        Me.linkURL.TabStop = True
        Me.linkURL.Text = "URL"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(269, 36)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(92, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line.Location = New System.Drawing.Point(0, 0)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(376, 1)
        Me.Line.TabIndex = 2
        '
        'lblDisclaimer
        '
        Me.lblDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.lblDisclaimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisclaimer.ForeColor = System.Drawing.Color.Black
        Me.lblDisclaimer.Location = New System.Drawing.Point(8, 8)
        Me.lblDisclaimer.Name = "lblDisclaimer"
        Me.lblDisclaimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisclaimer.Size = New System.Drawing.Size(249, 13)
        Me.lblDisclaimer.TabIndex = 3
        Me.lblDisclaimer.Text = "CopyrightText"
        '
        'Beschreibung3
        '
        Me.Beschreibung3.BackColor = System.Drawing.Color.Transparent
        Me.Beschreibung3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Beschreibung3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Beschreibung3.Location = New System.Drawing.Point(8, 27)
        Me.Beschreibung3.Name = "Beschreibung3"
        Me.Beschreibung3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beschreibung3.Size = New System.Drawing.Size(49, 17)
        Me.Beschreibung3.TabIndex = 4
        Me.Beschreibung3.Text = "URL:"
        '
        'Beschreibung4
        '
        Me.Beschreibung4.BackColor = System.Drawing.Color.Transparent
        Me.Beschreibung4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Beschreibung4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Beschreibung4.Location = New System.Drawing.Point(8, 44)
        Me.Beschreibung4.Name = "Beschreibung4"
        Me.Beschreibung4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beschreibung4.Size = New System.Drawing.Size(49, 17)
        Me.Beschreibung4.TabIndex = 6
        Me.Beschreibung4.Text = "Email:"
        '
        'Linie2
        '
        Me.Linie2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Linie2.Location = New System.Drawing.Point(8, 0)
        Me.Linie2.Name = "Linie2"
        Me.Linie2.Size = New System.Drawing.Size(2, 225)
        Me.Linie2.TabIndex = 2
        '
        'Linie1
        '
        Me.Linie1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Linie1.Location = New System.Drawing.Point(0, 0)
        Me.Linie1.Name = "Linie1"
        Me.Linie1.Size = New System.Drawing.Size(4, 225)
        Me.Linie1.TabIndex = 1
        '
        '_Shape_0
        '
        Me._Shape_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Shape_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape.SetIndex(Me._Shape_0, CType(0, Short))
        Me._Shape_0.Location = New System.Drawing.Point(251, 8)
        Me._Shape_0.Name = "_Shape_0"
        Me._Shape_0.Size = New System.Drawing.Size(9, 9)
        Me._Shape_0.TabIndex = 12
        '
        '_Shape_1
        '
        Me._Shape_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Shape_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape.SetIndex(Me._Shape_1, CType(1, Short))
        Me._Shape_1.Location = New System.Drawing.Point(267, 8)
        Me._Shape_1.Name = "_Shape_1"
        Me._Shape_1.Size = New System.Drawing.Size(9, 9)
        Me._Shape_1.TabIndex = 13
        '
        '_Shape_2
        '
        Me._Shape_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Shape_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape.SetIndex(Me._Shape_2, CType(2, Short))
        Me._Shape_2.Location = New System.Drawing.Point(283, 8)
        Me._Shape_2.Name = "_Shape_2"
        Me._Shape_2.Size = New System.Drawing.Size(9, 9)
        Me._Shape_2.TabIndex = 14
        '
        '_Shape_3
        '
        Me._Shape_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Shape_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape.SetIndex(Me._Shape_3, CType(3, Short))
        Me._Shape_3.Location = New System.Drawing.Point(299, 8)
        Me._Shape_3.Name = "_Shape_3"
        Me._Shape_3.Size = New System.Drawing.Size(9, 9)
        Me._Shape_3.TabIndex = 15
        '
        '_Shape_4
        '
        Me._Shape_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Shape_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape.SetIndex(Me._Shape_4, CType(4, Short))
        Me._Shape_4.Location = New System.Drawing.Point(315, 8)
        Me._Shape_4.Name = "_Shape_4"
        Me._Shape_4.Size = New System.Drawing.Size(9, 9)
        Me._Shape_4.TabIndex = 16
        '
        '_Shape_5
        '
        Me._Shape_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Shape_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape.SetIndex(Me._Shape_5, CType(5, Short))
        Me._Shape_5.Location = New System.Drawing.Point(331, 8)
        Me._Shape_5.Name = "_Shape_5"
        Me._Shape_5.Size = New System.Drawing.Size(9, 9)
        Me._Shape_5.TabIndex = 17
        '
        '_Shape_6
        '
        Me._Shape_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Shape_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape.SetIndex(Me._Shape_6, CType(6, Short))
        Me._Shape_6.Location = New System.Drawing.Point(347, 8)
        Me._Shape_6.Name = "_Shape_6"
        Me._Shape_6.Size = New System.Drawing.Size(9, 9)
        Me._Shape_6.TabIndex = 18
        '
        'lblBuild
        '
        Me.lblBuild.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBuild.BackColor = System.Drawing.Color.Transparent
        Me.lblBuild.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBuild.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuild.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblBuild.Location = New System.Drawing.Point(251, 22)
        Me.lblBuild.Name = "lblBuild"
        Me.lblBuild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBuild.Size = New System.Drawing.Size(110, 14)
        Me.lblBuild.TabIndex = 19
        Me.lblBuild.Text = "Build XXXXX"
        Me.lblBuild.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHomepageInfo
        '
        Me.lblHomepageInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblHomepageInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHomepageInfo.ForeColor = System.Drawing.Color.Black
        Me.lblHomepageInfo.Location = New System.Drawing.Point(24, 184)
        Me.lblHomepageInfo.Name = "lblHomepageInfo"
        Me.lblHomepageInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHomepageInfo.Size = New System.Drawing.Size(319, 27)
        Me.lblHomepageInfo.TabIndex = 11
        Me.lblHomepageInfo.Text = "HomepageInfo"
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDescription.ForeColor = System.Drawing.Color.Black
        Me.lblDescription.Location = New System.Drawing.Point(24, 72)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDescription.Size = New System.Drawing.Size(319, 59)
        Me.lblDescription.TabIndex = 6
        Me.lblDescription.Text = "HinweisText"
        '
        'ProgrammInfo
        '
        Me.ProgrammInfo.AutoSize = True
        Me.ProgrammInfo.BackColor = System.Drawing.Color.Transparent
        Me.ProgrammInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProgrammInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProgrammInfo.Location = New System.Drawing.Point(136, 160)
        Me.ProgrammInfo.Name = "ProgrammInfo"
        Me.ProgrammInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProgrammInfo.Size = New System.Drawing.Size(86, 13)
        Me.ProgrammInfo.TabIndex = 10
        Me.ProgrammInfo.Text = "<UNBEKANNT>"
        '
        'Beschreibung2
        '
        Me.Beschreibung2.BackColor = System.Drawing.Color.Transparent
        Me.Beschreibung2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Beschreibung2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Beschreibung2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Beschreibung2.Location = New System.Drawing.Point(24, 160)
        Me.Beschreibung2.Name = "Beschreibung2"
        Me.Beschreibung2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beschreibung2.Size = New System.Drawing.Size(114, 17)
        Me.Beschreibung2.TabIndex = 9
        Me.Beschreibung2.Text = "Lizenziert für"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(32, 29)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTitle.Size = New System.Drawing.Size(143, 24)
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = "Vokabeltrainer"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(48, 50)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(70, 14)
        Me.lblVersion.TabIndex = 5
        Me.lblVersion.Text = "Version X.Xx"
        '
        'Beschreibung1
        '
        Me.Beschreibung1.BackColor = System.Drawing.Color.Transparent
        Me.Beschreibung1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Beschreibung1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Beschreibung1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Beschreibung1.Location = New System.Drawing.Point(24, 136)
        Me.Beschreibung1.Name = "Beschreibung1"
        Me.Beschreibung1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beschreibung1.Size = New System.Drawing.Size(114, 17)
        Me.Beschreibung1.TabIndex = 7
        Me.Beschreibung1.Text = "Programmausgabe"
        '
        'ProgrammAusführung
        '
        Me.ProgrammAusführung.AutoSize = True
        Me.ProgrammAusführung.BackColor = System.Drawing.Color.Transparent
        Me.ProgrammAusführung.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProgrammAusführung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProgrammAusführung.Location = New System.Drawing.Point(136, 136)
        Me.ProgrammAusführung.Name = "ProgrammAusführung"
        Me.ProgrammAusführung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProgrammAusführung.Size = New System.Drawing.Size(86, 13)
        Me.ProgrammAusführung.TabIndex = 8
        Me.ProgrammAusführung.Text = "<UNBEKANNT>"
        '
        'frmProgrammInfo
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(364, 289)
        Me.ControlBox = False
        Me.Controls.Add(Me.Bottom_Renamed)
        Me.Controls.Add(Me.Linie2)
        Me.Controls.Add(Me.Linie1)
        Me.Controls.Add(Me._Shape_0)
        Me.Controls.Add(Me._Shape_1)
        Me.Controls.Add(Me._Shape_2)
        Me.Controls.Add(Me._Shape_3)
        Me.Controls.Add(Me._Shape_4)
        Me.Controls.Add(Me._Shape_5)
        Me.Controls.Add(Me._Shape_6)
        Me.Controls.Add(Me.lblBuild)
        Me.Controls.Add(Me.lblHomepageInfo)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.ProgrammInfo)
        Me.Controls.Add(Me.Beschreibung2)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.Beschreibung1)
        Me.Controls.Add(Me.ProgrammAusführung)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(154, 108)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProgrammInfo"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Bottom_Renamed.ResumeLayout(False)
        Me.Bottom_Renamed.PerformLayout()
        CType(Me.Shape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents linkEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents linkURL As System.Windows.Forms.LinkLabel
#End Region
End Class
