Option Explicit On
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Partial Module modMain
    ''' <summary>
    ''' Holds the module's date and time parsing, the startup stamp kept in the settings, file-size
    ''' text, link building, small form helpers, the shared structures and enums, two character
    ''' ciphers with their hex encoding, and wrappers for the INI and shell-folder Windows calls.
    ''' GetAndSetLastStart reads the stored stamp through DecryptDateTime before it overwrites the
    ''' stamp with the current time. jkEncrypt and jkDecrypt are a matched pair: jkEncrypt shifts
    ''' each character by a repeating key offset and hex-encodes the result with Str2Hex, and
    ''' jkDecrypt reverses both steps with Hex2Str and GetOfIndex. jkDecrypt_pas uses a separate
    ''' running-state scheme and has no encrypting counterpart here.
    ''' </summary>
    Public Const ProgrammVersion As String = "50.0"
    Public Const AppStandardVersionsInfo As String = "Unbekannt"
    ''' <summary>
    ''' TidyUpITrainerText puts this text in place of each iTrainerTrennzeichen.
    ''' </summary>
    Public Const iTrainerTrennzeichenErsatz As String = "<>"
    ''' <summary>
    ''' The shell folder flags are ORed into the folder ID by GetSpecialFolder. CREATE asks the
    ''' shell to create a missing folder, and DONT_VERIFY returns the path without checking that it
    ''' exists.
    ''' </summary>
    Private Const CSIDL_FLAG_DONT_VERIFY As Long = &H4000
    Private Const CSIDL_FLAG_CREATE As Long = &H8000
    Private Const E_INVALIDARG As Long = &H80070057
    ''' <summary>
    ''' Holds the previous start as text, or AppStandardVersionsInfo when no stamp was stored.
    ''' </summary>
    Public DateAndTimeLastStart As String

    ''' <summary>
    ''' Reads fixed character positions, not a date format, so the separators at positions 5 and 8
    ''' and between the time fields may be any character. The date needs year digits at positions
    ''' 1-4, month at 6-7 and day at 9-10.
    ''' </summary>
    Public Function DecryptDateTime(ByVal [DateTime] As String, Optional ByVal DateTimeType As DateTimeTypeEnum = DateTimeTypeEnum.DateTimeDefault) As Date
        Dim xYear As Short
        Dim xHour As Short
        Dim xMinute As Short
        Dim xMonth As Short
        Dim xSecond As Short
        Dim xDay As Short

        On Error GoTo Fehler1
        ' A string shorter than 8 characters cannot hold even a time, so it returns Today.
        If Len([DateTime]) >= 8 Then
            If DateTimeType = DateTimeTypeEnum.DateTimeDefault Then
                ' The type is inferred from the length only when the caller passes none. The
                ' 19-character form is a 10-character date, one separator and an 8-character time.
                Select Case Len([DateTime])
                    Case 8 + 11
                        DateTimeType = DateTimeTypeEnum.DateAndTime

                    Case 8 + 2
                        DateTimeType = DateTimeTypeEnum.OnlyDate

                    Case 8
                        DateTimeType = DateTimeTypeEnum.OnlyTime

                    Case Else
                        ' Any other length of 8 or more is parsed as date plus time, with the time
                        ' read from the end.
                        DateTimeType = DateTimeTypeEnum.DateAndTime


                End Select
            End If

            If DateTimeType = DateTimeTypeEnum.OnlyDate Or DateTimeType = DateTimeTypeEnum.DateAndTime Then
                xYear = CShort(VB.Left([DateTime], 4))
                xMonth = CShort(Mid([DateTime], 6, 2))
                xDay = CShort(Mid([DateTime], 9, 2))
            End If

            Dim xLen As Integer
            If DateTimeType = DateTimeTypeEnum.OnlyTime Or DateTimeType = DateTimeTypeEnum.DateAndTime Then
                xLen = Len([DateTime])
                ' The time fields are counted from the end, so the same offsets work for both
                ' layouts. At length 19 the hour is at 12-13, the minute at 15-16 and the second
                ' at 18-19. At length 8 they are at 1-2, 4-5 and 7-8.
                xHour = CShort(Mid([DateTime], xLen - 7, 2))
                xMinute = CShort(Mid([DateTime], xLen - 4, 2))
                xSecond = CShort(Right([DateTime], 2))
            End If

            Select Case DateTimeType
                Case DateTimeTypeEnum.DateAndTime
                    ' The OADate of a date is a whole number of days and the OADate of a time is a
                    ' day fraction, so their sum is the combined moment.
                    Return Date.FromOADate([DateSerial](xYear, xMonth, xDay).ToOADate + [TimeSerial](xHour, xMinute, xSecond).ToOADate)

                Case DateTimeTypeEnum.OnlyDate
                    Return [DateSerial](xYear, xMonth, xDay)

                Case DateTimeTypeEnum.OnlyTime
                    Return [TimeSerial](xHour, xMinute, xSecond)

                Case Else
                    Return Date.FromOADate([DateSerial](xYear, xMonth, xDay).ToOADate + [TimeSerial](xHour, xMinute, xSecond).ToOADate)

            End Select
        Else
            Return [Today]
        End If

