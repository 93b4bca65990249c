''' <summary>
''' Tells the user that the trial period is over and shows how to buy the full version. The text is
''' built as one RTF string when the form loads, and clicked links open in the system's default
''' handler.
''' </summary>
Public Class frmDemoAbgelaufen
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmDemoAbgelaufen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim copyrighttext As String
        Dim strA As String
        Dim strB As String

        ' Starts the RTF group with a font table, a colour table (black, white, red) and a
        ' page-number header. The brace opened here is closed only by the last character of strB.
        copyrighttext = "{\rtf1\ansi\deff0\deflang1031\widowctrl{\fonttbl{\f0\froman Arial;}{\f1\roman Arial Black;}{\f2\fmodern Courier;}}" _
        & "{\colortbl;\red0\green0\blue0;\red255\green255\blue255;\red255\green0\blue0;}{\header\pard\qr\plain\f0\chpgn\par}" _
        & "\pard\fs10\line\fs20\li140\margl150"

        ' Uses colour 1 of the table, which is black. The text says each query stops after a fifth
        ' of the vocabulary list.
        strA = "\cf1 Lieber Anwender, \line\line der Testzeitraum dieses Programm, in dem es kostenlos als Vollversion arbeitete, ist " _
             & "leider abgelaufen. Trotzdem kann das Programm weiter genutzt werden. Die einzige - natürlich große - Einschränkung " _
             & "besteht darin, dass nach einem Fünftel der Vokabelliste - also jetzt - die jeweilige Abfrage abgebrochen wird." _
             & "\line\par "

        strB = "Sie können das Programm als Vollversion für 19,80 € in unserem Webshop http://www.lernshop.example kaufen! " _
             & "Es ist jeden Cent wert!\line\par\qr Ihr Max Mustermann      \line\par\ql " _
             & "\fs18 \par\ql\line\bf Bestelladresse: \xbf Musterverlag AG, Musterstraße 1, 12345 Musterstadt, Tel 01234-567890 " _
             & "(International: 0049-1234-567890), Fax 01234-567891, E-Mail: info@lernshop.example}"

        ' The parts form valid RTF only in this order, because the header's opening brace is
        ' matched at the end of strB.
        Me.RB2.Rtf = copyrighttext + strA + strB
    End Sub

    Private Sub RB2_LinkClicked(ByVal Sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RB2.LinkClicked
        ' LinkText is the address the rich text box recognised in its text, and Process.Start
        ' passes it to the system's default handler.
        Process.Start(e.LinkText)
    End Sub

    Private Sub LinkLabel1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LinkLabel1.MouseClick
        ' Opens the fixed shop address without relying on the rich text box.
        Process.Start("http://www.lernshop.example")
    End Sub

End Class
