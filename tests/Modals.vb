<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows that the form opens: a message box is closed and its text kept, a
''' file dialog is given a path and its Save/Open button is clicked.
''' </summary>
Friend Module Modals

    ''' <summary>
    ''' Runs the action while a 100 ms timer ticks. A modal window runs its own message loop, so the
    ''' tick still fires while a box or dialog blocks the action. Returns the message box texts in
    ''' the order they were closed.
    ''' </summary>
    Function Answer(action As Action, Optional path As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' ToList copies the open forms first, because closing a form changes OpenForms
                ' during the loop.
                For Each modal As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                    If modal.GetType().Name = "MessageBoxForm" Then
                        messages.Add(modal.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(modal))
                        modal.Close()
                    Else
                        Dim controls = Descendants(modal)
                        ' A file dialog's editable combo takes the path, then its Save or Open
                        ' button is clicked, with any & mnemonic ignored.
                        controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                        controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save" OrElse b.Text.Replace("&", "") = "Open").PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function

    Private Function Descendants(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(Descendants(child))
        Next
        Return found
    End Function
End Module
