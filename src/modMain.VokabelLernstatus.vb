' Grades how well the current vocabulary entry is known, shows the grades as bars with tooltips on
' the quiz forms, and holds small shell, wait and window-state helpers. VokabelLernstatus fills
' the module-level score, text and grade-ID fields, and VokabelLernstatusAnzeigeAktualisieren only
' reads them, so it must run after VokabelLernstatus for the same AktuelleVokabel. The other
' routines stand alone: CallWebSite and CallEmail pass a target to ShellExecute, DownloadFile
' wraps CallWebSite in a wait cursor, WaitSomeTime pauses while processing UI messages, and
' SchreibeFensterstatus copies window placement into My.Settings.
#Region "Imports"
Imports System.Data.OleDb
Imports System.Threading
Imports System.Runtime.InteropServices
#End Region 'Imports

Partial Module modMain

    'Aktuell User
    Public DNF_VokabelLernstatus As Short
    ''' <summary>
    ''' Scores from LernstatusBeurteilung, narrowed to Short; the DNF pair goes with
    ''' SpracheForeignLanguage and the FND pair with SpracheHomeLanguage.
    ''' </summary>
    Public FND_VokabelLernstatus As Short
    ''' <summary>
    ''' Grade IDs run from 1 (best) to 6 (worst), and the display uses them to pick a bar color and
    ''' width.
    ''' </summary>
    Public DNFVokabelLerninfoID As Short
    Public FNDVokabelLerninfoID As Short
    Public DNF_VokabelLerninfo As String
    Public FND_VokabelLerninfo As String


    ''' <summary>
    ''' Does nothing unless AktuelleVokabel is a valid 1-based index not above
    ''' AktuelleAnzahlVokabeln; otherwise it clears both texts and sets both IDs to 1.
    ''' </summary>
    Sub VokabelLernstatus()
        If AktuelleAnzahlVokabeln > 0 And AktuelleVokabel > 0 And AktuelleVokabel <= AktuelleAnzahlVokabeln Then
            ' Punkte is read right after each call, so the first call's score must be captured
            ' before the second call runs.
            LernstatusBeurteilung(AktuelleVokabel, True)
            DNF_VokabelLernstatus = CType(Vokabeln(AktuelleVokabel).Punkte, Short)
            LernstatusBeurteilung(AktuelleVokabel, False)
            FND_VokabelLernstatus = CType(Vokabeln(AktuelleVokabel).Punkte, Short)
            ' Bands are checked from the lowest up, and the first match wins; for example, 900 is
            ' not below 800 but is below 1067, giving "Befriedigend" and ID 3.
            Select Case DNF_VokabelLernstatus
                Case Is < 267
                    DNF_VokabelLerninfo = SpracheForeignLanguage & ": Ungenügend"
                    DNFVokabelLerninfoID = 6
                Case Is < 533
                    DNF_VokabelLerninfo = SpracheForeignLanguage & ": Mangelhaft"
                    DNFVokabelLerninfoID = 5
                Case Is < 800
                    DNF_VokabelLerninfo = SpracheForeignLanguage & ": Ausreichend"
                    DNFVokabelLerninfoID = 4
                Case Is < 1067
                    DNF_VokabelLerninfo = SpracheForeignLanguage & ": Befriedigend"
                    DNFVokabelLerninfoID = 3
                Case Is < 1333
                    DNF_VokabelLerninfo = SpracheForeignLanguage & ": Gut"
                    DNFVokabelLerninfoID = 2
                Case Else
                    DNF_VokabelLerninfo = SpracheForeignLanguage & ": Sehr gut"
                    DNFVokabelLerninfoID = 1
            End Select
            Select Case FND_VokabelLernstatus
                Case Is < 267
                    FND_VokabelLerninfo = SpracheHomeLanguage & ": Ungenügend"
                    FNDVokabelLerninfoID = 6
                Case Is < 533
                    FND_VokabelLerninfo = SpracheHomeLanguage & ": Mangelhaft"
                    FNDVokabelLerninfoID = 5
                Case Is < 800
                    FND_VokabelLerninfo = SpracheHomeLanguage & ": Ausreichend"
                    FNDVokabelLerninfoID = 4
                Case Is < 1067
                    FND_VokabelLerninfo = SpracheHomeLanguage & ": Befriedigend"
                    FNDVokabelLerninfoID = 3
                Case Is < 1333
                    FND_VokabelLerninfo = SpracheHomeLanguage & ": Gut"
                    FNDVokabelLerninfoID = 2
                Case Else
                    FND_VokabelLerninfo = SpracheHomeLanguage & ": Sehr gut"
                    FNDVokabelLerninfoID = 1
            End Select
        Else
            ' ID 1 here makes the display draw a full-width bar even though the tooltip text is
            ' empty.
            DNF_VokabelLerninfo = ""
            DNFVokabelLerninfoID = 1
            FND_VokabelLerninfo = ""
            FNDVokabelLerninfoID = 1
        End If
    End Sub

    ''' <summary>
    ''' Errors are skipped line by line, so for any other form obj stays Nothing and every member
    ''' access below silently does nothing.
    ''' </summary>
    Sub VokabelLernstatusAnzeigeAktualisieren(ByVal Fenster As Form)

        Dim DNFWidth As Integer
        Dim FNDWidth As Integer

        On Error Resume Next 'Falls eine Control nicht existiert!
        Dim obj As Object
        ' Compares against the default instances' names, so any form instance with one of those
        ' names is handled.
        Select Case Fenster.Name
            Case frmAbfrageTexteingabe.Name
                obj = CType(Fenster, frmAbfrageTexteingabe)
            Case frmAbfrageMultipleChoice.Name
                obj = CType(Fenster, frmAbfrageMultipleChoice)
            Case Else
                obj = Nothing
        End Select

        ' The 4 pixels are taken off so the bar sits inside its background.
        DNFWidth = obj.DNFBack.Width - 4
        FNDWidth = obj.FNDBack.Width - 4

        ' Grades 1 and 2, 3 and 4, and 5 and 6 share a color; an ID outside 1 to 6 leaves the
        ' color unchanged.
        Select Case DNFVokabelLerninfoID
            Case 1
                obj.DNFState.BackColor = ColorTranslator.FromOle(&H13AC49)
            Case 2
                obj.DNFState.BackColor = ColorTranslator.FromOle(&H13AC49)
            Case 3
                obj.DNFState.BackColor = ColorTranslator.FromOle(&H85FF)
            Case 4
                obj.DNFState.BackColor = ColorTranslator.FromOle(&H85FF)
            Case 5
                obj.DNFState.BackColor = ColorTranslator.FromOle(&HC9)
            Case 6
                obj.DNFState.BackColor = ColorTranslator.FromOle(&HC9)
        End Select
        obj.DNFBack.BackColor = ColorTranslator.FromOle(&HFFFFFF)
        obj.ToolTip1.SetToolTip(obj.DNFState, DNF_VokabelLerninfo)
        obj.ToolTip1.SetToolTip(obj.DNFBack, DNF_VokabelLerninfo)
        ' The bar loses one sixth per grade step; with a back width of 124, DNFWidth is 120, and
        ' ID 3 gives 120 - 20 * 2 = 80, while ID 6 leaves 20.
        obj.DNFState.Width = DNFWidth - (CDbl(DNFWidth) / 6 * CDbl(DNFVokabelLerninfoID - 1))
        Select Case FNDVokabelLerninfoID
            Case 1
                obj.FNDState.BackColor = ColorTranslator.FromOle(&H13AC49)
            Case 2
                obj.FNDState.BackColor = ColorTranslator.FromOle(&H13AC49)
            Case 3
                obj.FNDState.BackColor = ColorTranslator.FromOle(&H85FF)
            Case 4
                obj.FNDState.BackColor = ColorTranslator.FromOle(&H85FF)
            Case 5
                obj.FNDState.BackColor = ColorTranslator.FromOle(&HC9)
            Case 6
                obj.FNDState.BackColor = ColorTranslator.FromOle(&HC9)
        End Select
        obj.FNDBack.BackColor = ColorTranslator.FromOle(&HFFFFFF)
        obj.ToolTip1.SetToolTip(obj.FNDState, FND_VokabelLerninfo)
        obj.ToolTip1.SetToolTip(obj.FNDBack, FND_VokabelLerninfo)
        obj.FNDState.Width = FNDWidth - (CDbl(FNDWidth) / 6 * CDbl(FNDVokabelLerninfoID - 1))
        ' Uses AktuelleVokabel directly; if it is out of range, the error is skipped and the label
        ' keeps its old text.
        obj.lblAnzahlAbfragen.Text = Vokabeln(AktuelleVokabel).Abfragen
    End Sub

    ''' <summary>
    ''' The null verb makes ShellExecute use the target's default action; on an error the function
    ''' returns 0 because the result was never assigned.
    ''' </summary>
    Function CallWebSite(ByVal URL As String) As Integer
        On Error GoTo ErrorHandler
        CallWebSite = ShellExecute(0, vbNullString, URL, _
            vbNullString, vbNullString, vbMaximizedFocus)

        Exit Function
