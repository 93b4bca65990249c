' Builds a machine-specific numeric key from the processor revision, level and type and the serial
' number of the Windows drive, and offers helpers for the Windows and system directories and the
' version strings. ErmittleSchlüssel drives the flow: LaufwerksID finds the drive root through
' GetWindowsDir and asks GetVolumeInformation for its serial, and ProzessorInfo reads
' GetSystemInfo and splits the revision with HiByte and LoByte. The digits are then strung
' together between fixed prefix and suffix characters. The API helpers swallow errors, so failures
' surface as default values rather than exceptions.
Imports Microsoft.VisualBasic.Compatibility

Module modLizenz

    Public AppVersionsName As String
    Public AppVersionsInfo As String

    ''' <summary>
    ''' Field order mirrors the Win32 SYSTEM_INFO structure that GetSystemInfo fills by reference;
    ''' only the processor fields are read here.
    ''' </summary>
    Private Structure SYSTEM_INFO
        Dim dwOemID As Integer
        Dim dwPageSize As Integer
        Dim lpMinimumApplicationAddress As Integer
        Dim lpMaximumApplicationAddress As Integer
        Dim dwActiveProcessorMask As Integer
        Dim dwNumberOfProcessors As Integer
        Dim dwProcessorType As Integer
        Dim dwAllocationGranularity As Integer
        Dim wProcessorLevel As Short
        Dim wProcessorRevision As Short
    End Structure

    Private Declare Sub GetSystemInfo Lib "kernel32" (ByRef lpSystemInfo As SYSTEM_INFO)

    ''' <summary>
    ''' ErsteZahlCode opens and LetzteZahlCode closes every key built by ErmittleSchlüssel.
    ''' </summary>
    Private Const ErsteZahlCode As String = "7"
    Private Const LetzteZahlCode As String = "9"
    Private Const ErsteZahlGegenCode As String = "8"
    Private Const LetzteZahlGegenCode As String = "5"
    Private Const ZahlNullErsetzenDurch As String = "3"

    ''' <summary>
    ''' ANSI entry points writing into caller-supplied String buffers; callers pass a buffer of 255
    ''' spaces and its length.
    ''' </summary>
    Private Declare Function GetSystemDirectory Lib "kernel32" Alias "GetSystemDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Private Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Private Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer

    Public Enum eProcInfo
        NumberOfProcessors
        ProcessorType
        ProcessorLevel
        ProcessorRevision
    End Enum

    ''' <summary>
    ''' Example: 770 is &amp;H0302; (770 And &amp;HFF00) is 768, and 768 \ 256 gives 3. On error the
    ''' function returns 0.
    ''' </summary>
    Private Function HiByte(ByVal wParam As Short) As Byte
        ' Extrahiert die höherwertigen 8 Bit eines Wertes
        Dim dwTempValue As Short
        On Error GoTo L0
        dwTempValue = (wParam And &HFF00&) \ &H100
        HiByte = CByte(dwTempValue)
L0:
    End Function

    Private Function LoByte(ByVal wParam As Short) As Byte
        Dim dwTempValue As Short
        On Error GoTo L0
        dwTempValue = wParam And &HFF&
        LoByte = CByte(dwTempValue)
L0:
    End Function

    Public Function LaufwerksID() As String
        Dim i As Integer
        Dim Dummy1 As Integer
        Dim dw1 As Integer
        Dim dw2 As Integer

        Dim strSystemLwZ As String
        Dim vsn As New VB6.FixedLengthString(255)
        Dim strVol As String
        Dim strLZK As String

        On Error Resume Next

        strVol = Space(255)
        strLZK = GetWindowsDir()
        ' The first three characters of the Windows directory give the drive root, e.g. C:\ from
        ' C:\Windows\.
        strSystemLwZ = Microsoft.VisualBasic.Left(strLZK, 3)
        ' dw1 receives the volume serial number; if the call fails under Resume Next it stays 0
        ' and the result is "0".
        i = GetVolumeInformation(strSystemLwZ, strVol, Len(strVol), dw1, dw2, dw2, vsn.Value, Len(vsn.Value))
        LaufwerksID = CStr(dw1)
    End Function

    Public Function ProzessorInfo(ByVal nInfo As eProcInfo) As String
        Dim Systeminfo As SYSTEM_INFO
        On Error GoTo L0
        GetSystemInfo(Systeminfo)

        Select Case nInfo
            Case eProcInfo.NumberOfProcessors
                ProzessorInfo = CStr(Systeminfo.dwNumberOfProcessors)
            Case eProcInfo.ProcessorType
                ProzessorInfo = CStr(Systeminfo.dwProcessorType)
            Case eProcInfo.ProcessorLevel
                ProzessorInfo = CStr(Systeminfo.wProcessorLevel)
            Case eProcInfo.ProcessorRevision
                ' Example: a revision of 770 (&H0302) gives "770, Model 3, Stepping 2".
                ProzessorInfo = CStr((Systeminfo.wProcessorRevision)) & ", Model " & CStr(HiByte(Systeminfo.wProcessorRevision)) & ", Stepping " & CStr(LoByte(Systeminfo.wProcessorRevision))
            Case Else
                ProzessorInfo = ""
        End Select
L0:
    End Function

    ''' <summary>
    ''' Example: revision "770, Model 3, Stepping 2", level "6", type "586" and serial 123456789
    ''' give 7 + 77032 + 6 + 586 + 789 + 9, i.e. "77703265867899".
    ''' </summary>
    Public Function ErmittleSchlüssel() As String
        Dim j As Integer
        Dim SchlüsselString As String
        Dim LaufwerkSch As String
        Dim Sch1 As String
        Dim Sch2 As String
        Dim Sch3 As String

        LaufwerkSch = LaufwerksID()
        Sch1 = ProzessorInfo(eProcInfo.ProcessorRevision)
        Sch2 = ProzessorInfo(eProcInfo.ProcessorLevel)
        Sch3 = ProzessorInfo(eProcInfo.ProcessorType)

        ' Only the last three characters of the serial enter the key, e.g. "789" from "123456789";
        ' shorter serials are kept whole.
        If Len(LaufwerkSch) > 3 Then LaufwerkSch = Microsoft.VisualBasic.Right(LaufwerkSch, 3)


        SchlüsselString = ErsteZahlCode
        ' Keeping digits only drops the ", Model" and ", Stepping" text, so only the numbers of
        ' the revision string remain.
        For j = 1 To Len(Sch1)
            If IsNumeric(Microsoft.VisualBasic.Mid(Sch1, j, 1)) Then SchlüsselString = SchlüsselString & Microsoft.VisualBasic.Mid(Sch1, j, 1)
        Next j
        For j = 1 To Len(Sch2)
            If IsNumeric(Microsoft.VisualBasic.Mid(Sch2, j, 1)) Then SchlüsselString = SchlüsselString & Microsoft.VisualBasic.Mid(Sch2, j, 1)
        Next j
        For j = 1 To Len(Sch3)
            If IsNumeric(Microsoft.VisualBasic.Mid(Sch3, j, 1)) Then SchlüsselString = SchlüsselString & Microsoft.VisualBasic.Mid(Sch3, j, 1)
        Next j
        SchlüsselString = SchlüsselString & LaufwerkSch & LetzteZahlCode

        ErmittleSchlüssel = SchlüsselString
    End Function

    Public Function GetWindowsDir() As String
        Dim retVal As String
        Dim Dummy2 As Short
        On Error Resume Next
        retVal = Space(255)
        Dummy2 = GetWindowsDirectory(retVal, Len(retVal))
        ' The API returns the number of characters written, so Left cuts off the space padding; if
        ' the call fails the count is 0 and the result ends up as a lone backslash.
        retVal = Microsoft.VisualBasic.Left(retVal, Dummy2)
        If Microsoft.VisualBasic.Right(retVal, 1) <> "\" Then retVal = retVal & "\"
        GetWindowsDir = retVal
    End Function

    Public Function GetSystemDir() As String
        Dim retVal As String
        Dim Dummy2 As Integer
        On Error Resume Next
        retVal = Space(255)
        Dummy2 = GetSystemDirectory(retVal, Len(retVal))
        retVal = Microsoft.VisualBasic.Left(retVal, Dummy2)
        If Microsoft.VisualBasic.Right(retVal, 1) <> "\" Then retVal = retVal & "\"
        GetSystemDir = retVal
    End Function

    Public Sub GetVersionsInfo()
        ' Assign version and other info:
        ' ==============================
        AppVersionsName = xLizenz
        ' Both version fields end up holding the same value.
        AppVersionsInfo = AppVersionsName
    End Sub

End Module
