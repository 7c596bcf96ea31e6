' At application startup, reads the command-line arguments and stores the chosen operating mode in
' Variabili.tipoFunzionamento, which starts empty.
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Startup runs before the main form is created, so the mode is already set when that form
        ''' is built.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Process command line args
            ParseCommandLineArgs()
        End Sub

        Private Sub ParseCommandLineArgs()
            Variabili.tipoFunzionamento = ""

            ' Each argument overwrites the mode, so the last one decides. A recognized switch
            ' followed by any unrecognized argument leaves the mode empty.
            For Each Arg As String In My.Application.CommandLineArgs
                Select Case Arg
                    Case CMD_FIW
                        Variabili.tipoFunzionamento = CMD_FIW
                    Case CMD_GNT
                        Variabili.tipoFunzionamento = CMD_GNT
                    Case CMD_DNT
                        Variabili.tipoFunzionamento = CMD_DNT
                    Case Else
                        Variabili.tipoFunzionamento = ""
                End Select
            Next Arg
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

        End Sub
    End Class
End Namespace
