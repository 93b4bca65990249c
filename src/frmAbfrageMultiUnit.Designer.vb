<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbfrageMultiUnit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lektionen = New System.Windows.Forms.ListBox
        Me.Hinzufuegen = New System.Windows.Forms.Button
        Me.Entfernen = New System.Windows.Forms.Button
        Me.AusgewählteLektionen = New System.Windows.Forms.ListView
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lektionen der Sprache:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(290, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Ausgewählte Lektionen:"
        '
        'Lektionen
        '
        Me.Lektionen.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.Lektionen.Location = New System.Drawing.Point(12, 32)
        Me.Lektionen.Name = "Lektionen"
        Me.Lektionen.Size = New System.Drawing.Size(220, 220)
        Me.Lektionen.TabIndex = 2
        '
        'Hinzufuegen
        '
        Me.Hinzufuegen.Location = New System.Drawing.Point(240, 100)
        Me.Hinzufuegen.Name = "Hinzufuegen"
        Me.Hinzufuegen.Size = New System.Drawing.Size(42, 23)
        Me.Hinzufuegen.TabIndex = 3
        Me.Hinzufuegen.Text = ">"
        '
        'Entfernen
        '
        Me.Entfernen.Location = New System.Drawing.Point(240, 130)
        Me.Entfernen.Name = "Entfernen"
        Me.Entfernen.Size = New System.Drawing.Size(42, 23)
        Me.Entfernen.TabIndex = 4
        Me.Entfernen.Text = "<"
        '
        'AusgewählteLektionen
        '
        Me.AusgewählteLektionen.View = System.Windows.Forms.View.List
        Me.AusgewählteLektionen.HideSelection = False
        Me.AusgewählteLektionen.Location = New System.Drawing.Point(290, 32)
        Me.AusgewählteLektionen.Name = "AusgewählteLektionen"
        Me.AusgewählteLektionen.Size = New System.Drawing.Size(220, 220)
        Me.AusgewählteLektionen.TabIndex = 5
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(354, 262)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(435, 262)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'frmAbfrageMultiUnit
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(524, 298)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.AusgewählteLektionen)
        Me.Controls.Add(Me.Entfernen)
        Me.Controls.Add(Me.Hinzufuegen)
        Me.Controls.Add(Me.Lektionen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbfrageMultiUnit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Multi Unit Abfrage"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lektionen As System.Windows.Forms.ListBox
    Friend WithEvents Hinzufuegen As System.Windows.Forms.Button
    Friend WithEvents Entfernen As System.Windows.Forms.Button
    Public WithEvents AusgewählteLektionen As System.Windows.Forms.ListView
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
