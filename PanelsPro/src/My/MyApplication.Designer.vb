Option Strict On
Option Explicit On

Imports Renriren.Device
Imports Renriren.Controls

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PanelsPro.Main
        End Sub

        Private Sub MyApplication_StartupNextInstance(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

            ' Raised when the application is started again when already running.

            RenrirenMessageBox(LoadStr("OneInstance"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")

        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object,
                                                     ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) _
                                                     Handles Me.UnhandledException

            ' Handler for exceptions that are not caught in code

            Try

                OutMsg("Unhandled exception occurred:" & Environment.NewLine &
                       e.Exception.Message & Environment.NewLine &
                       e.Exception.StackTrace, False)

                If RenrirenMessageBox(LoadStr("ClosedAbnormally"), LoadStr("Error"),
                                     MessageBoxButtons.YesNo,
                                     My.Resources.ic_error_red_18dp, False, "") = Windows.Forms.DialogResult.Yes Then
                    AppGlobals.SendSupportLogEmail(True)
                End If

                AppSettings.SaveSetting("Settings", "TidyUpComplete", False.ToString)

            Catch ex As Exception
                ' Must handle any exceptions since throwing one here will terminate the app (without tidying up).
            End Try

            ' The program ends after the handler (under Mono the application framework leaves the process running).
            Environment.Exit(1)

        End Sub

    End Class

End Namespace
