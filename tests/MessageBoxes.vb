''' <summary>
''' Answers the program's message boxes from the test, since every job ends in MsgBox.
''' </summary>
Module MessageBoxes
    Private answering As Timer

    ''' <summary>
    ''' Answers each message box that opens, in turn, with the given results and then with OK, and
    ''' returns the boxes' captions. onBox runs while each box is open, before it is answered.
    ''' </summary>
    Function Answer(results As DialogResult(), Optional onBox As Action = Nothing) As List(Of String)
        Dim captions As New List(Of String)
        Dim answered As Form = Nothing
        If answering IsNot Nothing Then answering.Stop()
        answering = New Timer With {.Interval = 50}
        AddHandler answering.Tick,
            Sub()
                Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(
                    Function(f) f.Visible AndAlso f IsNot answered AndAlso f.GetType().Name = "MessageBoxForm")
                If box Is Nothing Then Return
                answered = box
                captions.Add(box.Text)
                If onBox IsNot Nothing Then onBox()
                box.DialogResult = If(captions.Count <= results.Length, results(captions.Count - 1), DialogResult.OK)
            End Sub
        answering.Start()
        Return captions
    End Function
End Module
