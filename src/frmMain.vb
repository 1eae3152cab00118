Namespace Bootloader

Public Class frmMain

    ' Application wide values, set by MyApplication_Startup from the command line.
    Public Shared CommPortFromCLO As String
    Public Shared M300AppTitle As String
    Public Shared CloseWhenDone As Boolean
    Public Shared FactoryVersion As Boolean
    Public Shared LogErrors As Boolean
    Public Shared SyrifenSensor As Boolean
    Public Shared OmegaSensor As Boolean

    ''' <summary>
    ''' Reads the shared fields, so they must be set before the form loads; later changes are not
    ''' shown.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' A title that is empty or Nothing keeps the form's designer caption.
        If M300AppTitle <> "" Then Me.Text = M300AppTitle

        ' Booleans print as True or False, and the label shows Syrifen whenever OmegaSensor is
        ' False, whatever SyrifenSensor holds.
        lblSettings.Text = "Port: " & CommPortFromCLO & vbCrLf & _
            "Factory version: " & FactoryVersion & vbCrLf & _
            "Log errors: " & LogErrors & vbCrLf & _
            "Sensor: " & IIf(OmegaSensor, "Omega", "Syrifen")

    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Closing on Shown, not Load, lets the form appear once before it closes.
        If CloseWhenDone Then Me.Close()

    End Sub

End Class
End Namespace
