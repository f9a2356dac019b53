Imports System.Reflection

''' <summary>
''' Answers the modal dialogs (MessageBox, InputBox) that a click opens, with a timer on the
''' test's own thread, and gives back the texts they showed.
''' </summary>
Module Dialogs

    Function Answer(ByVal click As Action, Optional ByVal reply As String = "") As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    shown.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text))))
                    For Each box In f.Controls.OfType(Of TextBox)()
                        box.Text = reply
                    Next
                    f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                Next
            End Sub
        ' A click that never returns is stopped, so that it fails its test and not the whole run.
        Dim caller = Threading.Thread.CurrentThread
        Dim watchdog As New Threading.Timer(Sub() caller.Abort(), Nothing, 30000, Threading.Timeout.Infinite)
        timer.Start()
        Try
            click()
        Catch ex As Threading.ThreadAbortException
            Threading.Thread.ResetAbort()
            Throw New TimeoutException("The click did not return")
        Finally
            watchdog.Dispose()
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>
    ''' Enters a bad value, clicks, and checks that only the message shows and the result box
    ''' keeps its earlier value; then puts the good value back.
    ''' </summary>
    Sub AssertRejects(ByVal calc As Button, ByVal field As TextBox, ByVal bad As String, ByVal message As String, ByVal result As TextBox)
        Dim good = field.Text
        Dim before = result.Text
        field.Text = bad
        Assert.Equal({message}, Answer(Sub() calc.PerformClick()))
        Assert.Equal(before, result.Text)
        field.Text = good
    End Sub

End Module
