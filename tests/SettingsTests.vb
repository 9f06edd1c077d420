''' <summary>
''' Tests the main form's settings tab and list menu, and the settings file underneath them. Covered
''' are saving the snippet folder and the login and reading them back at the next start, then
''' creating, finding, renaming, deleting, exporting and describing snippets. Each UI test writes
''' the settings file and a temporary snippet folder, shows Form1's default instance, and triggers a
''' button or menu item. Answering feeds each dialog in the order it opens, and the test then checks
''' Messages and the files on disk. The last test calls IniRW.IniFile directly, with no form.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub Snippet_folder_is_browsed_saved_and_read_back_at_the_next_start()
        OnUIThread(
            Sub()
                ' With no lines, the settings file is empty, so the form starts without a saved
                ' folder.
                Settings()
                Dim path = Folder("[PHP] Page.snp", "<?php echo 1; ?>")
                Dim form = Program.Form1
                form.Show()
                ' Saving with no folder chosen should only show a notice, and DirPath should still
                ' read back as empty.
                Answering(Sub() Click(form.NsButton2), DialogResult.OK)
                Assert.Equal({"Please Browse a Folder!"}, Messages)
                Assert.Equal("", New IniRW.IniFile().IniReadValue("Setting", "DirPath"))
                ' The string answer chooses this folder in the browse dialog, and the path box is
                ' expected to show it.
                Answering(Sub() Click(form.NsButton4), path)
                Assert.Equal(path, form.NsTextBox1.Text)
                Answering(Sub() Click(form.NsButton2), DialogResult.OK)
                Assert.Equal({"Path Saved!"}, Messages)
                Assert.Equal({"[PHP] Page.snp"}, Names(form.SnipListView1))
                ' Once the default Form1 is disposed, Program.Form1 builds a new one, so this Show
                ' reloads from the settings file as a restart would.
                form.Dispose()
                Program.Form1.Show()
                Assert.Equal(path, Program.Form1.NsTextBox1.Text)
                Assert.Equal({"[PHP] Page.snp"}, Names(Program.Form1.SnipListView1))
            End Sub)
    End Sub

    <Fact>
    Public Sub Pastebin_login_is_saved_only_with_both_fields()
        OnUIThread(
            Sub()
                Dim form = Started(Folder())
                form.NsTextBox2.Text = "alice"
                ' A user name with an empty password: the click should open no dialog and write no
                ' UserName.
                form.NsTextBox3.Text = ""
                Answering(Sub() Click(form.NsButton3))
                Assert.Equal("", New IniRW.IniFile().IniReadValue("Login", "UserName"))
                form.NsTextBox3.Text = "secret"
                Answering(Sub() Click(form.NsButton3), DialogResult.OK)
                Assert.Equal({"Login Auth Saved!"}, Messages)
                Assert.DoesNotContain("secret", File.ReadAllText(New IniRW.IniFile().path))
                form.Dispose()
                Program.Form1.Show()
                Assert.Equal("alice", Program.Form1.NsTextBox2.Text)
                Assert.Equal("secret", Program.Form1.NsTextBox3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub New_snippet_is_saved_encrypted_under_its_language_category_and_title()
        OnUIThread(
            Sub()
                Dim path = Folder()
                Dim form = Started(path)
                ' fill builds the Action that Answering runs on the New Snippet dialog (Form3). It
                ' picks the language and category, types the title and code, and clicks NsButton1
                ' to save.
                Dim fill = Function(language As String, category As String, title As String, code As String) New Action(Of Form)(
                    Sub(dialog)
                        Dim newSnippet = CType(dialog, Form3)
                        newSnippet.NsComboBox3.SelectedItem = language
                        newSnippet.NsComboBox2.SelectedItem = category
                        newSnippet.NsTextBox2.Text = title
                        newSnippet.nstextbox1.Text = code
                        Click(newSnippet.NsButton1)
                    End Sub)
                ' This answer clicks NsButton2, for when a refused save leaves the dialog open.
                Dim cancel As New Action(Of Form)(Sub(dialog) Click(CType(dialog, Form3).NsButton2))
                ' With empty code, the save should be refused without a message box, so the queued
                ' cancel closes the dialog. form.Enabled shows the main form is usable again.
                Answering(Sub() form.NewToolStripMenuItem.PerformClick(), fill("C#", "Class", "Greeter", ""), cancel)
                Assert.True(form.Enabled)
                ' An empty title should likewise save nothing, and the folder should stay empty.
                Answering(Sub() form.NewToolStripMenuItem.PerformClick(), fill("C#", "Class", "", "class A {}"), cancel)
                Assert.Empty(Directory.GetFiles(path))
                Answering(Sub() form.NewToolStripMenuItem.PerformClick(), fill("C#", "Class", "Greeter", "class Greeter {}"), DialogResult.OK)
                Assert.Equal({"Snipped Saved!"}, Messages)
                ' The category "none" is expected to be left out of the file name: "[SQL]
                ' Query.snp", unlike "[C#] [Class] Greeter.snp".
                Answering(Sub() form.NewToolStripMenuItem.PerformClick(), fill("SQL", "none", "Query", "SELECT 1"), DialogResult.OK)
                Assert.Equal({"[C#] [Class] Greeter.snp", "[SQL] Query.snp"}, Names(form.SnipListView1))
                Dim saved = File.ReadAllText(IO.Path.Combine(path, "[C#] [Class] Greeter.snp"))
                ' The stored text must not hold the title in plain form. Decrypting it with the
                ' key Folder uses gives back the code.
                Assert.DoesNotContain("Greeter", saved)
                Assert.Equal("class Greeter {}", encryption.RC2_Decrypt(saved, "Snippets Manager"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Category_list_follows_the_language_and_the_colouring_leaves_the_clipboard()
        OnUIThread(
            Sub()
                Started(Folder())
                ' The only answer is an Action. Answering starts it with BeginInvoke on the
                ' dialog, and it ends by clicking NsButton2 to close the dialog.
                Answering(Sub() Program.Form1.NewToolStripMenuItem.PerformClick(), New Action(Of Form)(
                    Sub(dialog)
                        Dim newSnippet = CType(dialog, Form3)
                        newSnippet.NsComboBox3.SelectedItem = "SQL"
                        ' For SQL, the category box should hold exactly these four entries in this
                        ' order. HTML should add Design.
                        Assert.Equal({"none", "Snip", "Full Code", "Command"}, newSnippet.NsComboBox2.Items.Cast(Of String)())
                        newSnippet.NsComboBox3.SelectedItem = "HTML"
                        Assert.Contains("Design", newSnippet.NsComboBox2.Items.Cast(Of String)())
                        Clipboard.SetText("copied")
                        newSnippet.nstextbox1.Text = "SELECT 1"
                        newSnippet.NsComboBox1.SelectedItem = "SQL"
                        Assert.Equal(FastColoredTextBoxNS.Language.SQL, newSnippet.nstextbox1.Language)
                        Assert.Equal("SELECT 1", newSnippet.nstextbox1.Text)
                        Assert.Equal("copied", Clipboard.GetText())
                        Click(newSnippet.NsButton2)
                    End Sub))
            End Sub)
    End Sub

    <Fact>
    Public Sub Refresh_by_F5_relists_and_find_lists_the_names_holding_the_text_in_any_case()
        OnUIThread(
            Sub()
                Dim path = Folder("[VB.NET] Hello World.snp", "x", "[C#] Other.snp", "y")
                Dim form = Started(path)
                ' A file written after the start is not listed until a refresh.
                File.WriteAllText(IO.Path.Combine(path, "[SQL] Hello Query.snp"), encryption.RC2_Encrypt("z", "Snippets Manager"))
                ' The message carrying Keys.F5 goes straight to the context menu's
                ' PreFilterMessage. True means the menu handled it.
                Dim f5 = Message.Create(form.SnipListView1.Handle, &H100, New IntPtr(Keys.F5), IntPtr.Zero)
                Assert.True(CType(form.NsContextMenu1, IMessageFilter).PreFilterMessage(f5))
                Assert.Equal(3, form.SnipListView1.Items.Count)
                File.WriteAllText(IO.Path.Combine(path, "[C#] Fourth.snp"), encryption.RC2_Encrypt("w", "Snippets Manager"))
                form.SnipListView1.Focus()
                ' This F5 is addressed to the theme's window while the list has focus, and it
                ' should still refresh and pick up the fourth file.
                Assert.True(CType(form.NsContextMenu1, IMessageFilter).PreFilterMessage(Message.Create(form.NsTheme1.Handle, &H100, New IntPtr(Keys.F5), IntPtr.Zero)))
                Assert.Equal(4, form.SnipListView1.Items.Count)
                ' "HELLO" should match both "Hello" names regardless of case. NsLabel4 should then
                ' read "2" and " Found".
                Answering(Sub() form.FindToolStripMenuItem.PerformClick(), "HELLO")
                Assert.Equal({"[SQL] Hello Query.snp", "[VB.NET] Hello World.snp"}, Names(form.SnipListView1))
                Assert.Equal("2", form.NsLabel4.Value1)
                Assert.Equal(" Found", form.NsLabel4.Value2)
                ' An empty search should leave the previous result of two in place.
                Answering(Sub() form.FindToolStripMenuItem.PerformClick(), "")
                Assert.Equal(2, form.SnipListView1.Items.Count)
                ' "snips-" occurs in the folder path but in no file name. An empty result
                ' therefore shows that the search looks at names only.
                Answering(Sub() form.FindToolStripMenuItem.PerformClick(), "snips-")
                Assert.Empty(form.SnipListView1.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub Rename_asks_a_name_and_confirmation()
        OnUIThread(
            Sub()
                Dim path = Folder("[C#] Old.snp", "int a;")
                Dim form = Started(path)
                SelectOnly(form.SnipListView1, "[C#] Old.snp")
                ' An empty name answer should cancel the rename, ask nothing more and leave the
                ' old file.
                Answering(Sub() form.RenameSnippetToolStripMenuItem.PerformClick(), "")
                Assert.True(File.Exists(IO.Path.Combine(path, "[C#] Old.snp")))
                ' Three answers in order: the new name typed without an extension, Yes to the
                ' question, and OK to the notice. ".snp" is expected to be added to the name.
                Answering(Sub() form.RenameSnippetToolStripMenuItem.PerformClick(), "[C#] New", DialogResult.Yes, DialogResult.OK)
                Assert.Equal({"Continue Rename?", "Snippet Rename Successfuly!"}, Messages)
                Assert.Equal({"[C#] New.snp"}, Directory.GetFiles(path).Select(Function(f) IO.Path.GetFileName(f)))
                Assert.Equal({"[C#] New.snp"}, Names(form.SnipListView1))
            End Sub)
    End Sub

    <Fact>
    Public Sub Delete_asks_confirmation_then_removes_the_file()
        OnUIThread(
            Sub()
                Dim path = Folder("[C#] Keep.snp", "a", "[C#] Drop.snp", "b")
                Dim form = Started(path)
                SelectOnly(form.SnipListView1, "[C#] Drop.snp")
                ' A single No answers "Continue?" and should keep both files.
                Answering(Sub() form.DeleteSnippetToolStripMenuItem.PerformClick(), DialogResult.No)
                Assert.Equal(2, Directory.GetFiles(path).Length)
                Answering(Sub() form.DeleteSnippetToolStripMenuItem.PerformClick(), DialogResult.Yes, DialogResult.OK)
                Assert.Equal({"Continue?", "Snippet Deleted Successfuly!"}, Messages)
                Assert.False(File.Exists(IO.Path.Combine(path, "[C#] Drop.snp")))
                Assert.Equal({"[C#] Keep.snp"}, Names(form.SnipListView1))
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_writes_all_or_the_selected_snippet_decrypted()
        OnUIThread(
            Sub()
                Dim form = Started(Folder("[C#] A.snp", "int a;", "[PHP] B.snp", "echo 'b';"))
                Dim target = Folder()
                ' The folder answer and then OK: every snippet should be written decrypted into
                ' the target folder, with .txt in place of .snp.
                Answering(Sub() form.ExportSnippetToTXTToolStripMenuItem.PerformClick(), target, DialogResult.OK)
                Assert.Equal({"Export Successful!"}, Messages)
                Assert.Equal("int a;", File.ReadAllText(IO.Path.Combine(target, "[C#] A.txt")))
                Assert.Equal("echo 'b';", File.ReadAllText(IO.Path.Combine(target, "[PHP] B.txt")))
                SelectOnly(form.SnipListView1, "[PHP] B.snp")
                Dim chosen = IO.Path.Combine(target, "chosen.txt")
                ' Only the file name is answered. Any further message box would stay open until
                ' OnUIThread times out.
                Answering(Sub() form.ExportSelectedSnippetToTXTToolStripMenuItem.PerformClick(), chosen)
                Assert.Equal("echo 'b';", File.ReadAllText(chosen))
            End Sub)
    End Sub

    <Fact>
    Public Sub Properties_tell_the_count_or_the_selected_snippet_and_the_folder_size()
        OnUIThread(
            Sub()
                Dim path = Folder("[C#] A.snp", "int a;", "[C#] B.snp", "int bb;")
                ' The total is taken before notes.txt exists, yet it is still expected later, so
                ' the reported folder size counts only the .snp files.
                Dim total = Directory.GetFiles(path).Sum(Function(f) New FileInfo(f).Length)
                File.WriteAllText(IO.Path.Combine(path, "notes.txt"), "not a snippet")
                Dim form = Started(path)
                ' With nothing selected, the one message box should give the snippet count. With
                ' one row selected, it should give that snippet's name and size.
                Answering(Sub() form.PropertiesToolStripMenuItem.PerformClick(), DialogResult.OK)
                Assert.Contains("2 Snippets Saved on Computer", Messages.Single())
                Assert.Contains("Snippet Folder Size : " & total & " Bytes", Messages.Single())
                SelectOnly(form.SnipListView1, "[C#] B.snp")
                Answering(Sub() form.PropertiesToolStripMenuItem.PerformClick(), DialogResult.OK)
                Assert.Contains("Snippet Name : [C#] B.snp", Messages.Single())
                Assert.Contains("Snippet Size : " & New FileInfo(IO.Path.Combine(path, "[C#] B.snp")).Length & " Bytes", Messages.Single())
                Assert.Contains("Snippet Folder Size : " & total & " Bytes", Messages.Single())
            End Sub)
    End Sub

    <Fact>
    Public Sub Settings_file_reads_missing_values_as_empty_and_a_write_keeps_the_rest()
        Dim ini As New IniRW.IniFile()
        ' Deleting the file shows that a missing file reads as an empty value.
        IO.File.Delete(ini.path)
        Assert.Equal("", ini.IniReadValue("Setting", "DirPath"))
        ' Settings replaces the whole file. A missing key and a missing section should both read
        ' as "".
        Settings("[Login]", "UserName=alice", "Pass=secret", "", "[Setting]", "DirPath=/old")
        Assert.Equal("", ini.IniReadValue("Setting", "Missing"))
        Assert.Equal("", ini.IniReadValue("Missing", "DirPath"))
        ini.IniWriteValue("Setting", "DirPath", "/new")
        ini.IniWriteValue("Login", "Token", "t")
        ini.IniWriteValue("Other", "Key", "v")
        Assert.Equal("/new", ini.IniReadValue("Setting", "DirPath"))
        Assert.Equal("alice", ini.IniReadValue("Login", "UserName"))
        Assert.Equal("secret", ini.IniReadValue("Login", "Pass"))
        Assert.Equal("t", ini.IniReadValue("Login", "Token"))
        Assert.Equal("v", ini.IniReadValue("Other", "Key"))
        Assert.Equal(1, File.ReadAllLines(ini.path).Count(Function(l) l.StartsWith("DirPath")))
    End Sub
End Class
