' Stand-in for the importer VTrainerImport.exe that Datei > Externe Vokabeln importieren runs with
' the user folder as its argument. It copies the languages of the source folder (VokabeldateienOriginal
' beside the program, or VOKABELQUELLVERZEICHNIS of netzwerk.ini) into the user folder: every
' <Sprache>.spr folder with its files, leaving the files the user already has untouched.
Imports System.IO

Module VTrainerImport

    Sub Main(ByVal Args As String())
        ' The caller names this program with a backslash before its file name, which Mono keeps
        ' in the path of the program.
        Dim Programmordner As String = Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar))
        Dim Benutzerordner As String = If(Args.Length > 0, Path.Combine(Programmordner, Args(0)), "")
        Dim Quelle As String = Path.Combine(Programmordner, "VokabeldateienOriginal")
        Dim Ini As String = Path.Combine(Programmordner, "netzwerk.ini")
        If File.Exists(Ini) Then
            For Each Zeile As String In File.ReadAllLines(Ini)
                If Zeile.Trim().StartsWith("VOKABELQUELLVERZEICHNIS=", StringComparison.OrdinalIgnoreCase) AndAlso Directory.Exists(Zeile.Split("="c)(1).Trim()) Then
                    Quelle = Zeile.Split("="c)(1).Trim()
                End If
            Next
        End If
        If Not Directory.Exists(Quelle) OrElse Not Directory.Exists(Benutzerordner) Then Return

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
