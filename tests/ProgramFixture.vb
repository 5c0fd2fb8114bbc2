''' <summary>
''' Starts the program once, as its start screen's timer_init does (do_initdone, which runs
''' do_initialise), in a fresh working folder, so every test class sees the program after start-up.
''' </summary>
Public MustInherit Class ProgramFixture
    Private Shared started As Boolean

    Protected Sub New()
        If started Then Return
        started = True
        Dim work As String = Path.Combine(Path.GetTempPath(), "valsafen-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(work)
        Directory.SetCurrentDirectory(work)
        valsafen.form_start.do_initdone()
    End Sub

    ''' <summary>Raises a control's event as the user's action would, so the form's own handler runs.</summary>
    Protected Shared Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
        c.GetType().GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Protected Shared Sub Press(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Runs a form's private event handler (click, key or tick) by its name.</summary>
    Protected Shared Sub Fire(ByVal form As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, New Object() {form, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Answers the next message box that the program opens with the given button, and returns its
    ''' text once it has been answered (read it after the call that opened the box).
    ''' </summary>
    Protected Shared Function AnswerMsgBox(ByVal answer As DialogResult) As Func(Of String)
        Dim seen = AnswerInTurn(answer)
        Return Function() If(seen.Count > 0, seen(0), Nothing)
    End Function

    ''' <summary>
    ''' Like AnswerMsgBox, for a call that opens several message boxes in turn: answers each with
    ''' the next answer and gives back their texts.
    ''' </summary>
    Protected Shared Function AnswerInTurn(ParamArray answers As DialogResult()) As List(Of String)
        Dim seen As New List(Of String)
        Dim last As Form = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Modal AndAlso TypeOf f IsNot frm_keybd AndAlso f IsNot last Then
                        last = f
                        Dim message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        seen.Add(If(message Is Nothing, f.Text, CStr(message.GetValue(f))))
                        f.DialogResult = answers(seen.Count - 1)
                        If seen.Count = answers.Length Then t.Stop()
                        Exit For
                    End If
                Next
            End Sub
        t.Start()
        Return seen
    End Function

    ''' <summary>
    ''' Pixels of the middle column of a zoomed chart's plot (rows 21 to 417) that are the alarm
    ''' band's green (half-transparent 99FF99) or, with red, the fill marking the curve above it.
    ''' </summary>
    Protected Shared Function ZoomColumnPixels(ByVal img As Drawing.Image, Optional ByVal red As Boolean = False) As Integer
        Dim bmp = CType(img, Drawing.Bitmap), n = 0
        For y = 21 To 417
            Dim c = bmp.GetPixel(bmp.Width \ 2, y)
            If If(red, c.R = 255 AndAlso c.G = 0, c.G = 255 AndAlso c.R < 230) Then n += 1
        Next
        Return n
    End Function
End Class