' This is reached only through On Error, because every Select branch returns. A non-numeric field,
' or a month or day that CShort rejects, gives Today.
Fehler1:
        Return [Today]

    End Function
    ''' <summary>
    ''' The stored stamp must be read before it is overwritten, or the previous start would be lost.
    ''' </summary>
    Public Sub GetAndSetLastStart()

        Dim strDateAndTime As String
        strDateAndTime = My.Settings.ZuletztGestartet

        If strDateAndTime = "" Then
            DateAndTimeLastStart = AppStandardVersionsInfo
        Else
            ' The file has no Option Strict, so the parsed Date is converted to text on assignment
            ' to the String field.
            DateAndTimeLastStart = DecryptDateTime(strDateAndTime, modMain.DateTimeTypeEnum.DateAndTime)
        End If
        strDateAndTime = ""

        ' The current time is written in the same 19-character date-and-time form that the next
        ' start parses.
        strDateAndTime = EncryptDateTime([Now], DateTimeTypeEnum.DateAndTime)

        My.Settings.ZuletztGestartet = strDateAndTime

    End Sub


    ''' <summary>
    ''' Returns "-" when the file is missing or the name is empty. Otherwise it returns the number
    ''' and unit separated by a space.
    ''' </summary>
    Public Function GetFileSize(ByVal Filename As String, Optional ByVal Decimals As Integer = 0, Optional ByVal InBytes As Boolean = False) As String
        Dim i As Integer
        Dim xK As Integer
        Dim xZ As Integer
        Dim xS As Integer
        Dim xL As Long
        Dim xIx As Short
        Dim xK1, xK2, xK3 As String
        xK1 = ""
        xK2 = ""
        xK3 = ""

        If FileExists(Filename) And Filename <> "" Then
            xL = FileLen(Filename)
            'Größe in Bytes ermitteln
            If Not InBytes Then
                ' Only the largest unit that fits is used, because each later test requires xK2 to
                ' still be empty. For example, 1536000 bytes with Decimals 1 is at least 1048576,
                ' so it gives 1.5 and MB.
                If xL >= 1073741824 Then
                    xK1 = CStr(Math.Round(xL / 1073741824, Decimals))
                    xK2 = "GB"
                End If
                If xL >= 1048576 And xK2 = "" Then
                    xK1 = CStr(Math.Round(xL / 1048576, Decimals))
                    xK2 = "MB"
                End If
                If xL >= 1024 And xK2 = "" Then
                    xK1 = CStr(Math.Round(xL / 1024, Decimals))
                    xK2 = "KB"
                End If
            End If
            ' Bytes are shown below 1024 or when InBytes is set. Only byte counts get thousands
            ' separators.
            If xK2 = "" Then
                If xL = 1 Then
                    xK1 = "1"
                    xK2 = "Byte"
                Else
                    xK1 = CStr(xL)
                    xK2 = "Bytes"
                End If

                'Tausendertrenner einfügen
                xZ = Len(xK1)
                ' Walks the digits from the right and puts a separator in front of every third
                ' one. For 1234567 the separator lands before 4 and before 1, giving 1, 234 and
                ' 567.
                Do While xZ >= 1
                    If xIx = 3 Then
                        xIx = 0
                        xK3 = modMain.TausenderTrenner & xK3
                    End If
                    xIx = xIx + 1
                    xK3 = Mid(xK1, xZ, 1) + xK3
                    xZ = xZ - 1
                Loop

            Else
                xK3 = xK1

                'Nachkommastellen hinzufügen
                i = InStr(1, xK1, modMain.DezimalTrenner)
                If i Then
                    xS = Decimals - (Len(xK1) - i)
                Else
                    xS = Decimals
                End If

                ' With Decimals 0 no separator or zeros are added.
                If Decimals Then
                    If xS = Decimals Then
                        xK3 = xK3 & modMain.DezimalTrenner
                    End If

                    For xZ = 1 To xS
                        xK3 = xK3 + "0"
                    Next

                End If
            End If
        Else
            Return "-"
        End If

        Return xK3 & " " & xK2
    End Function

    ''' <summary>
    ''' Fills placeholders in the template from the settings and puts the base URL in front. The
    ''' binary compare makes the placeholder match case-sensitive. Under Resume Next a failing value
    ''' is skipped and the remaining placeholders are still filled.
    ''' </summary>
    Public Function iLink(ByVal Action As iLinkAction) As String
        On Error Resume Next

        Dim strURL As String = My.Settings.AppiLinkParameter
        strURL = VB.Replace(strURL, "#A#", CStr(Action), 1, -1, vbBinaryCompare)
        strURL = VB.Replace(strURL, "#S#", ErmittleSchlüssel, 1, -1, vbBinaryCompare)
        strURL = VB.Replace(strURL, "#V#", ProgrammVersion, 1, -1, vbBinaryCompare)
        strURL = VB.Replace(strURL, "#B#", My.Application.Info.Version.Build, 1, -1, vbBinaryCompare)
        strURL = VB.Replace(strURL, "#L#", GetAppLanguage, 1, -1, vbBinaryCompare)
        strURL = VB.Replace(strURL, "#T#", xLizenz, 1, -1, vbBinaryCompare)
        Return My.Settings.AppiLinkURL & strURL
    End Function

    ''' <summary>
    ''' Focuses the grid and makes nRow the only selected row. An index outside the rows is ignored.
    ''' When nRow is already selected, nothing changes, so other selected rows stay selected.
    ''' </summary>
    Public Sub SelCell(ByVal GridVar As System.Windows.Forms.DataGridView, ByVal nRow As Integer)
        On Error Resume Next

        Dim i As Integer

        With GridVar
            .Focus()

            If nRow >= 0 And nRow < .Rows.Count Then
                If .Rows(nRow).Selected = False Then
                    For i = 0 To .Rows.Count - 1
                        If i = nRow Then
                            .Rows(i).Selected = True
                        Else
                            .Rows(i).Selected = False
                        End If
                    Next
                End If
            End If

        End With
    End Sub

    ''' <summary>
    ''' Draws the image at its native size at the control's Left and Top. These are parent
    ''' coordinates, so the drawing lines up with the control only when e paints the parent surface.
    ''' </summary>
    Public Sub PaintImageItself(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal ImageControl As System.Windows.Forms.PictureBox)
        Dim R As Rectangle
        R.X = ImageControl.Left
        R.Y = ImageControl.Top
        R.Width = ImageControl.Image.Width
        R.Height = ImageControl.Image.Height
        e.Graphics.DrawImage(ImageControl.Image, R)
    End Sub


    ''' <summary>
    ''' "-1" marks a setting as unset. The label is reached only on a runtime error, which returns
    ''' an empty string.
    ''' </summary>
    Public Function GetSettingOrDefaultValue(ByVal SettingValue As String, ByVal DefaultValue As String) As String
        On Error GoTo fehler1
        If SettingValue = "-1" Then
            Return DefaultValue
        Else
            Return SettingValue
        End If