ErrorHandler:
    End Function

    Function CallEmail(ByVal Email As String) As Integer
        On Error GoTo ErrorHandler
        ' The "mailto:" prefix lets the system's default mail handler open the address.
        Dim URL As String = "mailto:" & Email
        CallEmail = ShellExecute(0, vbNullString, URL, _
            vbNullString, vbNullString, vbNormalFocus)

        Exit Function
ErrorHandler:
    End Function

    Sub DownloadFile(ByVal DownloadURL As String)
        ' The wait cursor lasts only while ShellExecute hands off the URL, not for the download
        ' itself.
        Cursor.Current = Cursors.WaitCursor
        CallWebSite(DownloadURL)
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each pass sleeps 1 ms between DoEvents calls, so the pause lasts at least MilliSeconds;
    ''' values below 1 or above 5000 return at once.
    ''' </summary>
    Sub WaitSomeTime(Optional ByVal MilliSeconds As Long = 50)
        Dim NrCount As Long = 0
        If MilliSeconds >= 1 And MilliSeconds <= 5000 Then
            For NrCount = 1 To MilliSeconds
                Application.DoEvents()
                System.Threading.Thread.Sleep(1)
                Application.DoEvents()
            Next NrCount
        End If
    End Sub

    Sub SchreibeFensterstatus(ByVal Fenster As Form)
        On Error Resume Next
        Select Case Fenster.Name
            Case frmVokabelTrainer.Name
                ' A minimized window is stored as Normal so the next start does not open
                ' minimized.
                If Fenster.WindowState <> FormWindowState.Minimized Then _
                My.Settings.VokabelTrainerFensterState = Fenster.WindowState _
                Else My.Settings.VokabelTrainerFensterState = FormWindowState.Normal
                If Fenster.WindowState = FormWindowState.Normal Then
                    My.Settings.VokabelTrainerFensterLocation = Fenster.Location
                    My.Settings.VokabelTrainerFensterSize = Fenster.Size
                Else
                    ' When maximized, RestoreBounds holds the normal-state bounds, so the saved
                    ' size is the one to use after un-maximizing.
                    My.Settings.VokabelTrainerFensterLocation = Fenster.RestoreBounds.Location
                    My.Settings.VokabelTrainerFensterSize = Fenster.RestoreBounds.Size
                End If
            ' Same logic as above but for the display window; any other form is ignored.
            Case frmVokabelDisplay.Name
                If Fenster.WindowState <> FormWindowState.Minimized Then _
                My.Settings.VokabelDisplayFensterState = Fenster.WindowState _
                Else My.Settings.VokabelDisplayFensterState = FormWindowState.Normal
                If Fenster.WindowState = FormWindowState.Normal Then
                    My.Settings.VokabelDisplayFensterLocation = Fenster.Location
                    My.Settings.VokabelDisplayFensterSize = Fenster.Size
                Else
                    My.Settings.VokabelDisplayFensterLocation = Fenster.RestoreBounds.Location
                    My.Settings.VokabelDisplayFensterSize = Fenster.RestoreBounds.Size
                End If
        End Select
    End Sub

End Module
