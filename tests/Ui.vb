<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Drives the program's forms: pumps their messages and answers the modal windows they open.
''' </summary>
Friend Module Ui

    Friend Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Runs act and answers each modal window it opens, in turn, with the next answer.
    ''' </summary>
    Friend Sub Answer(ByVal act As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim done As New List(Of Form)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal And f.Visible And Not done.Contains(f) And done.Count < answers.Length Then
                                       done.Add(f)
                                       answers(done.Count - 1)(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Assert.AreEqual(answers.Length, done.Count, "modal windows answered")
    End Sub

    ''' <summary>
    ''' Closes a message box with this answer.
    ''' </summary>
    Friend Function Press(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f As Form) f.DialogResult = result
    End Function

End Module