fehler1:
        Return ""
    End Function

    ''' <summary>
    ''' Only values above 0 and up to 1 are applied, and any other value leaves the opacity as it
    ''' is. An error reading the setting makes the window fully opaque.
    ''' </summary>
    Public Sub SetWindowOpacity(ByVal Fenster As System.Windows.Forms.Form)
        On Error GoTo Fehler1
        Dim xtrans As Double = My.Settings.AppFensterDurchsichtigkeit

        If xtrans > 0 And xtrans <= 1 Then
            Fenster.Opacity = xtrans
        End If
        Exit Sub
Fehler1:
        Fenster.Opacity = 1
    End Sub

    Public Sub SetKeyboardLayout(ByVal KeyboardLayoutID As Int64)
        On Error Resume Next

        ' -1 means no layout was given, so the system default input language is restored.
        If KeyboardLayoutID = -1 Then
            'Kein Tastaturlayout angegeben. Dann Standard festlegen.
            If System.Windows.Forms.InputLanguage.CurrentInputLanguage.Handle <> System.Windows.Forms.InputLanguage.DefaultInputLanguage.Handle Then
                System.Windows.Forms.InputLanguage.CurrentInputLanguage = InputLanguage.DefaultInputLanguage
            End If
        Else
            ' Searches the installed input languages for a matching handle. With no match the
            ' current layout stays.
            If System.Windows.Forms.InputLanguage.CurrentInputLanguage.Handle <> CType(KeyboardLayoutID, System.IntPtr) Then
                Dim InputLang As InputLanguage
                For Each InputLang In InputLanguage.InstalledInputLanguages
                    If InputLang.Handle = CType(KeyboardLayoutID, System.IntPtr) Then
                        InputLanguage.CurrentInputLanguage = InputLang
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' A missing file plays nothing. If playback fails, any sound still running is stopped.
    ''' </summary>
    Public Sub PlayAudio(ByVal FileName As String, ByVal PlayMode As AudioPlayMode)
        On Error GoTo Fehler1
        If FileExists(FileName) Then
            My.Computer.Audio.Play(FileName, PlayMode)
        End If
        Exit Sub
Fehler1:
        On Error Resume Next
        My.Computer.Audio.Stop()
    End Sub

    Public Sub StopAudio()
        On Error Resume Next
        My.Computer.Audio.Stop()
    End Sub

    ''' <summary>
    ''' Double quotes delimit the fields in the lesson files, so each one becomes a single quote.
    ''' The separator is swapped for "&lt;&gt;".
    ''' </summary>
    Public Function TidyUpITrainerText(ByVal TextIn As String, Optional ByVal TrimText As Boolean = False) As String
        Dim strText As String = ""
        On Error Resume Next
        strText = VB.Replace(TextIn, iTrainerTrennzeichen, iTrainerTrennzeichenErsatz)
        strText = VB.Replace(strText, """", "'")
        If TrimText Then
            TidyUpITrainerText = VB.Trim(strText)
        Else
            TidyUpITrainerText = strText
        End If
    End Function


    Public Structure GefundenVar
        Dim Fremdsprache As String
        Dim Heimatsprache As String
        Dim Lektion As String
        Dim Anmerkung As String
    End Structure

    Public Structure AntwortenVar
        Dim VokabelID As Integer
        Dim Vokabeltext As String
        Dim Stelle As Short
    End Structure

    ''' <summary>
    ''' Arrays in a new value of this structure are Nothing until Initialize runs. ReDim(5) gives
    ''' indexes 0 to 5, and the history uses 0 to 4, with 0 as the newest entry.
    ''' </summary>
    Public Structure VokabelnVar
        Dim Abfragen As Integer
        Dim Fremdsprache As String
        Dim Heimatsprache As String
        Dim Anmerkung As String
        ''' <summary>
        ''' DAnt and DDat hold one query direction and FAnt and FDat the other. Answer i and date i
        ''' belong to the same query.
        ''' </summary>
        <VBFixedArray(5)> Dim DAnt() As Short
        <VBFixedArray(5)> Dim DDat() As Date
        <VBFixedArray(5)> Dim FAnt() As Short
        <VBFixedArray(5)> Dim FDat() As Date
        Dim Punkte As Integer
        ''' <summary>
        ''' An index into MLektion, used to give a multi-lesson query date to the word's own lesson.
        ''' </summary>
        Dim Lektion As Integer

        Public Sub Initialize()
            ReDim DAnt(5)
            ReDim DDat(5)
            ReDim FAnt(5)
            ReDim FDat(5)
        End Sub

    End Structure

    Private Structure BrowseInfo
        Dim hWndOwner As Integer
        Dim pIDLRoot As Integer
        Dim pszDisplayName As Integer
        Dim lpszTitle As Integer
        Dim ulFlags As Integer
        Dim lpfnCallback As Integer
        Dim lParam As Integer
        Dim iImage As Integer
    End Structure

    Public Structure DirectHelpVar
        Dim HeaderText As String
        Dim InformationID As Integer
        Dim DescriptionText As String
        Dim X As Integer
        Dim Y As Integer
        Dim OwnerControl As Object
        Dim OwnerWindow As Object
    End Structure

    Public Structure GridDimensionVar
        Dim ColStart As Integer
        Dim RowStart As Integer
        Dim ColEnd As Integer
        Dim RowEnd As Integer
    End Structure

    ''' <summary>
    ''' One lesson header per loaded lesson in a multi-lesson query. DatumLetzteAbfrage is updated
    ''' there instead of the single-lesson global.
    ''' </summary>
    Public Structure MLektionVar
        Dim Name As String
        Dim HeaderVersion As String
        Dim DatumErstellung As Date
        Dim DatumLetztesEditieren As Date
        Dim DatumLetzteAbfrage As Date
        Dim Autor As String
        Dim Anmerkung As String
    End Structure

    Public Structure POINTAPI
        Dim X As Integer
        Dim Y As Integer
    End Structure

    Public Structure ProtokollEintragVar
        Dim AbgefragteBedeutung As Integer
        Dim Prozent As Integer
        Dim Richtig As Integer
        Dim Abgefragt As Integer
        Dim Datum As Date
        Dim Nutzer As String
        Dim Lektion As String
        Dim Note As Short
        Dim ZeitGesamt As Date
        Dim Sprache As String
        Dim Uhrzeit As Date
        Dim Abfrageart As Integer
        Dim sVok As String
    End Structure

    Public Structure Rect
        Dim L As Integer
        Dim T As Integer
        Dim R As Integer
        Dim B As Integer
    End Structure

    Public Structure VokabelTauschbörseVar
        Dim HeimatSprache As String
        Dim FremdSprache As String
        Dim Titel As String
        Dim Anmerkung As String
        Dim Autor As String
        Dim Stand As String
        Dim EintragsArt As String
        Dim AnzahlLektionen As Long
        Dim AnzahlVokabeln As Long
        Dim Dateiname As String
        Dim Dateigröße As String
    End Structure

    ''' <summary>
    ''' With DateTimeDefault, DecryptDateTime infers the layout from the string length.
    ''' </summary>
    Public Enum DateTimeTypeEnum As Integer
        DateAndTime = 1
        OnlyDate = 2
        OnlyTime = 3
        DateTimeDefault = -1
    End Enum

    Public Enum iLinkAction As Integer
        Update = 0
        VokabelTauschbörse = 1
        RegNow = 2
        NewKey = 3
    End Enum

    Public Enum eAbgefragteBedeutung As Integer
        Fremdsprache = 1
        Heimatsprache = 2
        Beliebig = 3
    End Enum

    Public Enum eAbfrageArt As Integer
        NormaleAbfrage = 0
        MultipleChoiceAbfrage = 1
    End Enum

    Public Enum eAbfrageErgebnis As Short
        RichtigOhneTipp = RichtigkeitsfaktorNorm
        Richtig = RichtigkeitsfaktorNormTip
        Falsch = RichtigkeitsfaktorNormFalsch
    End Enum

    Public Function ZallarelLizenzen(ByRef i As Integer) As String
        Return xLizenz
    End Function

    ''' <summary>
    ''' Writes two hex digits per character, and the leading "0" pads codes below 16, so 10 becomes
    ''' 0A. The result is a String returned as Object.
    ''' </summary>
    Public Function Str2Hex(ByRef Str) As Object
        Dim i
        Dim xLen
        Dim Result As String

        xLen = Len(Str)
        Result = ""
        'Jedes Zeichen einzeln bearbeiten
        For i = 1 To xLen
            Result = Result & VB.Right("0" & Hex(Asc(Mid(CStr(Str), i, 1))), 2)
        Next i
        Return Result
    End Function

    ''' <summary>
    ''' "#" characters are removed first. Pairs are read from the left, so an odd final digit is
    ''' dropped, and five digits give two characters.
    ''' </summary>
    Public Function Hex2Str(ByVal strHex As String) As String
        Dim Left__zu__Right As Integer
        Dim xHex As String
        Hex2Str = ""
        xHex = strHex.Replace("#", "")
        For Left__zu__Right = 1 To Len(xHex) - 1 Step 2
            Hex2Str = Hex2Str & VB.Chr(Val("&h" & VB.Mid(xHex, Left__zu__Right, 2)))
        Next Left__zu__Right
    End Function

    ''' <summary>
    ''' Wraps a 1-based position onto the key slots 1 to UBound(a), so the key repeats. With UBound
    ''' 20, position 45 becomes 25 and then 5, and position 40 maps to slot 20. Slot 0 is never
    ''' read.
    ''' </summary>
    Private Function VirtPos(ByVal i As Long, ByVal a() As Integer) As Integer
        If i > UBound(a) Then
            Return VirtPos(i - UBound(a), a)
        Else
            Return a(CInt(i))
        End If
    End Function

    ''' <summary>
    ''' Adds with wraparound at FarbeZiemlichLangsam (N). For example, i + j = N + 3 gives 3.
    ''' </summary>
    Private Function addToIndex(ByVal i As Integer, ByVal j As Integer) As Integer
        If i + j > FarbeZiemlichLangsam Then
            Return i + j - FarbeZiemlichLangsam
        Else
            Return i + j
        End If
    End Function

    ''' <summary>
    ''' Undoes addToIndex for the same j. From the result 3, 3 - j is negative, so adding N gives
    ''' back the original i.
    ''' </summary>
    Private Function GetOfIndex(ByVal i As Integer, ByVal j As Integer) As Integer
        If i - j < 0 Then
            Return i - j + FarbeZiemlichLangsam
        Else
            Return i - j
        End If
    End Function

    ''' <summary>
    ''' Pads the text with spaces to max characters, shifts the code of character i by key character
    ''' i with the key repeating, and hex-encodes the shifted text. Text already at max length or
    ''' longer is not padded.
    ''' </summary>
    Public Function jkEncrypt(ByVal strToEncode As String, ByVal max As Integer) As String
        Dim strModul As String = "YOUR-CIPHER-KEY-HERE"
        Dim strEncrypt As String
        Dim strcrypt As String
        Dim i As Long
        Dim a() As Integer

        'das Passwort muss auf max Zeichen aufgefüllt werden,
        'um Sicherheitsprobleme zu minimieren
        strEncrypt = strToEncode
        Do While Len(strEncrypt) < max
            strEncrypt = strEncrypt & " "
        Loop

        'die Zeichen in einzelne Integerzahlen umwandeln
        ReDim a(Len(strModul))
        For i = 1 To UBound(a)
            ' Right keeps the key from position i onward and Asc reads its first character, so
            ' a(i) is the code of key character i.
            a(i) = Asc(Right(strModul, Len(strModul) - i + 1))
        Next i

        strcrypt = ""
        For i = 1 To Len(strEncrypt)
            strcrypt = strcrypt + VB.Chr(addToIndex(Asc(Right(strEncrypt, Len(strEncrypt) - i + 1)), VirtPos(i, a)))
        Next i

        jkEncrypt = Str2Hex(strcrypt)
    End Function

    ''' <summary>
    ''' Nothing or empty input gives an empty string. The hex text is turned back into characters,
    ''' and each code has the key offset for its position removed.
    ''' </summary>
    Public Function jkDecrypt(ByVal strToDecode As String) As String
        Dim strModul As String = "YOUR-CIPHER-KEY-HERE"
        Dim strEncrypt As String
        Dim strcrypt As String
        Dim i As Long
        Dim a(), b() As Integer

        jkDecrypt = ""
        If strToDecode = Nothing Then Exit Function
        If strToDecode = "" Then Exit Function

        ReDim a(Len(strModul))
        strToDecode = Hex2Str(strToDecode)
        ReDim b(Len(strToDecode))

        'die Zeichen in einzelne Integerzahlen umwandeln
        For i = 1 To UBound(a)
            a(i) = Asc(Right(strModul, Len(strModul) - i + 1))
        Next i

        strcrypt = ""
        For i = 1 To Len(strToDecode)
            strcrypt = strcrypt + VB.Chr(GetOfIndex(Asc(Right(strToDecode, Len(strToDecode) - i + 1)), VirtPos(i, a)))
        Next i

        'Leerzeichen entfernen
        strEncrypt = VB.Trim(strcrypt)

        'Rückgabewert vorbereiten
        jkDecrypt = strEncrypt
    End Function

    ''' <summary>
    ''' Reads hex bytes, with "#" ignored. The first byte only seeds a running state w. Each later
    ''' byte is XORed with the high byte of w, and then w is recomputed from that byte and the old
    ''' w, so every character depends on all earlier bytes.
    ''' </summary>
    Public Function jkDecrypt_pas(ByVal strToDecode As String) As String
        Dim iIndex As Short
        Dim j As Integer = 2734
        Dim k As Integer = 6619
        Dim a() As Byte
        Dim i, x, w As UInt64
        Dim strcrypt As String
        Dim y As Short
        Dim z As String
        Dim xx As String
        jkDecrypt_pas = ""

        If strToDecode = Nothing Then Exit Function
        If strToDecode = "" Then Exit Function

        strToDecode = strToDecode.Replace("#", "")
        If strToDecode = "" Then Exit Function

        If Len(strToDecode) < 6 Then Exit Function
        '6 = Mindestlänge eines verschlüsselten Zeichen

        If InStr(strToDecode, "!") > 0 Then Exit Function
        '! kommt im Hexstring nicht vor

        y = CShort(Len(strToDecode))
        ' Byte k comes from hex digits 2k+1 and 2k+2. Six digits give three bytes: the seed and
        ' two characters.
        ReDim a(Len(strToDecode) \ 2 - 1)
        For iIndex = 1 To Len(strToDecode) - 1 Step 2
            z = "&h" & Mid(strToDecode, iIndex, 2)
            a(iIndex \ 2) = CByte(Val(z))
        Next iIndex

        i = a(0)
        w = i
        strcrypt = ""
        For iIndex = 1 To UBound(a)
            ' The seed is at most 255, so its high byte is 0 and the first character equals its
            ' byte. The modulus then keeps w below 65535, so w >> 8 stays within 0 to 255.
            strcrypt = strcrypt + System.Convert.ToChar(a(iIndex) Xor (w >> 8))
            x = System.Convert.ToUInt64((((a(iIndex) + w) * j) + k) Mod 65535)
            w = x
        Next iIndex

        'Leerzeichen entfernen
        xx = VB.Trim(strcrypt)

        jkDecrypt_pas = xx
    End Function
    ''' <summary>
    ''' GetPrivateProfileString fills the space buffer and returns the number of characters copied,
    ''' and Left keeps exactly that many. A missing key yields xDefault.
    ''' </summary>
    Public Function ReadINIString(ByVal INIFile As String, ByVal Section As String, ByVal key As String, ByVal xDefault As String) As String
        Dim buffer As String
        Dim X As Long
        buffer = Space(FarbeZiemlichLangsam)
        X = GetPrivateProfileString(Section, key, xDefault, buffer, FarbeZiemlichLangsam, INIFile)
        ReadINIString = VB.Left(buffer, CInt(X))
    End Function

    Public Enum CSIDLS As Integer
        CSIDL_DESKTOP = &H0
        CSIDL_INTERNET = &H1
        CSIDL_PROGRAMS = &H2
        CSIDL_CONTROLS = &H3
        CSIDL_PRINTERS = &H4
        CSIDL_PERSONAL = &H5
        CSIDL_FAVORITES = &H6
        CSIDL_STARTUP = &H7
        CSIDL_RECENT = &H8
        CSIDL_SENDTO = &H9
        CSIDL_BITBUCKET = &HA
        CSIDL_STARTMENU = &HB
        CSIDL_MYMUSIC = &HD
        CSIDL_MYVIDEO = &HE
        CSIDL_DESKTOPDIRECTORY = &H10
        CSIDL_DRIVES = &H11
        CSIDL_NETWORK = &H12
        CSIDL_NETHOOD = &H13
        CSIDL_FONTS = &H14
        CSIDL_TEMPLATES = &H15
        CSIDL_COMMON_STARTMENU = &H16
        CSIDL_COMMON_PROGRAMS = &H17
        CSIDL_COMMON_STARTUP = &H18
        CSIDL_COMMON_DESKTOPDIRECTORY = &H19
        CSIDL_APPDATA = &H1A
        CSIDL_PRINTHOOD = &H1B
        CSIDL_LOCAL_APPDATA = &H1C
        CSIDL_COMMON_FAVORITES = &H1F
        CSIDL_INTERNET_CACHE = &H20
        CSIDL_COOKIES = &H21
        CSIDL_HISTORY = &H22
        CSIDL_COMMON_APPDATA = &H23
        CSIDL_WINDOWS = &H24
        CSIDL_SYSTEM = &H25
        CSIDL_PROGRAM_FILES = &H26
        CSIDL_MYPICTURES = &H27
        CSIDL_PROFILE = &H28
        CSIDL_SYSTEMX86 = &H29
        CSIDL_PROGRAM_FILES_COMMON = &H2B
        CSIDL_COMMON_TEMPLATES = &H2D
        CSIDL_COMMON_DOCUMENTS = &H2E
        CSIDL_COMMON_ADMINTOOLS = &H2F
        CSIDL_ADMINTOOLS = &H30
    End Enum

    ''' <summary>
    ''' The 260-character buffer matches the Windows path limit. On success the text up to the first
    ''' null is returned. On any other return code no value is assigned, so callers get Nothing.
    ''' </summary>
    Public Function GetSpecialFolder(ByVal CSIDL As CSIDLS, Optional ByVal Create As Boolean = False, Optional ByVal Verify As Boolean = False) As String
        Dim bufferString As String
        Dim lFlags As Long, lReturn As Long
        bufferString = Space(260)
        lFlags = CSIDL

        If Create Then lFlags = lFlags Or CSIDL_FLAG_CREATE

        ' Without Verify the path comes back even when the folder does not exist.
        If Not Verify Then lFlags = lFlags Or CSIDL_FLAG_DONT_VERIFY

        lReturn = SHGetFolderPath(0, lFlags, 0, 0, bufferString)
        Select Case lReturn
            Case 0
                GetSpecialFolder = Left(bufferString, InStr(1, bufferString, vbNullChar) - 1)
            Case 1
            Case E_INVALIDARG
            Case Else
        End Select
    End Function

    Public Function LokalerHTMLPfad(ByVal eingabe As String) As String
        Dim vorsilbe, ergebnis As String

        ergebnis = eingabe
        vorsilbe = "file://"
        ergebnis = vorsilbe & VB.Replace(ergebnis, "\", "/", 1, -1, vbBinaryCompare)
        ergebnis = VB.Replace(ergebnis, "/Program Files/", "/Programme/", 1, -1, vbBinaryCompare)

        LokalerHTMLPfad = ergebnis
    End Function

End Module
