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
        MyProject.Forms.frmLogin.Dispose()
        Dim Login = MyProject.Forms.frmLogin
        Login.Show()
        Login.Benutzer.Text = Name
        Login.OK_Button.PerformClick()
        Return UserPath
    End Function

    Function Main() As Integer
        StartTests.Register()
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
        Return If(Failed = 0, 0, 1)
    End Function

End Module
