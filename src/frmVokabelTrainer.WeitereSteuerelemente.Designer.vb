Partial Class frmVokabelTrainer
    Inherits System.Windows.Forms.Form

    Public WithEvents tb1VokabelnMultiUnitAbfrage As System.Windows.Forms.ToolStripButton
    Public WithEvents tb1L1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tb1L2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tb1Protokoll As System.Windows.Forms.ToolStripButton
    Public WithEvents tb1Einstellungen As System.Windows.Forms.ToolStripButton
    Public WithEvents SZeichenHover As System.Windows.Forms.PictureBox
    Friend WithEvents slIcon As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnuVersionsInfo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpracheSonderzeichen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpracheL3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuLektionL2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExtrasSchriftart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDateiLektionKopieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDateiSpracheSichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents slTastaturLayout As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents TimerFast As System.Windows.Forms.Timer
    Friend WithEvents mnuExtrasVokabelTauschbörse As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents StatusImageList As System.Windows.Forms.ImageList
    Public WithEvents Abspielen As System.Windows.Forms.Button
    Private WithEvents mnuDateiRegistrieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDatei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bkgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents FreischaltenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LB_Sprachen As System.Windows.Forms.ListBox
    Friend WithEvents LabelMomentan As System.Windows.Forms.Label
    Friend WithEvents LB_Lektionen As System.Windows.Forms.ListBox
    Friend WithEvents LabelMomLektion As System.Windows.Forms.Label
    Public WithEvents Btn_MCübung As System.Windows.Forms.Button
    Public WithEvents Btn_Textübung As System.Windows.Forms.Button
    Public WithEvents _AbgefragteBedeutung_2 As System.Windows.Forms.RadioButton
    Public WithEvents _AbgefragteBedeutung_1 As System.Windows.Forms.RadioButton
    Public WithEvents _AbgefragteBedeutung_0 As System.Windows.Forms.RadioButton
    Friend WithEvents fraAbfrage2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDemo As System.Windows.Forms.Label
    Friend WithEvents ExterneVokabelnImportierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripBK As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HintergrundfarbeÄndernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextSprachdatei As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AktuelleSprachdateiKopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZuAnderemLokalenBenutzerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZuAnderemBenutzerImNetzwerkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents RectangleShapeX1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
