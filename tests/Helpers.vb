''' <summary>
''' What the tests share: a scratch working folder, fresh module data, the forms' own handlers, and
''' answers for the modal windows that those handlers open.
''' </summary>
Module Helpers
    ''' <summary>The texts of the message boxes that the last Answer call closed.</summary>
    Public Messages As New List(Of String)

    ''' <summary>Makes a new empty folder the current one and clears the modules' data.</summary>
    Sub Fresh()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "fbhz-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        IO.Directory.SetCurrentDirectory(folder)
        ClearModules()
    End Sub

    ''' <summary>Sets the modules' data back to what a start finds.</summary>
    Sub ClearModules()
        For Each m In {GetType(mdlFBHzBerechnung), GetType(PipeHydraulics), GetType(mdlAnzeig), GetType(mdlAdditionen)}
            For Each f In m.GetFields(BindingFlags.Public Or BindingFlags.Static)
                If f.IsLiteral Or f.IsInitOnly Then Continue For
                If f.FieldType.IsArray Then
                    Array.Clear(f.GetValue(Nothing), 0, CType(f.GetValue(Nothing), Array).Length)
                ElseIf f.FieldType.IsValueType Or f.FieldType Is GetType(String) Then
                    f.SetValue(Nothing, If(f.FieldType.IsValueType, Activator.CreateInstance(f.FieldType), Nothing))
                End If
            Next
        Next
    End Sub

    ''' <summary>Calls a form's private event handler, as a click on its control does.</summary>
    Sub Click(form As Object, handler As String)
        Try
            form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance) _
                .Invoke(form, {form, EventArgs.Empty})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>Answers a file dialog as a user does: types the path and presses Save or Open.</summary>
    Sub ChooseFile(dialog As Form, path As String)
        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
    End Sub

    ''' <summary>
    ''' Runs act. Each modal window that it opens is handed in turn to the next of answers; a
    ''' message box is closed and its text kept in Messages.
    ''' </summary>
    Sub Answer(act As Action, ParamArray answers() As Action(Of Form))
        Messages.Clear()
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal And f.Visible)
                If dialog Is Nothing Then Return
                timer.Stop()
                Try
                    Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then
                        Messages.Add(text.GetValue(dialog))
                    ElseIf pending.Count > 0 Then
                        pending.Dequeue()(dialog)
                    Else
                        failure = New InvalidOperationException("No answer for " & dialog.Name)
                    End If
                Catch ex As Exception
                    failure = If(failure, ex)
                End Try
                ' A window left open would wait for a person.
                If dialog.Visible Then dialog.Close()
                timer.Start()
            End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw failure
    End Sub
End Module
