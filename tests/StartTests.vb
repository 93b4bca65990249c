Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Reflection
Imports ObneZo
Imports ObneZo.My

''' <summary>
''' Registers a single test that replays the program's start by hand. It invokes Startup by
''' reflection with no arguments, shows the splash with its timer stopped, and then shows the main
''' window, checking the global state after each step.
''' </summary>
Module StartTests

    Sub Register()
        ' The start as MyApplication runs it: Startup's work, the splash's Load, then the main
        ' window's Load, on the fresh settings file of this run.
        Add("start: paths, fonts and licence state", Sub()
            ' MyApplication_Startup is non-public, so it is found by reflection and invoked with
            ' the application as sender and an empty argument collection.
            Dim Startup = GetType(MyApplication).GetMethod("MyApplication_Startup", BindingFlags.NonPublic Or BindingFlags.Instance)
            Startup.Invoke(MyProject.Application, {MyProject.Application, New StartupEventArgs(New ReadOnlyCollection(Of String)(New String() {}))})
            Dim Splash = MyProject.Forms.frmStartInfo
            Splash.Show()
            ' Stopping the timer keeps the splash's ticks from running on while its Load results
            ' are checked.
            Splash.StartTimer.Enabled = False
            Check(AppPath = Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "AppPath " & AppPath)
            Check(UserPath = "", "no user yet: " & UserPath)
            Check(FontNormal.Name = MySettings.Default.VokabelTrainerSchriftart, "font " & FontNormal.Name)
            Check(xLizenz = "Schullizenz" And Not IstDemo, "licence " & xLizenz)
            Check(LehrerPasswort = "" And Not gesperrt, "no netzwerk.ini")
            Splash.Hide()
            MyProject.Forms.frmVokabelTrainer.Show()
            ' The users folder path and its existence are checked only once the main window has
            ' been shown.
            Check(PfadBenutzerProgramData.EndsWith("Zallarel_Lernprogramme\Vokabeltrainer\Benutzer\"), PfadBenutzerProgramData)
            Check(Directory.Exists(PfadBenutzerProgramData), "users folder")
        End Sub)
    End Sub

End Module
