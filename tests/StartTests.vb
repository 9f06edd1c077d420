''' <summary>
''' Checks what Form1 shows when it starts. With a saved folder, it should list only that folder's
''' .snp files with their count and byte sizes, on the first tab. With no saved folder, it should
''' open on the Setting tab under its plain title.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_lists_the_saved_folders_snp_files_only()
        OnUIThread(
            Sub()
                Dim path = Folder("[VB.NET] One.snp", "Dim a = 1", "[C#] Two.snp", "int b = 2;")
                ' notes.txt is in the folder but is not a .snp file, so it must not be listed or
                ' counted.
                File.WriteAllText(IO.Path.Combine(path, "notes.txt"), "not a snippet")
                Dim form = Started(path)
                Assert.Equal({"[C#] Two.snp", "[VB.NET] One.snp"}, Names(form.SnipListView1))
                Assert.Equal("2", form.NsLabel4.Value1)
                Assert.Equal(" Snippets", form.NsLabel4.Value2)
                Dim item = form.SnipListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "[C#] Two.snp")
                ' The third column is expected to hold the file's length followed by " bytes".
                Assert.Equal(New FileInfo(IO.Path.Combine(path, "[C#] Two.snp")).Length & " bytes", item.SubItems(2).Text)
                Assert.Same(form.TabPage1, form.NsTabControl1.SelectedTab)
            End Sub)
    End Sub

    <Fact>
    Public Sub Start_without_a_saved_path_opens_on_Setting()
        OnUIThread(
            Sub()
                ' The empty settings file leaves no DirPath, which should send the form to
                ' TabPage4.
                Settings()
                Program.Form1.Show()
                Assert.Same(Program.Form1.TabPage4, Program.Form1.NsTabControl1.SelectedTab)
                Assert.Equal("Snippets Manager v2", Program.Form1.NsTheme1.Text)
            End Sub)
    End Sub
End Class
