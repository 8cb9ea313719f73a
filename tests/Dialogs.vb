''' <summary>
''' Runs a job that opens modal dialogs or forms, while a timer hands each form it shows, once, to answer.
''' </summary>
Friend Module Dialogs

    Sub Answering(job As Action, answer As Action(Of Form))
        Dim handed As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each shown As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Except(handed).ToList()
                                       handed.Add(shown)
                                       answer(shown)
                                   Next
                               End Sub
        timer.Start()
        Try
            job()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>Closes each dialog the job opens with result; returns their captions and messages (Mono's MessageBoxForm keeps its message in msgbox_text).</summary>
    Function Answering(job As Action, Optional result As DialogResult = DialogResult.OK) As List(Of String)
        Dim seen As New List(Of String)
        Answering(job, Sub(dialog)
                           Dim message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                           seen.Add(dialog.Text & ": " & message?.GetValue(dialog))
                           dialog.DialogResult = result
                       End Sub)
        Return seen
    End Function

End Module
