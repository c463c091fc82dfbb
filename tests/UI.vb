Imports System.Reflection

''' <summary>
''' Drives the dialogs that the program opens with ShowDialog or MessageBox. A timer on the test's
''' own thread finds each form as it opens and hands it to the next of the given steps, in order.
''' The text of each message box is kept in Said.
''' </summary>
Public Module UI

    Public ReadOnly Said As New List(Of String)

    ''' <summary>
    ''' Runs action; each dialog that opens meanwhile goes to the next step. A dialog beyond the
    ''' steps is noted and cancelled, and the test fails if any step is left over.
    ''' </summary>
    Public Sub Run(ByVal action As Action, ByVal ParamArray steps() As Action(Of Form))
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim queue As New Queue(Of Action(Of Form))(steps)
        Dim opened As New List(Of Form)
        Dim unexpected As New List(Of String)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Dim timer As New Timer()
        timer.Interval = 20
        AddHandler timer.Tick, _
            Sub()
                If clock.Elapsed.TotalSeconds > 10 Then
                    ' A dialog that no step closes would hold the test for ever.
                    clock.Restart()
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                        unexpected.Add("left open: " & TextOf(f))
                        Dim stuck As Form = f
                        stuck.BeginInvoke(New MethodInvoker(Sub() stuck.DialogResult = DialogResult.Cancel))
                    Next
                End If
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Visible AndAlso f.Modal AndAlso Not seen.Contains(f) Then
                        seen.Add(f)
                        opened.Add(f)
                        Dim dialog As Form = f
                        If queue.Count = 0 Then
                            unexpected.Add(TextOf(dialog))
                            dialog.BeginInvoke(New MethodInvoker(Sub() dialog.DialogResult = DialogResult.Cancel))
                        Else
                            Dim stepToDo As Action(Of Form) = queue.Dequeue()
                            dialog.BeginInvoke(New MethodInvoker(Sub() stepToDo(dialog)))
                        End If
                    End If
                Next
            End Sub
        Said.Clear()
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
            ' Mono leaves its message boxes and file dialogs undisposed; finalized after their
            ' owner is gone, they would crash the test process.
            For Each f As Form In opened.Where(Function(x) x.GetType().Assembly Is GetType(Form).Assembly)
                f.Dispose()
            Next
        End Try
        Assert.Empty(unexpected)
        Assert.True(queue.Count = 0, queue.Count & " dialog(s) did not open; said: " & String.Join(" / ", Said))
    End Sub

    ''' <summary>A message box's own text; another form's title.</summary>
    Public Function TextOf(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If field Is Nothing Then Return f.Text
        Return CStr(field.GetValue(f))
    End Function

    ''' <summary>A step that answers a message box and keeps its text.</summary>
    Public Function Answer(Optional ByVal result As DialogResult = DialogResult.OK) As Action(Of Form)
        Return Sub(f)
                   Said.Add(TextOf(f))
                   f.DialogResult = result
               End Sub
    End Function

    ''' <summary>A step that works a dialog of the given form class.</summary>
    Public Function [On](Of T As Form)(ByVal body As Action(Of T)) As Action(Of Form)
        Return Sub(f)
                   If TypeOf f Is T Then
                       body(DirectCast(f, T))
                   Else
                       Said.Add("expected " & GetType(T).Name & ", got " & TextOf(f))
                       f.DialogResult = DialogResult.Cancel
                   End If
               End Sub
    End Function

    ''' <summary>
    ''' A step that answers Mono's own open or save dialog with a path, choosing the file type by
    ''' its 1-based place in the filter.
    ''' </summary>
    Public Function ChooseFile(ByVal path As String, Optional ByVal filterIndex As Integer = 1) As Action(Of Form)
        Return Sub(f)
                   Dim combos As List(Of ComboBox) = AllControls(f).OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox)).ToList()
                   combos.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList).SelectedIndex = filterIndex - 1
                   combos.First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = path
                   AllControls(f).OfType(Of Button)().First(Function(b) b Is f.AcceptButton).PerformClick()
               End Sub
    End Function

    ''' <summary>Clicks a control that has no PerformClick, such as a label.</summary>
    Public Sub ClickOn(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Dim list As New List(Of Control)
        For Each c As Control In parent.Controls
            list.Add(c)
            list.AddRange(AllControls(c))
        Next
        Return list
    End Function

End Module
