''' <summary>
''' The main window as the program shows it, and what a user does on it: clicking a toolbar button
''' and answering the dialogs it opens, and dropping a gallery item on a slot.
''' </summary>
Module Steps
    Function ShowForm1() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Clicks the toolbar button with the given text; each dialog that opens meanwhile is answered
    ''' with the next button of answers, and one past them is closed. Returns what each dialog said
    ''' (a form's type name for a form).
    ''' </summary>
    Function Click(ByVal form As Form1, ByVal button As String, ByVal ParamArray answers As String()) As List(Of String)
        Dim said As New List(Of String), answered As New List(Of Form)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If dialog.Modal AndAlso Not answered.Contains(dialog) Then
                            answered.Add(dialog)
                            Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            said.Add(If(text Is Nothing, dialog.GetType().Name, CStr(text.GetValue(dialog))))
                            Dim answer As Button = dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) said.Count <= answers.Length AndAlso b.Text.Replace("&", "") = answers(said.Count - 1))
                            If answer Is Nothing Then dialog.Close() Else answer.PerformClick()
                        End If
                    Next
                End Sub
            timer.Start()
            form.Bar2.Controls.OfType(Of Button)().First(Function(b) b.Text = " " & button).PerformClick()
        End Using
        Return said
    End Function

    ''' <summary>Selects the gallery's item (none for -1) and drops a text drag on the slot.</summary>
    Sub Drop(ByVal form As Form1, ByVal slot As PictureBox, ByVal item As Integer)
        form.lvwPathFiles.SelectedItems.Clear()
        If item >= 0 Then form.lvwPathFiles.Items(item).Selected = True
        Dim drag As New DragEventArgs(New DataObject(DataFormats.Text, "lvwPathFiles"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
        For Each e As String In {"OnDragEnter", "OnDragDrop"}
            GetType(Control).GetMethod(e, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(slot, {drag})
        Next
        Assert.That(drag.Effect, Iz.EqualTo(DragDropEffects.Copy))
    End Sub
End Module
