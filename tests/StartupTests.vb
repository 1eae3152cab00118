Public Class StartupTests

    ' Runs the program as its Sub Main does, on a thread of its own (its own My.Application
    ' and My.Forms); CLOSEWHENDONE must be among the switches, so that the form closes.
    Private Shared Sub RunProgram(ParamArray args As String())
        Dim t As New Thread(Sub() My.MyProject.Application.Run(args))
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Assert.True(t.Join(60000), "the program did not end")
    End Sub

    <Fact>
    Public Sub SwitchesInAnyCaseAndOrderArrive()
        RunProgram("com3", "factory5550100123", "COM4", "CloseWhenDone", "LogErrors", "APPTITLE=Omega")
        Assert.Equal("COM4", frmMain.CommPortFromCLO)
        Assert.True(frmMain.FactoryVersion)
        Assert.True(frmMain.LogErrors)
        Assert.True(frmMain.CloseWhenDone)
        Assert.True(frmMain.OmegaSensor)
        Assert.False(frmMain.SyrifenSensor)
        Assert.Equal("Omega Sensors", frmMain.M300AppTitle)
    End Sub

    <Fact>
    Public Sub SyrifenTitleAndDefaults()
        RunProgram("APPTITLE=syrifen", "CLOSEWHENDONE")
        Assert.Equal("SyrifenSonic Software", frmMain.M300AppTitle)
        Assert.True(frmMain.SyrifenSensor)
        Assert.False(frmMain.OmegaSensor)
        Assert.False(frmMain.FactoryVersion)
        Assert.False(frmMain.LogErrors)
    End Sub

End Class
