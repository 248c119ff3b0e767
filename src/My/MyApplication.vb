' Reports unhandled exceptions from three sources: the application framework, the AppDomain and
' the Windows Forms UI thread, with the latter two handlers attached at startup. Each handler
' writes the full exception to the console, exits at once if programClosing is set, and then shows
' only the innermost exception in a message box.
Namespace My
    Partial Friend Class MyApplication

        Private Sub startup_event(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Attaching these at startup lets AppDomain-level and UI-thread exceptions also reach
            ' the handlers below.
            AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf Appdomain_exception_event
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf app_ThreadException
        End Sub

        Private Sub exception_event(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Console.WriteLine(e.Exception.ToString)
            ' This check comes before the dialog, so errors raised while closing end the process
            ' quietly with exit code 0.
            If programClosing Then Environment.Exit(0)

            'unhandled exception event!
            Dim exc As Exception = e.Exception
            ' For an outer exception A wrapping B wrapping C, exc ends as C, and only C's text is
            ' shown.
            While exc.InnerException IsNot Nothing
                exc = exc.InnerException
            End While

            MsgBox(exc.ToString, MsgBoxStyle.Exclamation, "Unhandled Exception")

            ' The process exits only when the framework would end the application anyway.
            If e.ExitApplication Then
                Environment.Exit(0)
            End If
        End Sub

        Private Sub Appdomain_exception_event(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
            Console.WriteLine(e.ExceptionObject.ToString)
            If programClosing Then Environment.Exit(0)

            'unhandled exception event!
            Dim exc As Exception = CType(e.ExceptionObject, Exception)
            While exc.InnerException IsNot Nothing
                exc = exc.InnerException
            End While

            MsgBox(exc.ToString, MsgBoxStyle.Exclamation, "Unhandled Exception")

            If e.IsTerminating Then
                Environment.Exit(0)
            End If

        End Sub

        Private Sub app_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
            Console.WriteLine(e.Exception.ToString)
            If programClosing Then Environment.Exit(0)

            'unhandled exception event!
            Dim exc As Exception = e.Exception
            While exc.InnerException IsNot Nothing
                exc = exc.InnerException
            End While

            ' Nothing exits here, so the UI keeps running after the dialog is closed.
            MsgBox(exc.ToString, MsgBoxStyle.Exclamation, "Unhandled Exception")
        End Sub

    End Class
End Namespace
