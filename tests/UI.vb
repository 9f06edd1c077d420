<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's forms as a user does: on their own UI thread, answering the modal dialogs they open.
Public Module UI
    Public ReadOnly Messages As New List(Of String)

    ' The program's default form instances, as its own code reaches them.
    Friend ReadOnly Property Program As Snippets_Manager.My.MyProject.MyForms
        Get
            Return Snippets_Manager.My.MyProject.Forms
        End Get
    End Property

    ' Runs the body on a new UI thread, so that each test meets fresh default forms, as at a start.
    Public Sub OnUIThread(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                        form.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        If Not thread.Join(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("A dialog was left open")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Does the action while a timer answers each modal dialog that it opens, in order: a DialogResult answers a
    ' message box or closes a dialog; a String is typed into an input box or chosen in a file or folder dialog;
    ' an Action(Of Form) works one of the program's own dialogs. Each message box's text goes to Messages.
    Public Sub Answering(action As Action, ParamArray answers As Object())
        Dim queue As New Queue(Of Object)(answers)
        Dim answered As New HashSet(Of Form)
        Messages.Clear()
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not f.InvokeRequired AndAlso Not answered.Contains(f))
                    If dialog Is Nothing OrElse queue.Count = 0 Then Exit Sub
                    Dim answer = queue.Dequeue()
                    If Not TypeOf answer Is Action(Of Form) Then answered.Add(dialog)
                    Dim text = Field(dialog, "msgbox_text")
                    If text IsNot Nothing Then Messages.Add(CStr(text))
                    If TypeOf answer Is Action(Of Form) Then
                        dialog.BeginInvoke(answer, dialog)
                    ElseIf TypeOf answer Is DialogResult Then
                        dialog.DialogResult = CType(answer, DialogResult)
                    Else
                        Dim common = Field(dialog, "owner")
                        If TypeOf common Is FolderBrowserDialog Then
                            CType(common, FolderBrowserDialog).SelectedPath = CStr(answer)
                        ElseIf TypeOf common Is FileDialog Then
                            CType(Field(common, "fileNameComboBox"), ComboBox).Text = CStr(answer)
                            CType(Field(common, "openSaveButton"), Button).PerformClick()
                            Exit Sub
                        Else
                            dialog.Controls.OfType(Of TextBox)().First().Text = CStr(answer)
                        End If
                        dialog.DialogResult = DialogResult.OK
                    End If
                End Sub
            timer.Start()
            action()
        End Using
        Assert.Empty(queue)
    End Sub

    Private Function Field(target As Object, name As String) As Object
        Dim type = target.GetType()
        Do While type IsNot Nothing
            Dim found = type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If found IsNot Nothing Then Return found.GetValue(target)
            type = type.BaseType
        Loop
        Return Nothing
    End Function

    ' A click as the mouse gives it: the control's own OnClick, which raises Click.
    Public Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ' The settings file beside the program, holding only the given lines.
    Public Sub Settings(ParamArray lines As String())
        IO.File.WriteAllLines(New IniRW.IniFile().path, lines)
    End Sub

    ' A new snippet folder holding each name with its code, encrypted as the program saves it.
    Public Function Folder(ParamArray snippets As String()) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "snips-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(path)
        For i As Integer = 0 To snippets.Length - 1 Step 2
            File.WriteAllText(IO.Path.Combine(path, snippets(i)), encryption.RC2_Encrypt(snippets(i + 1), "Snippets Manager"))
        Next
        Return path
    End Function

    ' The program started with the settings file naming this folder, and any further lines of its
    ' [Setting] section and after: Form1 as the program loads it.
    Public Function Started(path As String, ParamArray more As String()) As Form1
        Settings({"[Setting]", "DirPath=" & path}.Concat(more).ToArray())
        Program.Form1.Show()
        Return Program.Form1
    End Function

    Public Function Names(list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
    End Function

    Public Sub SelectOnly(list As ListView, name As String)
        For Each item As ListViewItem In list.Items
            item.Selected = (item.Text = name)
        Next
    End Sub
End Module
