' Fills an about-style info form: on load it colours the form and its controls, fills the title,
' version, build, description and contact texts, and then calls SetLizenzDesign to show the
' licence edition and the licensee. SetLizenzDesign is public, so it can also be called again from
' outside to refresh those two labels. The two link labels open the same settings values they
' display. A MouseDown on the form, on its labels, on its lines or on its shapes is passed to the
' same MoveTheWindow call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Friend Class frmProgrammInfo
    Inherits System.Windows.Forms.Form
    Dim IsInitializing As Boolean

    ''' <summary>
    ''' Calls GetVersionsInfo before reading xLizenz and FS_Name, so anything that routine sets is
    ''' in place before the two value labels are filled. Beschreibung1 and Beschreibung2 are the
    ''' caption labels for those values.
    ''' </summary>
    Public Sub SetLizenzDesign()

        GetVersionsInfo()

        Beschreibung1.Text = "Programmausgabe"
        ProgrammAusführung.Text = xLizenz
        Beschreibung2.Text = "Lizenziert für"
        ProgrammInfo.Text = FS_Name


    End Sub

    'UPGRADE_WARNING: Event frmPInfo.Load may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub frmPInfo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' ColorTranslator.FromOle reads each hex literal as an OLE colour value, not as an ARGB
        ' value.
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(&HFBCDB5)
        SetWindowOpacity(Me)
        Bottom_Renamed.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0E0E0)
        linkURL.LinkColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
        linkURL.ActiveLinkColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
        linkURL.VisitedLinkColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
        linkEmail.LinkColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
        linkEmail.ActiveLinkColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
        linkEmail.VisitedLinkColor = System.Drawing.ColorTranslator.FromOle(&HB16138)

        '-----------------------------------------------------------------
        lblBuild.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
        Linie1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
        Linie2.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF)
        lblVersion.Text = "Version 50.0"
        lblTitle.Text = "ObneZo"
        lblBuild.Text = "Build " & My.Application.Info.Version.Build
        lblVersion.Text = "Version 50.0"
        lblDescription.Text = "Dieser Vokabeltrainer wurde entwickelt unter der Leitung von Erika und Max Mustermann." & vbCrLf & "Vielen Dank an alle, die bei der Umsetzung dieses Projektes mitgewirkt haben."
        lblHomepageInfo.Text = "Weitere Informationen finden Sie unter http://www.zallarel.example"
        lblDisclaimer.Text = "Copyright© 2010-2017 Zallarel. All rights reserved!"
        ' The link texts come from the same application settings that the click handlers open, so
        ' what is shown and what is opened stay in step.
        linkURL.Text = My.Settings.AppUnsereURL
        linkEmail.Text = My.Settings.AppUnsereEmail

        ' Runs last in Load, after all the fixed texts are set, so the licence labels are filled
        ' by SetLizenzDesign rather than by this handler.
        Call SetLizenzDesign()
    End Sub
    ''' <summary>
    ''' The result simply mirrors IstDemo: it returns True only in the demo case and False
    ''' otherwise.
    ''' </summary>
    Public Function ButtonStateReg() As Boolean

        If IstDemo Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Closing is the only action of the OK button. The form stores no result for its caller.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()

    End Sub
    Private Sub linkURL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles linkURL.Click
        ' Opens the URL stored in the settings, not the link label's current text, so changing
        ' linkURL.Text at runtime does not change where this goes.
        CallWebSite(My.Settings.AppUnsereURL)
    End Sub
    Private Sub linkEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles linkEmail.Click
        ' Like the URL link, this uses the stored settings address rather than the label text.
        CallEmail(My.Settings.AppUnsereEmail)
    End Sub
    Private Sub lblHomepageInfo_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblHomepageInfo.MouseDown
        MoveTheWindow(Me)
    End Sub
    ''' <summary>
    ''' This handler is named after a different label but is wired to ProgrammInfo, the label that
    ''' shows the licensee.
    ''' </summary>
    Private Sub lblLizenzierung_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ProgrammInfo.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub lblTitle_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub imgIcon_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        MoveTheWindow(Me)
    End Sub
    Private Sub Beschreibung1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Beschreibung1.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub Beschreibung2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Beschreibung2.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub Beschreibung3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Beschreibung3.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub Beschreibung4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Beschreibung4.MouseDown
        MoveTheWindow(Me)
    End Sub
    ''' <summary>
    ''' Every MouseDown handler in this form makes the same call. As a result, a press on any wired
    ''' label, line or shape acts the same as a press on the form's own surface.
    ''' </summary>
    Private Sub frmPInfo_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub lblVersion_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblVersion.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub lblBuild_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblBuild.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub lblCompany_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        MoveTheWindow(Me)
    End Sub
    Private Sub lblDescription_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblDescription.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub lblDisclaimer_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblDisclaimer.MouseDown
        MoveTheWindow(Me)
    End Sub
    ''' <summary>
    ''' This handler is wired to ProgrammAusführung, the label that holds the licence edition text
    ''' set in SetLizenzDesign.
    ''' </summary>
    Private Sub Ausführung_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ProgrammAusführung.MouseDown
        MoveTheWindow(Me)
    End Sub
    Private Sub Bottom_Renamed_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Bottom_Renamed.MouseDown
        MoveTheWindow(Me)
    End Sub

    Private Sub Linie1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Linie1.MouseDown
        MoveTheWindow(Me)
    End Sub

    Private Sub Linie2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Linie2.MouseDown
        MoveTheWindow(Me)
    End Sub

    ''' <summary>
    ''' One handler covers all seven shape controls through a single Handles list. A new shape needs
    ''' adding to this list before pressing on it reaches MoveTheWindow.
    ''' </summary>
    Private Sub Shapes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Shape_6.MouseDown, _Shape_5.MouseDown, _Shape_4.MouseDown, _Shape_3.MouseDown, _Shape_2.MouseDown, _Shape_1.MouseDown, _Shape_0.MouseDown
        MoveTheWindow(Me)
    End Sub
End Class
