Partial Class frmVokabelTrainer
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuKontext As System.Windows.Forms.ContextMenuStrip
    Public WithEvents mnuKontextLektionBearbeiten As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabeln As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnAbfragen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnMultiUnitAbfrage As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuKontextVokabelnEditieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnAnzeigen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnAbspielen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnSuchen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuKontextLektionErstellen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextLektionLöschen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextL2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuKontextLektionEigenschaften As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextL3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuKontextHintergrundfarbe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DialogColor As System.Windows.Forms.ColorDialog
    Friend WithEvents DialogFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents DialogPrint As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStripContainer As System.Windows.Forms.ToolStripContainer
    Public WithEvents Editieren As System.Windows.Forms.Button
    Public WithEvents Btn_Abfragen As System.Windows.Forms.Button
    Public WithEvents Anzeigen As System.Windows.Forms.Button
    Public WithEvents Suchen As System.Windows.Forms.Button
    Public WithEvents Arbeitsfläche As System.Windows.Forms.Panel
    Public WithEvents SZeichenOff As System.Windows.Forms.PictureBox
    Public WithEvents SZeichenOn As System.Windows.Forms.PictureBox
    Public WithEvents lblSprache As System.Windows.Forms.Label
    Public WithEvents lblLektion As System.Windows.Forms.Label
    Public WithEvents AppInfoArea As System.Windows.Forms.Panel
    Public WithEvents AppInfoText As System.Windows.Forms.Label
    Public WithEvents AppInfoShadow As System.Windows.Forms.PictureBox
    Public WithEvents FNDState As System.Windows.Forms.PictureBox
    Public WithEvents DNFState As System.Windows.Forms.PictureBox
    Public WithEvents FNDBack As System.Windows.Forms.PictureBox
    Public WithEvents DNFBack As System.Windows.Forms.PictureBox
    Public WithEvents lblVokabelAnzahlDes As System.Windows.Forms.Label
    Public WithEvents lblLernstatusDes As System.Windows.Forms.Label
    Public WithEvents Vokabelanzahl As System.Windows.Forms.Label
    Public WithEvents lblLetzteAbfrageDes As System.Windows.Forms.Label
    Public WithEvents lblLetzteAbfrage As System.Windows.Forms.Label
    Public WithEvents lblLektionsinfo As System.Windows.Forms.Label
    Public WithEvents lblVokabeln As System.Windows.Forms.Label
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents slStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents slUhrzeitUndDatum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents mnuExtrasErweiterungssymbolleiste As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMain As System.Windows.Forms.ToolStrip

End Class
