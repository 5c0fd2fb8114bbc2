''' <summary>Start-up from the start screen.</summary>
Public Class StartTests
    Inherits ProgramFixture

    <Fact>
    Public Sub StartUpRunsInSimulationWithDataFolderAndMainLoop()
        ' The expected -1 is the integer value Visual Basic gives True.
        Assert.Equal(-1, valsafen.no_hardware)
        Assert.True(Directory.Exists("C:/VALSAFEN/DATA"))
        Assert.True(valsafen.form_main.timer_mainloop.Enabled)
        ' Timer intervals are in milliseconds, so the main loop ticks every 100 ms.
        Assert.Equal(100, valsafen.form_main.timer_mainloop.Interval)
        ' Checks that the start screen's init timer has stopped.
        Assert.False(valsafen.form_start.timer_init.Enabled)
        Assert.True(valsafen.form_start.cmd_gotonext.Enabled)
    End Sub
End Class
