' Runs every test of the modules below in this order, through the program's own default form
' instances, and prints "N passed, N failed".
Imports ObneZo
Imports ObneZo.My

Module Runner

    Private ReadOnly Tests As New List(Of KeyValuePair(Of String, Action))

    Sub Add(ByVal Name As String, ByVal Test As Action)
        Tests.Add(New KeyValuePair(Of String, Action)(Name, Test))
    End Sub

    Sub Check(ByVal Condition As Boolean, ByVal What As String)
        If Not Condition Then Throw New Exception("check failed: " & What)
    End Sub

    ' Runs Action once the next modal dialog is open (a timer fires inside its message loop).
    Sub WhenDialogOpens(ByVal Action As Action)
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               T.Stop()
                               Action()
                           End Sub
        T.Start()
    End Sub

    ' A fresh user, logged in through the login dialog; returns the user folder.
    Function LoginAs(ByVal Name As String) As String
        If Directory.Exists(PfadBenutzerProgramData & Name & ".ovb") Then Directory.Delete(PfadBenutzerProgramData & Name & ".ovb", True)
        MyProject.Forms.frmLogin.Dispose()
        Dim Login = MyProject.Forms.frmLogin
        Login.Show()
        Login.Benutzer.Text = Name
        Login.OK_Button.PerformClick()
        Return UserPath
    End Function

    ' A language and a lesson made through the program's dialogs, the lesson holding Wörter
    ' ("fremd=heimisch"), saved and selected in the main window.
    Sub MakeLesson(ByVal Sprache As String, ByVal Lektion As String, ByVal ParamArray Wörter As String())
        Dim Haupt = MyProject.Forms.frmVokabelTrainer
        If Not Haupt.LB_Sprachen.Items.Contains(Sprache) Then
            MyProject.Forms.frmSpracheErstellen.Dispose()
            MyProject.Forms.frmSpracheErstellen.Show()
            MyProject.Forms.frmSpracheErstellen.Sprachenname_Feld.Text = Sprache
            MyProject.Forms.frmSpracheErstellen.OK.PerformClick()
        End If
        Haupt.LB_Sprachen.SelectedItem = Sprache
        MyProject.Forms.frmLektionErstellen.Dispose()
        MyProject.Forms.frmLektionErstellen.Show()
        MyProject.Forms.frmLektionErstellen.Lektionsname_Feld.Text = Lektion
        MyProject.Forms.frmLektionErstellen.OK.PerformClick()
        Haupt.LB_Lektionen.SelectedItem = Lektion
        For Each Wort In Wörter
            VokabelEinfügen(Wort.Split("="c)(0), Wort.Split("="c)(1), "")
        Next
        SchreibeVokabeln()
    End Sub

    ' The words of a lesson file, foreign side, in file order.
    Function WordsIn(ByVal Lektion As String) As String
        LeseVokabeln()
        Return String.Join(",", Enumerable.Range(1, AktuelleAnzahlVokabeln).Select(Function(i) Vokabeln(i).Fremdsprache))
    End Function

    Function Main() As Integer
        ' Every message box is answered with Yes (OK) as soon as it shows.
        Dim Antworter As New Timer With {.Interval = 300}
        AddHandler Antworter.Tick, Sub()
                                       For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If F.GetType().Name = "MessageBoxForm" Then F.DialogResult = DialogResult.Yes
                                       Next
                                   End Sub
        Antworter.Start()
        StartTests.Register()
        WordListTests.Register()
        ImportTests.Register()
        QuizTests.Register()
        ExcelTests.Register()
        PrintTests.Register()
        ' Last, as its last test ends the program with Application.Exit.
        LoginTests.Register()
        Dim Passed, Failed As Integer
        For Each T In Tests
            Try
                T.Value.Invoke()
                Passed += 1
                Console.WriteLine("ok   " & T.Key)
            Catch ex As Exception
                Failed += 1
                Console.WriteLine("FAIL " & T.Key & ": " & ex.ToString())
            End Try
        Next
        For Each Ordner In Directory.GetDirectories(PfadBenutzerProgramData, "Test_*.ovb")
            Directory.Delete(Ordner, True)
        Next
        Console.WriteLine(Passed & " passed, " & Failed & " failed")
        ' The windows, the default instances among them, are disposed here, not left to the
        ' finalizers at exit.
        For Each Feld In MyProject.Forms.GetType().GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
            Dim F = TryCast(Feld.GetValue(MyProject.Forms), Form)
            If F IsNot Nothing Then F.Dispose()
        Next
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
            F.Dispose()
        Next
        Return If(Failed = 0, 0, 1)
    End Function

End Module
