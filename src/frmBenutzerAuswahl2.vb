''' <summary>
''' Lists the user folders found under a source path in a checklist, leaving out the current user's
''' own folder, and lets the user tick some or all of them before closing with OK or Cancel. Call
''' LadeSchueler before showing the form so the list is filled.
''' </summary>
Public Class frmBenutzerAuswahl2
    Public Sub LadeSchueler(ByVal quellpfad As String)
        Dim FileName As String

        ' Any error in this method, such as an unreadable folder, is not reported to the caller.
        On Error Resume Next
        Me.CheckedListBox1.Items.Clear()
        ' This runs after Clear, so if it fires CheckedChanged, that handler finds no items to
        ' change.
        Me.CheckBoxAlle.Checked = False

        For Each FileName In Benutzernamen(quellpfad)
            'Von der Liste ausnehmen: die Datei für den derzeitigen Benutzer
            If My.Settings.BenutzerPfad <> (quellpfad & FileName & ".ovb") Then
                Me.CheckedListBox1.Items.Add(FileName)
            End If
        Next

    End Sub

    ''' <summary>
    ''' The users in quellpfad: every subfolder matching *.ovb, named without its extension.
    ''' </summary>
    Public Shared Function Benutzernamen(ByVal quellpfad As String) As List(Of String)
        Dim dinfo As New System.IO.DirectoryInfo(quellpfad)
        Dim FileList As System.IO.DirectoryInfo() = dinfo.GetDirectories("*.ovb")
        Dim datei As IO.DirectoryInfo
        Dim FileName As String
        Dim Namen As New List(Of String)

        For Each datei In FileList
            FileName = datei.Name
            ' Drops the four-character extension: Kurs.ovb has 8 characters, so the first 4 give
            ' Kurs.
            FileName = Mid(FileName, 1, Len(FileName) - 4)
            Namen.Add(FileName)
        Next
        Return Namen
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CheckBoxAlle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAlle.CheckedChanged
        Dim i As Int32
        For i = 0 To Me.CheckedListBox1.Items.Count - 1
            ' CheckState converts to Boolean here: Unchecked gives False, and both Checked and
            ' Indeterminate give True.
            Me.CheckedListBox1.SetItemChecked(i, Me.CheckBoxAlle.CheckState)
        Next
    End Sub
End Class
