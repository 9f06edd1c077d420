''' <summary>
''' Checks the snippet viewer that the main list's View item opens: it should show the decrypted
''' code, take its title and highlighting from the file name's bracketed prefix, and show its save
''' button only after an edit. Each test writes an encrypted snippet into a fresh folder and starts
''' Form1 on it. It then selects that one row, clicks View, and drives the viewer through
''' Program.Form2, while Answering supplies the dialog answers in the order the dialogs open.
''' </summary>
Public Class EditorTests
    <Fact>
    Public Sub View_shows_the_decrypted_code_and_saves_or_exports_an_edit()
        OnUIThread(
            Sub()
                Dim path = Folder("[C#] Hello.snp", "class Hello {}")
                Dim form = Started(path)
                SelectOnly(form.SnipListView1, "[C#] Hello.snp")
                form.ViewSnippetToolStripMenuItem.PerformClick()
                ' Program.Form2 is the default instance the program's own code reaches, so it is
                ' the same form the View click just showed.
                Dim viewer = Program.Form2
                Assert.True(viewer.Visible)
                Assert.Equal("class Hello {}", viewer.nstextbox1.Text)
                Assert.Equal("Viewing | [C#] Hello.snp", viewer.NsTheme1.Text)
                Assert.Equal("C#", viewer.NsComboBox1.SelectedItem)
                Assert.Equal(FastColoredTextBoxNS.Language.CSharp, viewer.nstextbox1.Language)
                Assert.False(viewer.NsButton1.Visible)
                Clipboard.SetText("copied")
                viewer.NsComboBox1.SelectedItem = "Other"
                Assert.Equal(FastColoredTextBoxNS.Language.Custom, viewer.nstextbox1.Language)
                Assert.Equal("class Hello {}", viewer.nstextbox1.Text)
                Assert.False(viewer.NsButton1.Visible)
                Assert.Equal("copied", Clipboard.GetText())
                ' Only a change of text counts as an edit: loading the file and changing the
                ' language both left NsButton1 hidden.
                viewer.nstextbox1.Text = "class Hello { int x; }"
                Assert.True(viewer.NsButton1.Visible)
                ' Two answers in order: Yes to the "Save Edit?" question, then OK to the "Snippet
                ' Saved!" notice.
                Answering(Sub() Click(viewer.NsButton1), DialogResult.Yes, DialogResult.OK)
                Assert.Equal({"Save Edit?", "Snippet Saved!"}, Messages)
                Dim saved = File.ReadAllText(IO.Path.Combine(path, "[C#] Hello.snp"))
                ' The file is read back and decrypted with the key Folder used, so the save must
                ' have written it encrypted.
                Assert.Equal("class Hello { int x; }", encryption.RC2_Decrypt(saved, "Snippets Manager"))
                Dim exported = IO.Path.Combine(path, "hello.txt")
                ' The string answer is typed into the save dialog's file name box, and the export
                ' is expected as plain, unencrypted text.
                Answering(Sub() viewer.SaveAsTxtToolStripMenuItem.PerformClick(), exported)
                Assert.Equal("class Hello { int x; }", File.ReadAllText(exported))
            End Sub)
    End Sub

    <Fact>
    Public Sub Closing_the_viewer_with_an_unsaved_edit_asks_first()
        OnUIThread(
            Sub()
                Dim path = Folder("[SQL] Query.snp", "SELECT 1")
                Dim form = Started(path)
                SelectOnly(form.SnipListView1, "[SQL] Query.snp")
                form.ViewSnippetToolStripMenuItem.PerformClick()
                Dim viewer = Program.Form2
                Assert.Equal(FastColoredTextBoxNS.Language.SQL, viewer.nstextbox1.Language)
                viewer.nstextbox1.Text = "SELECT 2"
                ' NsControlButton1 closes the viewer. Answering No should hide it and leave the
                ' file holding the original code.
                Answering(Sub() Click(viewer.NsControlButton1), DialogResult.No)
                Assert.Equal({"Save Edit?"}, Messages)
                Assert.False(viewer.Visible)
                Assert.Equal("SELECT 1", encryption.RC2_Decrypt(File.ReadAllText(IO.Path.Combine(path, "[SQL] Query.snp")), "Snippets Manager"))
            End Sub)
    End Sub
End Class
