''' <summary>
''' Starts the program once, as its start screen does (do_initialise), in a fresh working folder,
''' so every test class sees the program after start-up.
''' </summary>
Public MustInherit Class ProgramFixture
    Private Shared started As Boolean

    Protected Sub New()
        If started Then Return
        started = True
        Dim work As String = Path.Combine(Path.GetTempPath(), "valsafen-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(work)
        Directory.SetCurrentDirectory(work)
        valsafen.do_initialise()
    End Sub
End Class
