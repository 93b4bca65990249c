' Stand-in for the importer VTrainerImport.exe that Datei > Externe Vokabeln importieren runs with
' the user folder as its argument. It copies the languages of the source folder (VokabeldateienOriginal
' beside the program, or VOKABELQUELLVERZEICHNIS of netzwerk.ini) into the user folder: every
' <Sprache>.spr folder with its files, leaving the files the user already has untouched.
Imports System.IO

Module VTrainerImport

    Sub Main(ByVal Args As String())
        Dim Programmordner As String = AppDomain.CurrentDomain.BaseDirectory
        ' The caller passes the path unquoted, so a path with spaces arrives in pieces.
        Dim Benutzerordner As String = Path.Combine(Programmordner, String.Join(" ", Args))
        Dim Quelle As String = Path.Combine(Programmordner, "VokabeldateienOriginal")
        Dim Ini As String = Path.Combine(Programmordner, "netzwerk.ini")
        If File.Exists(Ini) Then
            For Each Zeile As String In File.ReadAllLines(Ini)
                If Zeile.Trim().StartsWith("VOKABELQUELLVERZEICHNIS=", StringComparison.OrdinalIgnoreCase) AndAlso Directory.Exists(Zeile.Split("="c)(1).Trim()) Then
                    Quelle = Zeile.Split("="c)(1).Trim()
                End If
            Next
        End If
        If Args.Length = 0 OrElse Not Directory.Exists(Quelle) OrElse Not Directory.Exists(Benutzerordner) Then Return

        For Each Sprache As String In Directory.GetDirectories(Quelle, "*.spr")
            Dim Ziel As String = Path.Combine(Benutzerordner, Path.GetFileName(Sprache))
            Directory.CreateDirectory(Ziel)
            For Each Datei As String In Directory.GetFiles(Sprache)
                Dim Zieldatei As String = Path.Combine(Ziel, Path.GetFileName(Datei))
                If Not File.Exists(Zieldatei) Then File.Copy(Datei, Zieldatei)
            Next
        Next
    End Sub

End Module
