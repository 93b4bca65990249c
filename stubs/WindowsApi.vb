' Stand-in for the Windows DLL calls (user32, kernel32, shfolder, shell32) that a job reaches and
' that Mono does not have: managed code with the same names and arguments, so the callers in
' modMain stay as they are.
Imports System.IO

Partial Module modMain

    ' GetCursorPos (user32): the mouse position on the screen.
    Private Function GetCursorPos(ByRef lpPoint As POINTAPI) As Integer
        lpPoint.X = Cursor.Position.X
        lpPoint.Y = Cursor.Position.Y
        Return 1
    End Function

    Public Function ReleaseCapture() As Integer
        Return 1
    End Function

    ' SendMessage (user32) with WM_NCLBUTTONDOWN and HTCAPTION: the window follows the mouse while
    ' the left button stays down, as when its title bar is dragged.
    Public Function SendMessage(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
        Dim Fenster As Control = Control.FromHandle(New IntPtr(hWnd))
        If Fenster Is Nothing OrElse wMsg <> WM_NCLBUTTONDOWN OrElse wParam <> HTCAPTION Then Return 0
        Dim Start As Point = Cursor.Position
        Dim Ort As Point = Fenster.Location
        While Control.MouseButtons = MouseButtons.Left
            Fenster.Location = New Point(Ort.X + Cursor.Position.X - Start.X, Ort.Y + Cursor.Position.Y - Start.Y)
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(10)
        End While
        Return 0
    End Function

    ' GetPrivateProfileString (kernel32): the value of a key in a section of an INI file, or the
    ' default; the length copied into the buffer is returned.
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim Wert As String = lpDefault
        If File.Exists(lpFileName) Then
            Dim Abschnitt As String = ""
            For Each Zeile As String In File.ReadAllLines(lpFileName, System.Text.Encoding.Default)
                Zeile = Zeile.Trim()
                If Zeile.StartsWith("[") AndAlso Zeile.EndsWith("]") Then
                    Abschnitt = Zeile.Substring(1, Zeile.Length - 2).Trim()
                ElseIf Zeile.Contains("=") AndAlso String.Equals(Abschnitt, lpApplicationName, StringComparison.OrdinalIgnoreCase) _
                    AndAlso String.Equals(Zeile.Substring(0, Zeile.IndexOf("=")).Trim(), lpKeyName, StringComparison.OrdinalIgnoreCase) Then
                    Wert = Zeile.Substring(Zeile.IndexOf("=") + 1).Trim()
                    Exit For
                End If
            Next
        End If
        Wert = Left(Wert, nSize - 1)
        lpReturnedString = Wert & Mid(lpReturnedString, Wert.Length + 1)
        Return Wert.Length
    End Function

    ' SHGetFolderPath (shfolder): the path of a special folder; the CSIDL numbers are those of
    ' Environment.SpecialFolder. Returns 0 (S_OK) with the path ended by a null character.
    Private Function SHGetFolderPath(ByVal hWndOwner As Long, ByVal Folder As Long, ByVal hToken As Long, ByVal Flags As Long, ByRef strPath As String) As Long
        Dim Pfad As String = Environment.GetFolderPath(CType(Folder And &HFF, Environment.SpecialFolder))
        If Pfad = "" Then Return 1
        If (Folder And &H8000) <> 0 Then Directory.CreateDirectory(Pfad)
        strPath = Pfad & vbNullChar
        Return 0
    End Function

    ' ShellExecute (shell32): hands lpFile, a web address or a mailto: address, to the desktop's
    ' opener xdg-open, which Mono's own shell start does not reach; above 32 means it started.
    Private Function ShellExecute(ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Process.Start("xdg-open", """" & lpFile & """")
        Return 33
    End Function

End Module
