Imports Microsoft.VisualBasic.Compatibility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartInfo
	Inherits System.Windows.Forms.Form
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
	Public WithEvents lblWarning As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Bottom_Renamed As System.Windows.Forms.Panel
	Public WithEvents StartTimer As System.Windows.Forms.Timer
	Public WithEvents Linie2 As System.Windows.Forms.Label
	Public WithEvents Linie1 As System.Windows.Forms.Label
	Public WithEvents lblBuild As System.Windows.Forms.Label
	Public WithEvents _Shape_6 As System.Windows.Forms.Label
	Public WithEvents _Shape_5 As System.Windows.Forms.Label
	Public WithEvents _Shape_4 As System.Windows.Forms.Label
	Public WithEvents _Shape_3 As System.Windows.Forms.Label
	Public WithEvents _Shape_2 As System.Windows.Forms.Label
	Public WithEvents _Shape_1 As System.Windows.Forms.Label
	Public WithEvents _Shape_0 As System.Windows.Forms.Label
	Public WithEvents lblCompanyProduct As System.Windows.Forms.Label
	Public WithEvents lblBeschreibung As System.Windows.Forms.Label
	Public WithEvents lblProductName As System.Windows.Forms.Label
	Public WithEvents lblVersion As System.Windows.Forms.Label
	Public WithEvents Action As System.Windows.Forms.Label
	Public WithEvents imgLogo As System.Windows.Forms.PictureBox
	Public WithEvents Shape As Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartInfo))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Bottom_Renamed = New System.Windows.Forms.Panel
		Me.lblWarning = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.StartTimer = New System.Windows.Forms.Timer(Me.components)
		Me.Linie2 = New System.Windows.Forms.Label
		Me.Linie1 = New System.Windows.Forms.Label
		Me.lblBuild = New System.Windows.Forms.Label
		Me._Shape_6 = New System.Windows.Forms.Label
		Me._Shape_5 = New System.Windows.Forms.Label
		Me._Shape_4 = New System.Windows.Forms.Label
		Me._Shape_3 = New System.Windows.Forms.Label
		Me._Shape_2 = New System.Windows.Forms.Label
		Me._Shape_1 = New System.Windows.Forms.Label
		Me._Shape_0 = New System.Windows.Forms.Label
		Me.lblCompanyProduct = New System.Windows.Forms.Label
		Me.lblBeschreibung = New System.Windows.Forms.Label
		Me.lblProductName = New System.Windows.Forms.Label
		Me.lblVersion = New System.Windows.Forms.Label
		Me.Action = New System.Windows.Forms.Label
		Me.imgLogo = New System.Windows.Forms.PictureBox
		Me.Shape = New Compatibility.VB6.LabelArray(Me.components)
		Me.Label1 = New System.Windows.Forms.Label
		Me.Bottom_Renamed.SuspendLayout()
		CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Shape, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Bottom_Renamed
		'
		Me.Bottom_Renamed.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Bottom_Renamed.Controls.Add(Me.lblWarning)
		Me.Bottom_Renamed.Controls.Add(Me.Line1)
		Me.Bottom_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.Bottom_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Bottom_Renamed.Location = New System.Drawing.Point(0, 168)
		Me.Bottom_Renamed.Name = "Bottom_Renamed"
		Me.Bottom_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Bottom_Renamed.Size = New System.Drawing.Size(358, 20)
		Me.Bottom_Renamed.TabIndex = 20
		Me.Bottom_Renamed.TabStop = True
		'
		'lblWarning
		'
		Me.lblWarning.BackColor = System.Drawing.Color.Transparent
		Me.lblWarning.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblWarning.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblWarning.Location = New System.Drawing.Point(0, 3)
		Me.lblWarning.Name = "lblWarning"
		Me.lblWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblWarning.Size = New System.Drawing.Size(358, 17)
		Me.lblWarning.TabIndex = 0
		Me.lblWarning.Text = "© 2010-2017 Zallarel Lernprogramme GmbH. All rights reserved!"
		Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Line1.Location = New System.Drawing.Point(0, 0)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(359, 1)
		Me.Line1.TabIndex = 13
		'
		'StartTimer
		'
		Me.StartTimer.Interval = 150
		'
		'Linie2
		'
		Me.Linie2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Linie2.Location = New System.Drawing.Point(8, 0)
		Me.Linie2.Name = "Linie2"
		Me.Linie2.Size = New System.Drawing.Size(2, 177)
		Me.Linie2.TabIndex = 1
		'
		'Linie1
		'
		Me.Linie1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Linie1.Location = New System.Drawing.Point(0, 0)
		Me.Linie1.Name = "Linie1"
		Me.Linie1.Size = New System.Drawing.Size(3, 177)
		Me.Linie1.TabIndex = 0
		'
		'lblBuild
		'
		Me.lblBuild.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblBuild.BackColor = System.Drawing.Color.Transparent
		Me.lblBuild.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblBuild.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBuild.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblBuild.Location = New System.Drawing.Point(275, 6)
		Me.lblBuild.Name = "lblBuild"
		Me.lblBuild.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBuild.Size = New System.Drawing.Size(79, 14)
		Me.lblBuild.TabIndex = 19
		Me.lblBuild.Text = "Build XXXXX"
		Me.lblBuild.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Shape_6
		'
		Me._Shape_6.BackColor = System.Drawing.Color.Transparent
		Me._Shape_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Shape_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Shape.SetIndex(Me._Shape_6, CType(6, Short))
		Me._Shape_6.Location = New System.Drawing.Point(116, 8)
		Me._Shape_6.Name = "_Shape_6"
		Me._Shape_6.Size = New System.Drawing.Size(9, 9)
		Me._Shape_6.TabIndex = 8
		'
		'_Shape_5
		'
		Me._Shape_5.BackColor = System.Drawing.Color.Transparent
		Me._Shape_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Shape_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Shape.SetIndex(Me._Shape_5, CType(5, Short))
		Me._Shape_5.Location = New System.Drawing.Point(100, 8)
		Me._Shape_5.Name = "_Shape_5"
		Me._Shape_5.Size = New System.Drawing.Size(9, 9)
		Me._Shape_5.TabIndex = 7
		'
		'_Shape_4
		'
		Me._Shape_4.BackColor = System.Drawing.Color.Transparent
		Me._Shape_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Shape_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Shape.SetIndex(Me._Shape_4, CType(4, Short))
		Me._Shape_4.Location = New System.Drawing.Point(84, 8)
		Me._Shape_4.Name = "_Shape_4"
		Me._Shape_4.Size = New System.Drawing.Size(9, 9)
		Me._Shape_4.TabIndex = 6
		'
		'_Shape_3
		'
		Me._Shape_3.BackColor = System.Drawing.Color.Transparent
		Me._Shape_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Shape_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Shape.SetIndex(Me._Shape_3, CType(3, Short))
		Me._Shape_3.Location = New System.Drawing.Point(68, 8)
		Me._Shape_3.Name = "_Shape_3"
		Me._Shape_3.Size = New System.Drawing.Size(9, 9)
		Me._Shape_3.TabIndex = 5
		'
		'_Shape_2
		'
		Me._Shape_2.BackColor = System.Drawing.Color.Transparent
		Me._Shape_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Shape_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Shape.SetIndex(Me._Shape_2, CType(2, Short))
		Me._Shape_2.Location = New System.Drawing.Point(52, 8)
		Me._Shape_2.Name = "_Shape_2"
		Me._Shape_2.Size = New System.Drawing.Size(9, 9)
		Me._Shape_2.TabIndex = 4
		'
		'_Shape_1
		'
		Me._Shape_1.BackColor = System.Drawing.Color.Transparent
		Me._Shape_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Shape_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Shape.SetIndex(Me._Shape_1, CType(1, Short))
		Me._Shape_1.Location = New System.Drawing.Point(36, 8)
		Me._Shape_1.Name = "_Shape_1"
		Me._Shape_1.Size = New System.Drawing.Size(9, 9)
		Me._Shape_1.TabIndex = 3
		'
		'_Shape_0
		'
		Me._Shape_0.BackColor = System.Drawing.Color.Transparent
		Me._Shape_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Shape_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Shape.SetIndex(Me._Shape_0, CType(0, Short))
		Me._Shape_0.Location = New System.Drawing.Point(20, 8)
		Me._Shape_0.Name = "_Shape_0"
		Me._Shape_0.Size = New System.Drawing.Size(9, 9)
		Me._Shape_0.TabIndex = 2
		'
		'lblCompanyProduct
		'
		Me.lblCompanyProduct.AutoSize = True
		Me.lblCompanyProduct.BackColor = System.Drawing.Color.Transparent
		Me.lblCompanyProduct.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCompanyProduct.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCompanyProduct.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCompanyProduct.Location = New System.Drawing.Point(136, 32)
		Me.lblCompanyProduct.Name = "lblCompanyProduct"
		Me.lblCompanyProduct.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCompanyProduct.Size = New System.Drawing.Size(184, 19)
		Me.lblCompanyProduct.TabIndex = 14
		Me.lblCompanyProduct.Text = "ObneZo"
		'
		'lblBeschreibung
		'
		Me.lblBeschreibung.AutoSize = True
		Me.lblBeschreibung.BackColor = System.Drawing.Color.Transparent
		Me.lblBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblBeschreibung.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBeschreibung.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBeschreibung.Location = New System.Drawing.Point(156, 112)
		Me.lblBeschreibung.Name = "lblBeschreibung"
		Me.lblBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBeschreibung.Size = New System.Drawing.Size(97, 14)
		Me.lblBeschreibung.TabIndex = 17
		Me.lblBeschreibung.Text = "Programmausgabe"
		'
		'lblProductName
		'
		Me.lblProductName.AutoSize = True
		Me.lblProductName.BackColor = System.Drawing.Color.Transparent
		Me.lblProductName.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblProductName.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblProductName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblProductName.Location = New System.Drawing.Point(135, 51)
		Me.lblProductName.Name = "lblProductName"
		Me.lblProductName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblProductName.Size = New System.Drawing.Size(221, 24)
		Me.lblProductName.TabIndex = 15
		Me.lblProductName.Text = "ObneZo"
		'
		'lblVersion
		'
		Me.lblVersion.AutoSize = True
		Me.lblVersion.BackColor = System.Drawing.Color.Transparent
		Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblVersion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblVersion.Location = New System.Drawing.Point(220, 80)
		Me.lblVersion.Name = "lblVersion"
		Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblVersion.Size = New System.Drawing.Size(89, 16)
		Me.lblVersion.TabIndex = 16
		Me.lblVersion.Text = "Version X.Xx"
		Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Action
		'
		Me.Action.AutoSize = True
		Me.Action.BackColor = System.Drawing.Color.Transparent
		Me.Action.Cursor = System.Windows.Forms.Cursors.Default
		Me.Action.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Action.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Action.Location = New System.Drawing.Point(132, 6)
		Me.Action.Name = "Action"
		Me.Action.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Action.Size = New System.Drawing.Size(40, 14)
		Me.Action.TabIndex = 9
		Me.Action.Text = "Lade..."
		'
		'imgLogo
		'
		Me.imgLogo.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgLogo.Image = CType(resources.GetObject("imgLogo.Image"), System.Drawing.Image)
		Me.imgLogo.Location = New System.Drawing.Point(10, 22)
		Me.imgLogo.Name = "imgLogo"
		Me.imgLogo.Size = New System.Drawing.Size(140, 140)
		Me.imgLogo.TabIndex = 21
		Me.imgLogo.TabStop = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
		Me.Label1.Location = New System.Drawing.Point(156, 149)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(183, 13)
		Me.Label1.TabIndex = 22
		Me.Label1.Text = "Programmierung: A. Muster/B. Beispiel"
		'
		'frmStartInfo
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(251, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(358, 187)
		Me.ControlBox = False
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Bottom_Renamed)
		Me.Controls.Add(Me.Linie2)
		Me.Controls.Add(Me.Linie1)
		Me.Controls.Add(Me.lblBuild)
		Me.Controls.Add(Me._Shape_6)
		Me.Controls.Add(Me._Shape_5)
		Me.Controls.Add(Me._Shape_4)
		Me.Controls.Add(Me._Shape_3)
		Me.Controls.Add(Me._Shape_2)
		Me.Controls.Add(Me._Shape_1)
		Me.Controls.Add(Me._Shape_0)
		Me.Controls.Add(Me.lblCompanyProduct)
		Me.Controls.Add(Me.lblBeschreibung)
		Me.Controls.Add(Me.lblProductName)
		Me.Controls.Add(Me.lblVersion)
		Me.Controls.Add(Me.Action)
		Me.Controls.Add(Me.imgLogo)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.DoubleBuffered = True
		Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(251, Byte), Integer))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(15, 92)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmStartInfo"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Bottom_Renamed.ResumeLayout(False)
		CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Shape, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region 
End Class
