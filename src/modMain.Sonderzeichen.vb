' Shows or hides the special-character panel on one of three forms. The form is picked by its Name
' and used late-bound, so one routine serves the vocabulary editor, the text-entry query and the
' search form. Showing either lays out one button per character of SpracheSonderZeichen in rows
' that fit the frame width, or, when that string is empty, one centred button with a notice label.
' Any runtime error, including a form that no Case matches, jumps to NoSz and ends the sub without
' further changes.
Partial Module modMain
    Public Sub SZeichen(ByVal Fenster As Form, ByVal Show As Boolean)
        Dim t, i As Integer
        Dim ObjFrm
        Dim SZFont As Font

        On Error GoTo NoSz

        Select Case Fenster.Name
            Case frmVokabelEditor.Name 'Vokabeleditor
                ObjFrm = CType(Fenster, frmVokabelEditor)
            Case frmAbfrageTexteingabe.Name 'Abfrage-Texteingabe
                ObjFrm = CType(Fenster, frmAbfrageTexteingabe)
            Case frmVokabelSuche.Name 'Suchen-Abfrage
                ObjFrm = CType(Fenster, frmVokabelSuche)
            Case Else
                ObjFrm = Nothing
        End Select

        'Sonderzeichen vorher ausblenden
        For i = ObjFrm.SZButton.LBound To ObjFrm.SZButton.UBound
            If i <> 0 Then
                ObjFrm.SZButton(i).Visible = False
            End If
        Next i

        If Show Then 'einblenden
            ' The frame stays hidden while buttons are moved and is shown again only after the
            ' layout is finished.
            ObjFrm.SZFrame.Visible = False
            ObjFrm.ToolTip1.SetToolTip(ObjFrm.Sonderzeichen, _
            "Sonderzeichen ausblenden (Strg + S)")
            ' A toggle that is currently showing the hover image keeps it; otherwise it switches
            ' to the on image.
            If ObjFrm.Sonderzeichen.Image IsNot _
            frmVokabelTrainer.SZeichenHover.Image Then _
            ObjFrm.Sonderzeichen.Image = frmVokabelTrainer.SZeichenOn.Image
            If SpracheSonderZeichen <> "" Then
                t = 1
                ObjFrm.SZButton(0).Visible = True

                ' The font check runs before FontSonderzeichen is assigned, so any fallback
                ' happens first.
                If Not CheckFont(My.Settings.VokabelTrainerSchriftart) Then _
                SetFontGlobal(My.Settings.AppStandardSchriftart)
                ObjFrm.SZButton(0).Font = FontSonderzeichen
                ObjFrm.SZLabel.Visible = False

                ObjFrm.SZButton(0).Width = 25
                ObjFrm.SZButton(0).Height = 25
                ObjFrm.SZLabel.Text = ""

                Dim ii As Integer
                ii = 1

                Dim K As Integer
                ' K is how many 25-pixel buttons with 7-pixel gaps fit in one row. Example: a
                ' frame width of 237 gives (237-7)/32 = 7.19, so K = 7 if Runden rounds to the
                ' nearest integer.
                K = Runden(CDbl((ObjFrm.SZFrame.Width - 7) / (ObjFrm.SZButton(0).Width + 7)), 0)

                Dim SBreite As Integer
                ' This is the leftover width, 237-(7*32+7) = 6 in that example. X then becomes 3
                ' and is reduced to 2, so every row starts at Left 9.
                SBreite = ObjFrm.SZFrame.Width - ((K * (ObjFrm.SZButton(0).Width + 7)) + 7)

                Dim X As Integer
                X = Runden(SBreite / 2, 0)
                If X <= 1 Then X = 0 Else X -= 1

                For i = 0 To Len(SpracheSonderZeichen) - 1
                    If i <> 0 Then
                        ' Control array elements beyond the current bounds are created on demand.
                        If i < ObjFrm.SZButton.LBound Or i > ObjFrm.SZButton.UBound Then
                            ObjFrm.SZButton().Load(i)
                        End If
                        ' t counts the buttons in the current row, and ii counts the rows. With K
                        ' = 7 and ten characters, indices 0 to 6 fill the first row and 7 to 9 the
                        ' second.
                        If t < K Then 'Breite OK
                            ObjFrm.SZButton(i).Left = ObjFrm.SZButton(i - 1).Left + ObjFrm.SZButton(i - 1).Width + 7
                            ObjFrm.SZButton(i).Top = ObjFrm.SZButton(i - 1).Top
                            t += 1
                        Else 'Breite zu gross --> neue Zeile + Links auf rechten Rand + 7
                            ObjFrm.SZButton(i).Left = 7 + X
                            ObjFrm.SZButton(i).Top = ObjFrm.SZButton(i - 1).Top + ObjFrm.SZButton(i - 1).Height + 7
                            t = 1
                            ii += 1
                        End If
                    Else
                        ObjFrm.SZButton(0).Left = 7 + X
                        ObjFrm.SZButton(0).Top = 14
                    End If
                    ' Mid is 1-based, so button i shows character i + 1.
                    ObjFrm.SZButton(i).Text = Mid(SpracheSonderZeichen, i + 1, 1)
                    ObjFrm.szbutton(i).UseVisualStyleBackColor = True
                    ObjFrm.SZButton(i).Visible = True
                Next i
                ' The row pitch uses the button width, which equals its height of 25. Two rows
                ' give 2*32+14 = 78.
                ObjFrm.SZFrame.Height = ii * (ObjFrm.SZButton(0).Width + 7) + ObjFrm.SZButton(0).Top
                ObjFrm.SZFrame.Visible = True

                ObjFrm.ToolTip1.SetToolTip(ObjFrm.SZFrame, SZeichenToolTip)
            Else
                If CheckFont("MS Sans Serif") Then
                    SZFont = New Font("MS Sans Serif", 8.0!, FontStyle.Regular)
                    ObjFrm.SZButton(0).Font = SZFont
                End If
                ObjFrm.SZButton(0).Visible = True 'eins einblenden und irgendwie ausfüllen
                ObjFrm.SZButton(0).Visible = True
                ObjFrm.SZLabel.Visible = True
                ObjFrm.SZButton(0).Width = 170
                ObjFrm.SZButton(0).Height = 25
                ObjFrm.SZLabel.Text = "Keine Sonderzeichen vorhanden"
                ' With a 13-pixel label, the frame is 66 high and the button top is 34.
                ObjFrm.SZFrame.Height = ObjFrm.SZLabel.Height + ObjFrm.SZButton(0).Height + 28
                ObjFrm.SZLabel.Left = (ObjFrm.SZFrame.Width / 2) - (ObjFrm.SZLabel.Width / 2)
                ObjFrm.SZLabel.Top = 14
                ObjFrm.SZButton(0).Left = (ObjFrm.SZFrame.Width / 2) - (ObjFrm.SZButton(0).Width / 2)
                ObjFrm.SZButton(0).Top = 21 + ObjFrm.SZLabel.Height
                ObjFrm.SZButton(0).Text = "Sonderzeichen anpassen..."
                ObjFrm.SZFrame.Visible = True
                ObjFrm.ToolTip1.SetToolTip(ObjFrm.SZFrame, SZeichenToolTip)
                ObjFrm.ToolTip1.SetToolTip(ObjFrm.SZLabel, SZeichenToolTip)
            End If
        Else
            ObjFrm.SZFrame.Visible = False
            ObjFrm.ToolTip1.SetToolTip(ObjFrm.Sonderzeichen, "Sonderzeichen einblenden (Strg + S)")
            ' As when showing, the hover image is left in place.
            If ObjFrm.Sonderzeichen.Image IsNot _
            frmVokabelTrainer.SZeichenHover.Image Then _
            ObjFrm.Sonderzeichen.Image = _
            frmVokabelTrainer.SZeichenOff.Image
        End If

        Exit Sub
NoSz:
    End Sub
End Module
