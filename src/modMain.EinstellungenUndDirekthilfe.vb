Imports ObneZo.modExcel
Imports ObneZo.Form1
Imports ObneZo.modIniFile
Imports ObneZo.ModTasks
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Partial Module modMain

    Public Const mg245 = "(c) Zallarel Lernprogramme GmbH, +49-000-0000000, info@lernvokabeln.example, https://www.lernvokabeln.example"

    Public gesperrt As Boolean
    Public DLL_Lizenz_Zeile As String
    Public LizenzMeldungLang As String
    Public LizenzQuelle As String
    Public LizenzArt As String
    Public noch_tage As Integer
    Public IstDemo As Boolean
    Public IstSL As Boolean
    Public NURSCHUELER As Boolean


    Public AppPath As String

    Public HilfeSpeicherort As String


#Region "Konfiguration der Einstellungen"
    Public Sub LeseFensterstatus(ByVal Fenster As System.Windows.Forms.Form)
        On Error Resume Next
        Dim IstSichtbar As Boolean = False
        Select Case Fenster.Name
            Case frmVokabelTrainer.Name
                For Each Bildschirm As System.Windows.Forms.Screen In System.Windows.Forms.Screen.AllScreens
                    If Bildschirm.Bounds.Left <= My.Settings.VokabelTrainerFensterLocation.X And Bildschirm.Bounds.Right >= My.Settings.VokabelTrainerFensterLocation.X Then
                        If Bildschirm.Bounds.Top <= My.Settings.VokabelTrainerFensterLocation.Y And Bildschirm.Bounds.Bottom >= My.Settings.VokabelTrainerFensterLocation.Y Then
                            IstSichtbar = True
                        End If
                    End If
                Next
                If System.Windows.Forms.Screen.AllScreens.Length = 1 Then
                    ' Die Konfiguration hat nur einen Bildschirm -> überprüfen, ob das Fenster zu klein/ zu groß ist.
                    If My.Settings.VokabelTrainerFensterSize.Width > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width Or My.Settings.VokabelTrainerFensterSize.Height > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height Then
                        IstSichtbar = False
                    End If
                End If
                If IstSichtbar = False Then
                    My.Settings.VokabelTrainerFensterLocation = New System.Drawing.Point(50, 50)
                    My.Settings.VokabelTrainerFensterSize = New System.Drawing.Size(750, 550)
                    My.Settings.VokabelTrainerFensterState = FormWindowState.Normal
                End If
                Dim WindowStatus As FormWindowState = My.Settings.VokabelTrainerFensterState
                Fenster.Location = My.Settings.VokabelTrainerFensterLocation
                Fenster.Size = My.Settings.VokabelTrainerFensterSize
                If WindowStatus <> FormWindowState.Minimized Then
                    Fenster.WindowState = WindowStatus
                Else
                    Fenster.WindowState = FormWindowState.Normal
                End If
            Case frmVokabelDisplay.Name
                For Each Bildschirm As System.Windows.Forms.Screen In System.Windows.Forms.Screen.AllScreens
                    If Bildschirm.Bounds.Left <= My.Settings.VokabelDisplayFensterLocation.X And Bildschirm.Bounds.Right >= My.Settings.VokabelDisplayFensterLocation.X Then
                        If Bildschirm.Bounds.Top <= My.Settings.VokabelDisplayFensterLocation.Y And Bildschirm.Bounds.Bottom >= My.Settings.VokabelDisplayFensterLocation.Y Then
                            IstSichtbar = True
                        End If
                    End If
                Next
                If System.Windows.Forms.Screen.AllScreens.Length = 1 Then
                    ' Die Konfiguration hat nur einen Bildschirm -> überprüfen, ob das Fenster zu klein/ zu groß ist.
                    If My.Settings.VokabelDisplayFensterSize.Width > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width Or My.Settings.VokabelDisplayFensterSize.Height > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height Then
                        IstSichtbar = False
                    End If
                End If
                If IstSichtbar = False Then
                    My.Settings.VokabelDisplayFensterLocation = New System.Drawing.Point(50, 50)
                    My.Settings.VokabelDisplayFensterSize = New System.Drawing.Size(750, 550)
                    My.Settings.VokabelDisplayFensterState = FormWindowState.Normal
                End If
                Dim WindowStatus As FormWindowState = My.Settings.VokabelDisplayFensterState
                Fenster.Location = My.Settings.VokabelDisplayFensterLocation
                Fenster.Size = My.Settings.VokabelDisplayFensterSize
                If WindowStatus <> FormWindowState.Minimized Then
                    Fenster.WindowState = WindowStatus
                Else
                    Fenster.WindowState = FormWindowState.Normal
                End If
        End Select
    End Sub

    Public Function MausX() As Integer
        Dim lpPoint As POINTAPI
        GetCursorPos(lpPoint)
        MausX = lpPoint.X
    End Function
    Public Function MausY() As Integer
        Dim lpPoint As POINTAPI
        GetCursorPos(lpPoint)
        MausY = lpPoint.Y
    End Function


    Public Sub SchreibeRegEinstellungen()
        Dim ProgRegKey As RegistryKey
        Dim Pfad As String
        Pfad = "Software\Zallarel\Voktr\ScreenSaver\"
        On Error Resume Next
        ' CurrentUser zum Lesen und Schreiben
        ProgRegKey = My.Computer.Registry.CurrentUser.CreateSubKey(Pfad)
        If Not (ProgRegKey Is Nothing) Then
            ProgRegKey.SetValue("iTrainerAppPath", AppPath)
            ProgRegKey.SetValue("iTrainerUserPath", RelativePath(UserPath))
            ProgRegKey.SetValue("iTrainerUserName", My.Settings.BenutzerName)
            ProgRegKey.SetValue("iTrainerFontName", My.Settings.VokabelTrainerSchriftart)

        End If
        If Not (ProgRegKey Is Nothing) Then ProgRegKey.Close()

    End Sub
    Public Sub SchreibeRegFreischaltung(ByVal c1 As String, ByVal c2 As String, ByVal c3 As String, ByVal xxname As String, ByVal xxdatum As String, ByVal nn As String)

        ' Freischaltung: drei Registry-Einträge für All-User und für CurrentUser +  Datei

        On Error Resume Next
        Dim ProgRegKey As RegistryKey
        Dim Pfad As String
        Dim oTW As System.IO.TextWriter

        Dim Inhalt As String = c1 & vbNewLine & c2 & vbNewLine & c3

        Pfad = "Software\Zallarel\Vokabeltrainer\"
        ProgRegKey = My.Computer.Registry.CurrentUser.CreateSubKey(Pfad)
        If Not (ProgRegKey Is Nothing) Then
            ProgRegKey.SetValue("cx", xxname & " am " & xxdatum)
            ProgRegKey.SetValue("c1", c1)
            ProgRegKey.SetValue("c2", c2)
            ProgRegKey.SetValue("c3", c3)
        End If
        ProgRegKey.Close()

        Pfad = "Zallarel\Vokabeltrainer\"
        ProgRegKey = My.Computer.Registry.LocalMachine.CreateSubKey(Pfad)
        If Not (ProgRegKey Is Nothing) Then
            ProgRegKey.SetValue("cx", xxname & " am " & xxdatum)
            ProgRegKey.SetValue("c1", c1)
            ProgRegKey.SetValue("c2", c2)
            ProgRegKey.SetValue("c3", c3)
        End If
        ProgRegKey.Close()

        If Not My.Computer.FileSystem.DirectoryExists(nn) Then My.Computer.FileSystem.CreateDirectory(nn)
        nn = nn & "Vokabeltrainer.fsc"

        If My.Computer.FileSystem.FileExists(nn) Then My.Computer.FileSystem.DeleteFile(nn)
        If Not My.Computer.FileSystem.FileExists(nn) Then
            oTW = System.IO.File.CreateText(nn)
            oTW.Flush()
            oTW.Close()
        End If

        My.Computer.FileSystem.WriteAllText(nn, Inhalt, False)

    End Sub

    Function GetWort(ByVal xxeingabe As String, ByVal zeichen As String) As String
        ' Sucht ein Signalwort (Parameter 'zeichen') in einer Parameter-Zeile 'xxeingabe'
        ' Funktionsergebnis = alles ab Signalwort ohne } und vorangehende oder nachstehende Leerschläge
        Dim w As String, p1 As Integer
        GetWort = ""
        w = LCase(xxeingabe)
        p1 = InStr(w, LCase(zeichen) & "{")
        If p1 > 0 Then
            w = Mid$(xxeingabe, p1 + Len(zeichen) + 1, 999)
            If InStr(w, "}") > 0 Then w = Left$(w, InStr(w, "}") - 1)
            GetWort = Trim(w)
        End If
    End Function


    Public Sub GetZallarelFreischaltung()

        Dim fsname, fsdatum, art, wert, noch_tage_s As String

        Dim a As New Process

        xLizenz = "Demoversion"
        IstDemo = True

        Dim ooo As String = mg245
        If NURSCHUELER = True Then ooo = "(c) Zallarel Lernprogramme, D-00000 Musterstadt"
        If gesperrt = True Then ooo = Left(ooo, 51)

        If FileExists(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\CheckZallarelLizenz.exe") = False Then
            MessageBox.Show("Fehler! Bitte installieren Sie nochmal drüber! CheckZallarelLizenz.exe fehlt!")
        Else
            a.StartInfo.FileName = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\CheckZallarelLizenz.exe"
            a.StartInfo.Arguments = "<LIZENZ-PRUEFSCHLUESSEL>"
            a.StartInfo.UseShellExecute = False
            a.StartInfo.RedirectStandardOutput = True
            a.StartInfo.CreateNoWindow = True
            a.Start()
            DLL_Lizenz_Zeile = a.StandardOutput.ReadToEnd()
            a.WaitForExit()
            a.Close()
            DLL_Lizenz_Zeile = Hex2Str(DLL_Lizenz_Zeile)
        End If

        xLizenz = "Schullizenz"
        fsname = GetWort(DLL_Lizenz_Zeile, "fsname")
        art = GetWort(DLL_Lizenz_Zeile, "art")
        wert = GetWort(DLL_Lizenz_Zeile, "wert")
        fsdatum = GetWort(DLL_Lizenz_Zeile, "fsdatum")
        noch_tage_s = GetWort(DLL_Lizenz_Zeile, "nochtage")

        art = "S"
        noch_tage = 9999
        LizenzMeldungLang = xLizenz
        LizenzArt = art
        LizenzQuelle = "ObneZo für Zallarel-Freunde"

        ' ###############################################################################################################
        '
        '     M E L D U N G    Ü B E R    D I E  F R E I S C H A L T U N G
        '
        ' ###############################################################################################################


        LizenzMeldungLang = "Dieses Programm ist für alle Kunden und Freunde von Zallarel frei! " &
        "Das Programm dürfen Schulen auch an Ihre Schüler nach Hause weitergeben bzw. den Download-Link empfehlen: " & _
        "https://www.lernvokabeln.example unter 'Download für Windows'! \line " & _
        "Eine kostenlose technische Unterstützung von Zallarel gibt es für das Programm allerdings nicht. " & _
        "Testen Sie unsere Lernprogramme für Deutsch, Mathematik, Englisch, Französisch und DaZ - an über 7000 Schulen erprobt! " & _
        "(Deren Vokabeln sind HIER alle enthalten!) \line " & _
        "(c) Zallarel Lernprogramme GmbH, +49-000-0000000, info@lernvokabeln.example, https://www.lernvokabeln.example"
        IstSL = True

        IstDemo = False

    End Sub


#End Region


    Public Sub SpeicherorteZuweisen()
        ProtokollSpeicherort = UserPath & "\Protokoll.prk"
        HilfeSpeicherort = AppPath & "\Hilfe.chm"
    End Sub

    Public Sub GetUserPath()
        UserPath = My.Settings.BenutzerPfad
    End Sub

    Public Sub SetUserPath()
        My.Settings.BenutzerPfad = RelativePath(UserPath)
        WriteLogEntry("User path set to: " & UserPath, False)
        SchreibeRegEinstellungen()
    End Sub

    Public Sub InitializeNewUserPath(ByVal onStart As Boolean)
        SpeicherorteZuweisen()
        LeseProtokoll()
        ' Letzte Sprache/ letzte Lektion speichern (also vorher)
        If onStart = False Then
            My.Settings.ZuletztBearbeiteteSprache = frmVokabelTrainer.LB_Sprachen.Text
            My.Settings.ZuletztBearbeiteteLektion = frmVokabelTrainer.LB_Lektionen.Text
        End If
        ' Und wieder laden
        frmVokabelTrainer.LektionGewählt(False)
        frmVokabelTrainer.AktualisiereSprachen(True, True)
    End Sub

    Public Function GetFName(ByVal Path As String) As String
        Dim i As Short
        Dim Temp As String
        GetFName = ""
        If Right(Path, 1) = "\" Then Path = Left(Path, Len(Path) - 1)
        For i = Len(Path) To 1 Step -1
            Temp = Mid(Path, i, 1)
            If Temp <> "\" Then
                GetFName = Temp & GetFName
            Else
                Exit For
            End If
        Next i
    End Function

    Public Function GetFileExtension(ByVal Filename As String) As String
        Dim Temp As String
        Dim Length As String
        Dim i As Integer
        Dim Text As String = ""
        Length = Len(Filename)
        For i = Len(Filename) To 1 Step -1
            Temp = Mid(Filename, i, 1)
            If Temp = "\" Then
                Text = ""
                Exit For
            ElseIf Temp <> "." Then
                Text = Temp & Text
            Else
                Exit For
            End If
        Next i
        If i < 1 Then Text = ""
        GetFileExtension = UCase(Text)
    End Function

    Public Function FileExists(ByVal Filename As String) As Boolean
        Dim Attributes As Microsoft.VisualBasic.FileAttribute
        On Error GoTo ExitNow
        Attributes = FileAttribute.Hidden Or FileAttribute.System Or FileAttribute.Volume Or FileAttribute.Directory

        If Filename = "" Then Exit Function
        If Filename = "\" Then Exit Function
        If Right(Filename, 1) = "\" Then Filename = Left(Filename, Len(Filename) - 1)

        If Dir(Filename, Attributes) <> "" Then FileExists = True Else FileExists = False
ExitNow:
    End Function

    Public Function RelativePath(ByVal Path As String, Optional ByRef IsRelative As Boolean = False) As String
        On Error GoTo ErrorHandler
        Dim GrowthPath As String
        Dim Length1 As String
        Dim Length2 As String
        Dim RelLength As Integer
        Dim newPath As String
        newPath = ""
        GrowthPath = AppPath
        Length1 = Len(GrowthPath)
        Length2 = Len(Path)
        If UCase(Left(Path, Length1)) = UCase(GrowthPath) Then
            RelLength = CInt(Length2 - Length1)
            RelativePath = Right(Path, RelLength)
            IsRelative = True
        Else
            RelativePath = Path
            IsRelative = False
        End If
        Path = newPath
        Exit Function

ErrorHandler:
        RelativePath = Path
        IsRelative = False
    End Function

    Public Function GetInvertedColor(ByVal Color As Integer) As Integer
        GetInvertedColor = ColorTranslator.ToOle(System.Drawing.Color.White) - Color
    End Function


    Public Sub ShowDirectHelp(ByRef DirectHelpSettings As DirectHelpVar)
        If frmDirektHilfe.Visible = True Then Exit Sub
        frmDirektHilfe.Dispose()
        frmDirektHilfe.Width = 270
        frmDirektHilfe.BackColor = DirectHelpBackColor
        SetWindowOpacity(frmDirektHilfe)
        frmDirektHilfe.lblHeader.Text = ""
        frmDirektHilfe.lblDescription.Text = ""

        ' Write description here.
        Select Case DirectHelpSettings.InformationID
            Case 0
                frmDirektHilfe.lblHeader.Text = ""
                frmDirektHilfe.lblDescription.Text = ""
            Case 1
                frmDirektHilfe.lblHeader.Text = ""
                frmDirektHilfe.lblDescription.Text = ""
            Case 2
                frmDirektHilfe.lblHeader.Text = ""
                frmDirektHilfe.lblDescription.Text = ""
            Case Else
                frmDirektHilfe.lblHeader.Text = ""
                frmDirektHilfe.lblDescription.Text = ""
        End Select
        If DirectHelpSettings.HeaderText <> "" Then frmDirektHilfe.lblHeader.Text = DirectHelpSettings.HeaderText
        If DirectHelpSettings.DescriptionText <> "" Then frmDirektHilfe.lblDescription.Text = DirectHelpSettings.DescriptionText


        frmDirektHilfe.InfoImage.Width = frmDirektHilfe.InfoImage.Image.Width
        frmDirektHilfe.InfoImage.Height = frmDirektHilfe.InfoImage.Image.Height
        frmDirektHilfe.InfoImage.Left = 7
        frmDirektHilfe.InfoImage.Top = 7
        frmDirektHilfe.lblHeader.ForeColor = System.Drawing.ColorTranslator.FromOle(11624760)
        frmDirektHilfe.lblHeader.Left = frmDirektHilfe.InfoImage.Left + frmDirektHilfe.InfoImage.Width + 7
        frmDirektHilfe.lblHeader.Top = 7
        frmDirektHilfe.lblHeader.Width = frmDirektHilfe.ClientRectangle.Width - (frmDirektHilfe.lblDescription.Left + 10)
        frmDirektHilfe.lblHeader.Height = 15
        frmDirektHilfe.lblDescription.AutoSize = False
        frmDirektHilfe.lblDescription.Left = frmDirektHilfe.InfoImage.Left + frmDirektHilfe.InfoImage.Width + 7
        frmDirektHilfe.lblDescription.Top = frmDirektHilfe.lblHeader.Top + frmDirektHilfe.lblHeader.Height + 7
        frmDirektHilfe.lblDescription.Width = frmDirektHilfe.ClientRectangle.Width - (frmDirektHilfe.lblDescription.Left + 15)
        If DirectHelpSettings.X < 0 Then DirectHelpSettings.X = 0
        If DirectHelpSettings.Y < 0 Then DirectHelpSettings.Y = 0
        If DirectHelpSettings.X + frmDirektHilfe.Width < System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width Then
            frmDirektHilfe.Left = DirectHelpSettings.X
        Else
            frmDirektHilfe.Left = DirectHelpSettings.X - frmDirektHilfe.Width
        End If
        If DirectHelpSettings.Y + frmDirektHilfe.Height < System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height Then
            frmDirektHilfe.Top = DirectHelpSettings.Y
        Else
            frmDirektHilfe.Top = DirectHelpSettings.Y - frmDirektHilfe.Height
        End If

        frmDirektHilfe.lblDescription.Visible = False
        frmDirektHilfe.Show()
    End Sub
    Public Sub DHelpToLernstatus()
        Dim DirectHelpSettings As New DirectHelpVar
        DirectHelpSettings.HeaderText = "Lernstatus Anzeige"
        DirectHelpSettings.DescriptionText = "Dieses Feld zeigt an, wie gut Sie die ausgewählte Lektion können." & vbNewLine & "Oben sehen Sie, wie gut Sie die fremdsprachige Bedeutung beherrschen, und unten, wie gut Sie die Deutsche beherrschen."
        DirectHelpSettings.InformationID = 1
        DirectHelpSettings.X = modMain.MausX()
        DirectHelpSettings.Y = modMain.MausY()
        ShowDirectHelp(DirectHelpSettings)
    End Sub

    Public Sub DHelpToAnzahlVokabeln()
        Dim DirectHelpSettings As New DirectHelpVar
        DirectHelpSettings.HeaderText = "Anzahl Vokabeln"
        DirectHelpSettings.DescriptionText = "Dieses Feld zeigt an, wie viele Vokabeln die ausgewählte Lektion enthält."
        DirectHelpSettings.InformationID = 1
        DirectHelpSettings.X = modMain.MausX()
        DirectHelpSettings.Y = modMain.MausY()
        ShowDirectHelp(DirectHelpSettings)
    End Sub

    Public Sub DHelpToLetzteAbfrage()
        Dim DirectHelpSettings As New DirectHelpVar
        DirectHelpSettings.HeaderText = "Letzte Abfrage"
        DirectHelpSettings.DescriptionText = "Dieses Feld zeigt an, wann die ausgewählte Lektion das letzte Mal abgefragt wurde."
        DirectHelpSettings.InformationID = 1
        DirectHelpSettings.X = modMain.MausX()
        DirectHelpSettings.Y = modMain.MausY()
        ShowDirectHelp(DirectHelpSettings)
    End Sub
    Public Sub DHelpToVokabelnAbfragen()
        Dim DirectHelpSettings As New DirectHelpVar
        DirectHelpSettings.HeaderText = "Vokabeln Abfragen"
        DirectHelpSettings.DescriptionText = "Hier können Sie sich die Vokabeln der ausgewählten Lektion abfragen lassen."
        DirectHelpSettings.InformationID = 1
        DirectHelpSettings.X = modMain.MausX()
        DirectHelpSettings.Y = modMain.MausY()
        ShowDirectHelp(DirectHelpSettings)
    End Sub

    Public Sub DHelpToVokabelnEditieren()
        Dim DirectHelpSettings As New DirectHelpVar
        DirectHelpSettings.HeaderText = "Vokabeln Editieren"
        DirectHelpSettings.DescriptionText = "Hier können Sie die Vokabeln der ausgewählten Lektion verändern, neue Vokabeln eingeben und Vokabeln löschen."
        DirectHelpSettings.InformationID = 1
        DirectHelpSettings.X = modMain.MausX()
        DirectHelpSettings.Y = modMain.MausY()
        ShowDirectHelp(DirectHelpSettings)
    End Sub
    Public Sub DHelpToVokabelnAnzeigen()
        Dim DirectHelpSettings As New DirectHelpVar
        DirectHelpSettings.HeaderText = "Vokabeln Anzeigen"
        DirectHelpSettings.DescriptionText = "Hier können Sie sich die Vokabeln der ausgewählten Lektion auflisten und ausdrucken lassen."
        DirectHelpSettings.InformationID = 1
        DirectHelpSettings.X = modMain.MausX()
        DirectHelpSettings.Y = modMain.MausY()
        ShowDirectHelp(DirectHelpSettings)
    End Sub

    Public Sub DHelpToVokabelnAbspielen()
        Dim DirectHelpSettings As New DirectHelpVar
        DirectHelpSettings.HeaderText = "Vokabeln Abspielen"
        DirectHelpSettings.DescriptionText = "Hier können Sie sich die Vokabeln der ausgewählten Lektion eine nach der anderen vorspielen lassen."
        DirectHelpSettings.InformationID = 1
        DirectHelpSettings.X = modMain.MausX()
        DirectHelpSettings.Y = modMain.MausY()
        ShowDirectHelp(DirectHelpSettings)
    End Sub


End Module
