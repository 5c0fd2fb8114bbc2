' Stand-in for the A/D card maker's .NET API, for machines without the 8-channel card.
' Only the members that the program calls. By default the serial query answers -1 (no card), so
' the program runs its own simulation. With the environment variable EDRE_SERIAL set to a serial
' number, it answers as a fitted card: ADStart fills the buffer handed over by ADGetData with a
' periodic signal per configured channel, ADUNREAD reports those samples, and ADBUSY answers 0.
' The card stands wired to a welding set that welds in bursts: counted per ADStart, the signal is
' on for WELDBLOCKS blocks, then QUIETBLOCKS blocks read 0 counts, below every trigger level, so
' the program's own trigger starts and ends its arcs.

''' <summary>Query codes of the card's API.</summary>
Public Class EDRE
    Public Enum QUERY
        ADUNREAD = 100
        ADBUSY = 101
    End Enum
End Class

''' <summary>One A/D card, addressed through its serial number.</summary>
Public Class EDREApi
    Private Const SERIALQUERY As Integer = 15
    Private Const RAWMIDDLE As Integer = 2500000 ' raw counts; do_transfer_a2ddata scales by gain / 10000000
    Private Const RAWSWING As Integer = 2000000
    Private Const PERIOD As Integer = 50 ' samples a cycle
    Private Const WELDBLOCKS As Integer = 4
    Private Const QUIETBLOCKS As Integer = 3

    Public SerialNumber As Integer
    Private chans As Integer = 1
    Private buffer() As Integer
    Private count As Integer
    Private unread As Integer
    Private starts As Integer

    Public Function Query(ByVal code As Integer, ByVal arg As Integer) As Integer
        Select Case code
            Case SERIALQUERY
                Dim serial As String = Environment.GetEnvironmentVariable("EDRE_SERIAL")
                If String.IsNullOrEmpty(serial) Then Return -1
                Return CInt(serial)
            Case EDRE.QUERY.ADUNREAD
                Return unread
            Case Else
                Return 0
        End Select
    End Function

    Public Function ADConfig(ByVal rate As Integer, ByVal mode1 As Integer, ByVal mode2 As Integer, ByVal mode3 As Integer,
                             ByVal chanlist() As Integer, ByVal gainlist() As Integer, ByVal numchans As Integer) As Integer
        chans = Math.Max(numchans, 1)
        Return 0
    End Function

    Public Function ADGetData(ByVal data() As Integer, ByVal samples As Integer) As Integer
        buffer = data
        count = Math.Min(samples, data.Length)
        Return 0
    End Function

    Public Function ADStart() As Integer
        ' Channel n is a sine wave shifted by n / 8 of a cycle, sampled in channel order; all 0 in
        ' a quiet block.
        Dim welding As Boolean = starts Mod (WELDBLOCKS + QUIETBLOCKS) < WELDBLOCKS
        starts += 1
        For k As Integer = 0 To count - 1
            Dim frame As Integer = k \ chans
            Dim chan As Integer = k Mod chans
            buffer(k) = If(welding, RAWMIDDLE + CInt(RAWSWING * Math.Sin(2 * Math.PI * (frame / PERIOD + chan / 8))), 0)
        Next
        unread = count
        Return 0
    End Function

    Public Function ADStop() As Integer
        Return 0
    End Function
End Class
