' Shows the settings dialog for a vocabulary quiz: Load copies the stored My.Settings values into
' the radio buttons and check boxes, and OK copies them back and then calls SaveSettings. Load
' sets the shared CanceledRequest flag to True, and only the OK handler sets it back to False, so
' closing by any other route leaves the quiz marked as canceled. Cancel also calls LeseVokabeln
' when MultiUnitAbfrage is set, then clears that flag.
Option Strict Off
Option Explicit On
Friend Class frmAbfrageEinstellungen
    Inherits System.Windows.Forms.Form
#Region "frmAbfrageEinstellungen - Dialogfenster für die Steuerung der Vokabelabfrage"
    '
    '   Dateiname:      Dialogs/frmAbfrageEinstellungen.frm
    '   Beschreibung:   Dieses Dialogfenster wird zur Eingabe der Einstellungen vom Benutzer bei der Vokabelabfrage verwendet
    '
#End Region

    Private IsInitializing As Boolean

#Region "cmdCancel-Click()"
    ''' <summary>
    ''' CanceledRequest is not touched here and so keeps the True value set in Load.
    ''' MultiUnitAbfrage is cleared only after LeseVokabeln has been called.
    ''' </summary>
    Private Sub Abbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Abbrechen.Click
        '[DESCRIPTION]
        '   Bricht einen evtl. laufen
        If MultiUnitAbfrage = True Then
            Call LeseVokabeln()
            MultiUnitAbfrage = False
        End If
        Me.Close()
        '[END DESCRIPTION]
    End Sub
#End Region

#Region "cmdHelp-Click()"
    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        '[DESCRIPTION]
        '   Zeigt die Hilfe zur Abfrage im Hilfesystem an
        Call ShowHelpTopic("_voc/request.htm")
        '[END DESCRIPTION]
    End Sub
#End Region

#Region "Form_Load()"
    Private Sub frmAbfrageEinstellungen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '[DESCRIPTION]
        '   Lädt alle Fenster- wie Programmeinstellungen in das Fenster
        frmInfo.Height = 59
        ' The banner sticks out 16 pixels past each side and past the top. With a client width of
        ' 400 it is 432 wide and runs from -16 to 416, and only 43 of its 59 pixels of height
        ' show.
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        '
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        ' FromOle reads the number in OLE order, with blue in the high byte and red in the low
        ' byte.
        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        '
        'The abfragevokabel is canceled in the moment
        CanceledRequest = True
        '
        Me.Icon = frmVokabelTrainer.Icon
        ' Abfrageeinstellungen nach Neuladung wie vorher (solange Programm nicht beendet wird)
        If My.Settings.VokabelAbfrageAbgefragteBedeutung = 1 Then
            _AbgefragteBedeutung_0.Checked = True
            _AbgefragteBedeutung_1.Checked = False
            _AbgefragteBedeutung_2.Checked = False
        ElseIf My.Settings.VokabelAbfrageAbgefragteBedeutung = 2 Then
            _AbgefragteBedeutung_0.Checked = False
            _AbgefragteBedeutung_1.Checked = True
            _AbgefragteBedeutung_2.Checked = False
        ElseIf My.Settings.VokabelAbfrageAbgefragteBedeutung = 3 Then
            _AbgefragteBedeutung_0.Checked = False
            _AbgefragteBedeutung_1.Checked = False
            _AbgefragteBedeutung_2.Checked = True
        End If
        chkZuBeginnJedeVokabelEinmalAbfragen.Checked = My.Settings.VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen
        Beep1.Checked = My.Settings.VokabelAbfragePiepBeiFehler
        Resultanzeigen.Checked = My.Settings.VokabelAbfrageErgebnisfensterAnzeigen
        _Abfrageart_1.Checked = My.Settings.VokabelAbfrageMultipleChoiceAbfrage
        ' The two quiz-type buttons are always given opposite values, so exactly one is checked.
        _Abfrageart_0.Checked = Not My.Settings.VokabelAbfrageMultipleChoiceAbfrage
        AnmerkungenAnzeigenBeiAbfrage.Checked = My.Settings.VokabelAbfrageAnmerkungenAnzeigen
        AHilfeAnzeigen.Checked = My.Settings.VokabelAbfrageHilfeAnzeigen
        AbfrageEinstellungenZeigen.Checked = My.Settings.VokabelAbfrageEinstellungenAnzeigen
    End Sub
#End Region

#Region "Okay_Click()"
    Private Sub Okay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Okay.Click
        '[DESCRIPTION]
        '   Bei Mausklick auf OK-Schaltfläche Einstellungen in den Einstellungsvariablen ändern
        ' Checked checken und Eigenschaften der Abfrageformulare ändern
        If _AbgefragteBedeutung_0.Checked = True Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 1
        ElseIf _AbgefragteBedeutung_1.Checked = True Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 2
        ElseIf _AbgefragteBedeutung_2.Checked = True Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 3
        End If
        My.Settings.VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen = chkZuBeginnJedeVokabelEinmalAbfragen.Checked
        My.Settings.VokabelAbfragePiepBeiFehler = Beep1.Checked
        My.Settings.VokabelAbfrageErgebnisfensterAnzeigen = Resultanzeigen.Checked
        My.Settings.VokabelAbfrageMultipleChoiceAbfrage = _Abfrageart_1.Checked
        My.Settings.VokabelAbfrageAnmerkungenAnzeigen = AnmerkungenAnzeigenBeiAbfrage.Checked
        My.Settings.VokabelAbfrageHilfeAnzeigen = AHilfeAnzeigen.Checked
        My.Settings.VokabelAbfrageEinstellungenAnzeigen = AbfrageEinstellungenZeigen.Checked
        '
        ' Das aktuelle Abfrageobjekt auf false setzen
        CanceledRequest = False
        '
        'Ausgewählte Einstellungen speichern
        Call SaveSettings()
        '
        'Dialog schließen
        Call Me.Close()
        '[END DESCRIPTION]
    End Sub
#End Region

    Private Sub fraAbfrage2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraAbfrage2.Paint

    End Sub

    Private Sub fraAbfrage3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraAbfrage3.Paint

    End Sub
End Class
