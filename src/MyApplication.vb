Namespace My

Partial Friend Class MyApplication

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        Dim CommandLine As String

        ''''''''''''''''''''''''   Change the default values for booleans from

        ''''''''''''''''''''''''   here.

        frmMain.CommPortFromCLO = ""
        frmMain.CloseWhenDone = False
        frmMain.FactoryVersion = False
        frmMain.LogErrors = False
        frmMain.SyrifenSensor = True
        frmMain.M300AppTitle = ""
        frmMain.OmegaSensor = False

        '***************************************************
        '*** Set Command Line Options                    ***
        '*** For setting any application wide constants ***
        '*** or variables                               ***
        '***                                            ***
        '***************************************************

        Try

            ' Switches are matched case-insensitively and in any order. If COM or APPTITLE= is
            ' given twice, the later one wins. Any exception ends parsing silently, keeping the
            ' values set so far.
            For Each CommandLine In My.Application.CommandLineArgs

                If UCase(CommandLine) = "CLOSEWHENDONE" Then frmMain.CloseWhenDone = True
                If UCase(CommandLine) = "FACTORY5550100123" Then frmMain.FactoryVersion = True
                ' Any argument starting with COM is kept exactly as typed, not uppercased.
                If Mid(UCase(CommandLine), 1, 3) = "COM" Then frmMain.CommPortFromCLO = CommandLine
                If UCase(CommandLine) = "LOGERRORS" Then frmMain.LogErrors = True
                If Mid(UCase(CommandLine), 1, 9) = "APPTITLE=" Then

                    ' Only as many characters after APPTITLE= as each name has are checked, so any
                    ' longer text starting with OMEGA or SYRIFEN also matches. Syrifen is cleared
                    ' because it defaults to True.
                    If Mid(UCase(CommandLine), 10, 5) = "OMEGA" Then
                        frmMain.OmegaSensor = True
                        frmMain.SyrifenSensor = False
                        frmMain.M300AppTitle = "Omega Sensors"
                    End If

                    If Mid(UCase(CommandLine), 10, 7) = "SYRIFEN" Then
                        frmMain.SyrifenSensor = True
                        frmMain.M300AppTitle = "SyrifenSonic Software"
                    End If
                    
                End If

            Next

        Catch ex As Exception

        End Try

    End Sub

    Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown

    End Sub

End Class
End Namespace
