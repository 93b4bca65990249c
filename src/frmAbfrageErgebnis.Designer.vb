<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbfrageErgebnis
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
        Me.lblAbgefragt = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblRichtig = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblFalsch = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblProzent = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblNote = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblAbfrageStart = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblAbfrageDauer = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblZeitProVokabel = New System.Windows.Forms.Label
        Me.OK_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Abgefragte Vokabeln:"
        '
        'lblAbgefragt
        '
        Me.lblAbgefragt.Font = New System.Drawing.Font("DejaVu Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAbgefragt.Location = New System.Drawing.Point(170, 15)
        Me.lblAbgefragt.Name = "lblAbgefragt"
        Me.lblAbgefragt.Size = New System.Drawing.Size(180, 20)
        Me.lblAbgefragt.TabIndex = 1
        Me.lblAbgefragt.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(15, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Richtig beantwortet:"
        '
        'lblRichtig
        '
        Me.lblRichtig.Font = New System.Drawing.Font("DejaVu Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRichtig.Location = New System.Drawing.Point(170, 40)
        Me.lblRichtig.Name = "lblRichtig"
        Me.lblRichtig.Size = New System.Drawing.Size(180, 20)
        Me.lblRichtig.TabIndex = 3
        Me.lblRichtig.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(15, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Falsch beantwortet:"
        '
        'lblFalsch
        '
        Me.lblFalsch.Font = New System.Drawing.Font("DejaVu Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblFalsch.Location = New System.Drawing.Point(170, 65)
        Me.lblFalsch.Name = "lblFalsch"
        Me.lblFalsch.Size = New System.Drawing.Size(180, 20)
        Me.lblFalsch.TabIndex = 5
        Me.lblFalsch.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(15, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Prozent richtig:"
        '
        'lblProzent
        '
        Me.lblProzent.Font = New System.Drawing.Font("DejaVu Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblProzent.Location = New System.Drawing.Point(170, 90)
        Me.lblProzent.Name = "lblProzent"
        Me.lblProzent.Size = New System.Drawing.Size(180, 20)
        Me.lblProzent.TabIndex = 7
        Me.lblProzent.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(15, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Note:"
        '
        'lblNote
        '
        Me.lblNote.Font = New System.Drawing.Font("DejaVu Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNote.Location = New System.Drawing.Point(170, 115)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(180, 20)
        Me.lblNote.TabIndex = 9
        Me.lblNote.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(15, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Abfragebeginn:"
        '
        'lblAbfrageStart
        '
        Me.lblAbfrageStart.Font = New System.Drawing.Font("DejaVu Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAbfrageStart.Location = New System.Drawing.Point(170, 140)
        Me.lblAbfrageStart.Name = "lblAbfrageStart"
        Me.lblAbfrageStart.Size = New System.Drawing.Size(180, 20)
        Me.lblAbfrageStart.TabIndex = 11
        Me.lblAbfrageStart.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(15, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Abfragedauer:"
        '
        'lblAbfrageDauer
        '
        Me.lblAbfrageDauer.Font = New System.Drawing.Font("DejaVu Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAbfrageDauer.Location = New System.Drawing.Point(170, 165)
        Me.lblAbfrageDauer.Name = "lblAbfrageDauer"
        Me.lblAbfrageDauer.Size = New System.Drawing.Size(180, 20)
        Me.lblAbfrageDauer.TabIndex = 13
        Me.lblAbfrageDauer.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(15, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Sekunden pro Vokabel:"
        '
        'lblZeitProVokabel
        '
        Me.lblZeitProVokabel.Font = New System.Drawing.Font("DejaVu Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblZeitProVokabel.Location = New System.Drawing.Point(170, 190)
        Me.lblZeitProVokabel.Name = "lblZeitProVokabel"
        Me.lblZeitProVokabel.Size = New System.Drawing.Size(180, 20)
        Me.lblZeitProVokabel.TabIndex = 15
        Me.lblZeitProVokabel.Text = ""
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(275, 225)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 16
        Me.OK_Button.Text = "OK"
        '
        'frmAbfrageErgebnis
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(365, 262)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.lblZeitProVokabel)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblAbfrageDauer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblAbfrageStart)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblProzent)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblFalsch)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblRichtig)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblAbgefragt)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbfrageErgebnis"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ergebnis der Abfrage"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblAbgefragt As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblRichtig As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblFalsch As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblProzent As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblAbfrageStart As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblAbfrageDauer As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblZeitProVokabel As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
