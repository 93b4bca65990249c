Imports System.Configuration

Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            IstDemo = True

            ' Set logging to a file in the user's app directory
            My.Application.Log.DefaultFileLogWriter.Location = Logging.LogFileLocation.LocalUserApplicationDirectory
            My.Application.Log.DefaultFileLogWriter.BaseFileName = "ObneZo"
            My.Application.Log.WriteEntry("------------------------------------------------------------------------------------------------------------", TraceEventType.Information, xLizenz)
            My.Application.Log.WriteEntry("Starting ObneZo (" & My.Application.Info.Version.ToString & "): " & Now.ToString, TraceEventType.Information, xLizenz)

            ' Try to access a user setting.
            Try
                ' Reading any setting loads the user config file, so a corrupt file throws here at
                ' startup instead of later in a form.
                Dim test As String = My.Settings.AppSprache
            Catch ex As ConfigurationErrorsException
                My.Application.Log.WriteEntry("Error while loading config file - Config file is corrupt", TraceEventType.Information, xLizenz)
                My.Application.Log.WriteException(ex, TraceEventType.Critical, "")
                Dim filename As String
                ' TryCast yields Nothing when the inner exception is not a configuration error, so
                ' confEx.Filename throws and control drops to the outer exception's file name.
                Try
                    ' Get an object with info on the exception
                    Dim confEx As ConfigurationErrorsException = _
                        TryCast(ex.InnerException, ConfigurationErrorsException)
                    ' Get the filename.
                    filename = confEx.Filename
                    ' Get an object with info on the exception
                    My.Application.Log.WriteException(confEx, TraceEventType.Critical, "")
                Catch
                    Try
                        ' The config file name wasn't in the inner exception.
                        ' Maybe it's in the outer exception.
                        filename = ex.Filename
                    Catch
                        ' With no file name the user can only be told about the damage, not
                        ' offered deletion.
                        filename = ""
                    End Try
                End Try

                ' Warn the user.
                If filename <> "" Then
                    ' Only OK deletes the file; Cancel keeps it for manual repair, and both paths
                    ' end the program below.
                    If MsgBox( _
                        "ObneZo hat festgestellt, dass die Einstellungsdatei defekt ist." & vbNewLine & _
                        "Die Datei muss gelöscht und das Programm danach neu gestartet werden." & vbNewLine & _
                        "Klicken Sie auf OK um die Einstellungen zurückzusetzen oder auf Abbrechen, wenn Sie selbst versuchen wollen, die Einstellungsdatei zu reparieren." & _
                        vbNewLine & vbNewLine & filename, MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "ObneZo 50.0") = MsgBoxResult.Ok Then
                        Try
                            ' Delete the file.
                            Kill(filename)
                        Catch
                            ' If deletion fails, the program ends at once without the restart
                            ' advice.
                            e.Cancel = True
                            End
                        End Try
                    End If
                Else
                    MsgBox("ObneZo hat festgestellt, dass die Einstellungsdatei defekt ist." & vbNewLine & _
                        "Die Datei muss gelöscht und das Programm danach neu gestartet werden.", MsgBoxStyle.Critical, "ObneZo 50.0")
                End If

                ' End stops the process immediately, so the rest of this handler never runs on a
                ' corrupt config.
                e.Cancel = True
                ' Close the application.
                End
            Catch otherExceptions As Exception
                ' Warn the user.
                MsgBox( _
                    "ObneZo hat festgestellt, dass die Einstellungsdatei defekt ist." & vbNewLine & _
                    "Die Datei muss gelöscht und das Programm danach neu gestartet werden.", _
                    MsgBoxStyle.Critical, _
                    "ObneZo 50.0")
                My.Application.Log.WriteEntry("Error while loading config file - Config file is corrupt", TraceEventType.Information, xLizenz)
                My.Application.Log.WriteException(otherExceptions, TraceEventType.Critical, "")

                e.Cancel = True
                ' Close the application.
                End
            End Try
            System.Windows.Forms.Application.EnableVisualStyles()

            ' Try to access a user setting.
            Try
                ' Upgrade runs only while this counter is zero or below.
                If My.Settings.LizenzAnzahlAufrufe <= 0 Then
                    My.Application.Log.WriteEntry("Updating application config file: " & Now.ToString, TraceEventType.Information, xLizenz)
                    ' Copy the config settings from the previous assembly version to the current version
                    My.Settings.Upgrade()
                    ' Reset after Upgrade, because Upgrade copies the previous version's values
                    ' over these counters.
                    My.Settings.LizenzAnzahlAufrufe = 0
                    My.Settings.LizenzAnzahlTage = 0
                    SaveSettings()
                    My.Application.Log.WriteEntry("Updated application config file: " & Now.ToString, TraceEventType.Information, xLizenz)
                End If
            Catch ex As ConfigurationErrorsException
                My.Application.Log.WriteEntry("Error while updating config file - Config file is corrupt", TraceEventType.Information, xLizenz)
                My.Application.Log.WriteException(ex, TraceEventType.Critical, "")
                e.Cancel = True
                ' Close the application.
                End
            Catch otherExceptions As Exception
                My.Application.Log.WriteEntry("Error while updating config file - Config file is corrupt", TraceEventType.Information, xLizenz)
                My.Application.Log.WriteException(otherExceptions, TraceEventType.Critical, "")
                ' Unlike configuration errors, other failures are passed on instead of ending the
                ' program here.
                Throw otherExceptions
            End Try

            ' Check if Zallarel is running
            CreateAppMutex()

            ' The loop covers 0 to 10000 inclusive, so Vokabeln needs at least 10001 elements.
            For x = 0 To 10000
                Vokabeln(x).Initialize()
            Next

            GetAppPath()
            GetUserPath()
            InitializeNewUserPath(True)

            InitializeITrainerFont()
            SetHelpConnections()

            ' Writes indices 0 to 4, so FaktorAbfrage needs at least five elements.
            FaktorAbfrage(0) = 6
            FaktorAbfrage(1) = 4
            FaktorAbfrage(2) = 3
            FaktorAbfrage(3) = 2
            FaktorAbfrage(4) = 1

            BeimAuswerten = False

            GetAndSetLastStart()
            My.Application.Log.WriteEntry("Started ObneZo (" & My.Application.Info.Version.ToString & "): " & Now.ToString, TraceEventType.Information, xLizenz)
        End Sub
        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            ' Errors are skipped so a failing log write or StopAudio still lets SetUserPath run.
            On Error Resume Next
            My.Application.Log.WriteEntry("Closing ObneZo (" & My.Application.Info.Version.ToString & "): " & Now.ToString, TraceEventType.Information, xLizenz)
            StopAudio()
            SetUserPath()

            My.Application.Log.WriteEntry("Closed ObneZo (" & My.Application.Info.Version.ToString & "): " & Now.ToString, TraceEventType.Information, xLizenz)

        End Sub
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Errors are skipped so a failing message box or log write still reaches
            ' ExitApplication.
            On Error Resume Next
            MsgBox("Ein unerwarteter Fehler ist aufgetreten!" & Chr(13) & Chr(13) & e.Exception.Message & Chr(13) & Chr(13) & sender.ToString, MsgBoxStyle.Critical, "Ausnahmefehler")
            My.Application.Log.WriteEntry("Unhandled exception...", TraceEventType.Information, xLizenz)
            My.Application.Log.WriteException(e.Exception, TraceEventType.Critical, "")

            ' Ends the application after any unhandled error instead of continuing in an unknown
            ' state.
            e.ExitApplication = True
        End Sub

        ''' <summary>
        ''' With IsSingleInstance set, a second launch raises this event in the running instance
        ''' instead of opening another window.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            On Error Resume Next
            e.BringToForeground = True
        End Sub
    End Class
End Namespace
