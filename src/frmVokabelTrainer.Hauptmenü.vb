' Holds the controls of the form's main menu as fields of a partial form class: one menu strip,
' several top-level menu items, their entries, and the separator lines between groups of entries.
' Every field is Public, so code outside the form can reach each entry. Every field is also
' WithEvents, so methods of this class can attach to its Click and other events with Handles
' clauses. The fields start as Nothing, and such handlers only run once an instance has been
' assigned to the matching field.
Partial Class frmVokabelTrainer
    Inherits System.Windows.Forms.Form

#Region " Windows-Code "
    ''' <summary>
    ''' If a different instance is later assigned to a WithEvents field, the Handles-clause handlers
    ''' move from the old object to the new one, so an entry replaced at run time keeps its
    ''' handlers.
    ''' </summary>
    Public WithEvents mnuDateiBenutzer As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDateiBeenden As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpracheErstellen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpracheBearbeiten As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpracheLöschen As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators are ToolStripSeparator objects rather than menu items: they only divide entries
    ''' visually and carry no command, though WithEvents still lets handlers be attached to them
    ''' like the other fields.
    ''' </summary>
    Public WithEvents mnuSpracheL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSpracheAktualisieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpracheL2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSpracheEigenschaften As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSprache As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLektionErstellen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLektionBearbeiten As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLektionLöschen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLektionL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuLektionAktualisieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLektionZurücksetzen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLektionL3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuLektionEigenschaften As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLektion As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVokabelnAbfragen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVokabelnMultiUnitAbfrage As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVokabelnL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuVokabelnEditieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVokabelnAnzeigen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVokabelnAbspielen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVokabelnSuchen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVokabelnL2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuVokabelnImportieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVokabelnExportieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVokabeln As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExtrasHintergrundfarbe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExtrasL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExtrasEinstellungen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExtrasL2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExtrasAktualitätPrüfen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExtras As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHilfeHilfe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHilfeTipsUndTricks As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHilfeL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuHilfeHomepage As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHilfeL2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuHilfeInfo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHilfe As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is the only MenuStrip field. The form shows the menu only after this strip has been
    ''' created and added to its Controls, and declaring the field does neither.
    ''' </summary>
    Public WithEvents mnuVokabeltrainer As System.Windows.Forms.MenuStrip
#End Region
End Class
