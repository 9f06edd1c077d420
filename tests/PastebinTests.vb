' The Pastebin uploader against the Pastebin stand-in of stubs/Pastebin, started here with one account.
Public Class PastebinTests
    Implements IDisposable

    ''' <summary>
    ''' This is the local Pastebin service process. xUnit builds a new instance of this class for
    ''' each test and then calls Dispose, so each test gets its own process on its own port.
    ''' </summary>
    Private ReadOnly service As Diagnostics.Process
    ''' <summary>
    ''' This base address reaches the program through the PastebinApi line that Start adds to the
    ''' settings file.
    ''' </summary>
    Private ReadOnly api As String

    Public Sub New()
        ' Port 0 makes the OS pick a free port, and the listener is stopped at once so the service
        ' can bind that port itself.
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim stub = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Pastebin.exe")
        service = Diagnostics.Process.Start(New ProcessStartInfo("mono", """" & stub & """ " & port & " alice:secret") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reads the first line the service prints before any test sends it requests.
        service.StandardOutput.ReadLine()
        api = "http://127.0.0.1:" & port & "/api/"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        service.Kill()
    End Sub

    Private Function Start(path As String) As Form1
        ' Started writes these lines after the DirPath line, so PastebinApi falls in the [Setting]
        ' section and the account in [Login].
        Return Started(path, "PastebinApi=" & api, "[Login]", "UserName=alice", "Pass=secret")
    End Function

    <Fact>
    Public Sub Get_key_logs_in_with_the_saved_account()
        OnUIThread(
            Sub()
                Dim form = Start(Folder())
                ' No answers are given, so a successful login must open no dialog. The key box is
                ' then expected to hold 32 lowercase hex characters.
                Answering(Sub() Click(form.NsButton5))
                Assert.Matches("^[0-9a-f]{32}$", form.NsTextBox4.Text)
                ' With a wrong password, the service's error text is expected in the key box in
                ' place of a key.
                form.NsTextBox3.Text = "wrong"
                Answering(Sub() Click(form.NsButton5))
                Assert.Equal("Bad API request, invalid login", form.NsTextBox4.Text)
                ' With an empty user name, the program should only show a notice and leave the key
                ' box at the previous error, which means no request was made.
                form.NsTextBox2.Text = ""
                Answering(Sub() Click(form.NsButton5), DialogResult.OK)
                Assert.Equal({"Please input your Pastebin Username!"}, Messages)
                Assert.Equal("Bad API request, invalid login", form.NsTextBox4.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Upload_sends_each_listed_snippet_and_logs_its_link()
        OnUIThread(
            Sub()
                Dim path = Folder("[C#] A.snp", "int a = 1;", "[PHP] B.snp", "echo 'b & c';")
                Dim form = Start(path)
                ' Logs in first, so the uploads below have a key.
                Answering(Sub() Click(form.NsButton5))
                ' Each snippet is queued by selecting it alone and using the menu item. Each row
                ' is expected to show a path ending in the file name.
                For Each name In {"[C#] A.snp", "[PHP] B.snp"}
                    SelectOnly(form.SnipListView1, name)
                    form.SendToPastebinUploaderToolStripMenuItem.PerformClick()
                Next
                Dim listed = form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
                Assert.Equal(2, listed.Length)
                Assert.EndsWith("[C#] A.snp", listed(0))
                Using web As New WebClient With {.Encoding = Text.Encoding.UTF8}
                    ' This is a lambda, so every call re-reads each row's second column and
                    ' downloads the page. That way each upload's fresh links are checked.
                    Dim links = Function() form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) web.DownloadString(i.SubItems(1).Text)).ToArray()
                    ' Choice 1 is expected to upload the decrypted code, with the ampersand in B
                    ' surviving the request. Choice 0 is expected to upload the stored encrypted
                    ' text.
                    form.NsComboBox3.SelectedIndex = 1
                    Click(form.NsButton6)
                    Assert.Equal({"int a = 1;", "echo 'b & c';"}, links())
                    form.NsComboBox3.SelectedIndex = 0
                    Click(form.NsButton6)
                    Assert.Equal({"[C#] A.snp", "[PHP] B.snp"}.Select(Function(n) File.ReadAllText(IO.Path.Combine(path, n))), links())
                End Using
                ' This row has no link column, so its log entry should end with an empty link
                ' line.
                form.ListView1.Items.Add("c.snp")
                Dim log = IO.Path.Combine(path, "log.txt")
                Answering(Sub() form.ExportLogToolStripMenuItem.PerformClick(), log)
                Dim logged = File.ReadAllText(log)
                For Each item As ListViewItem In form.ListView1.Items.Cast(Of ListViewItem)().Take(2)
                    ' Each entry is the path line and the link line, joined by vbNewLine.
                    Assert.Contains("Snippet Path : " & item.Text & vbNewLine & "Pastebin Link : " & item.SubItems(1).Text, logged)
                Next
                Assert.Contains("Snippet Path : c.snp" & vbNewLine & "Pastebin Link : " & vbNewLine, logged)
            End Sub)
    End Sub

    ' Visit Link and a Credits link hand their address to xdg-open, here one that records it;
' a double-click on a row not uploaded yet hands nothing.
    <Fact>
    Public Sub Links_are_handed_to_xdg_open_and_the_program_goes_on()
        Dim bin = Folder()
        Dim opened = IO.Path.Combine(bin, "opened")
        ' The script appends its first argument as a line to the "opened" file, so each handed
        ' address can be counted.
        File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & opened & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & IO.Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        ' The folder goes first in PATH so this script is found before any other xdg-open. The
        ' Finally block restores PATH for later tests.
        Environment.SetEnvironmentVariable("PATH", bin & IO.Path.PathSeparator & path)
        ' The script runs as a separate process, so this polls every 50 ms until at least count
        ' lines exist or 10 seconds pass. It then reads whatever is there.
        Dim handed = Function(count As Integer)
                         Dim waited = Stopwatch.StartNew()
                         Do Until File.Exists(opened) AndAlso File.ReadAllLines(opened).Length >= count OrElse waited.Elapsed.TotalSeconds > 10
                             Threading.Thread.Sleep(50)
                         Loop
                         Return File.ReadAllLines(opened)
                     End Function
        Try
            OnUIThread(
                Sub()
                    Dim form = Start(Folder())
                    form.NsTabControl1.SelectedTab = form.TabPage2
                    form.ListView1.Items.Add("a.snp").SubItems.Add("http://localhost/abc")
                    form.ListView1.Items(0).Selected = True
                    form.VisitLinkToolStripMenuItem.PerformClick()
                    Assert.Equal({"http://localhost/abc"}, handed(1))
                    ' b.snp has no link column, so double-clicking it should hand nothing.
                    form.ListView1.Items.Add("b.snp").Selected = True
                    form.ListView1.Items(0).Selected = False
                    ' Calling OnMouseDoubleClick through reflection raises the list's double-click
                    ' event as the mouse would.
                    GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.ListView1, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                    GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.LinkLabel1, {New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0))})
                    ' Exactly two lines are expected, which proves the double-click added none.
                    Assert.Equal({"http://localhost/abc", "http://alexmorgan.example/"}, handed(2))
                    ' Handing a link away must not close the main form.
                    Assert.True(form.Visible)
                End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub
End Class
