Imports Snippets_Manager.IniRW
Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' Manages a folder of .snp snippet files and sends selected ones to Pastebin. The folder path and
''' the Pastebin login are kept in an ini file; Form1_Load reads them, and the settings buttons
''' rewrite them. snippath is given a trailing backslash by Form1_Load and NsButton2_Click, and it
''' is joined directly with list item names to reach files. refreshitem and finditem rebuild
''' SnipListView1 from that folder, and each action that deletes, renames or saves the path calls
''' refreshitem afterwards. Snippet text goes through encryption.RC2_Decrypt with one fixed
''' passphrase before it is viewed, exported or uploaded. ListView1 is the upload queue: column 0
''' holds full file paths, and column 1 receives the Pastebin response for each.
''' </summary>
Public Class Form1
    Dim snippath As String
    Dim ini As New IniFile
    ''' <summary>
    ''' Lists only the .snp files whose lowercased file name contains keyword.
    ''' FindToolStripMenuItem_Click lowercases keyword first, so the match ignores case. For
    ''' example, "Login.PHP.snp" matches the keyword "php". The extension test, however, is
    ''' case-sensitive.
    ''' </summary>
    Sub finditem(keyword As String)
        Try
            SnipListView1.Items.Clear()
            For Each File As String In My.Computer.FileSystem.GetFiles(snippath)
                Dim lv As ListViewItem
                If IO.Path.GetFileName(File).ToLower.Contains(keyword) And File.EndsWith(".snp") Then
                    lv = SnipListView1.Items.Add(IO.Path.GetFileName(File))
                    ' Columns are name, last write time and size. The size is taken from the
                    ' length of the whole file read into memory.
                    lv.SubItems.Add(IO.File.GetLastWriteTime(File))
                    lv.SubItems.Add(IO.File.ReadAllBytes(File).Length & " bytes")
                Else
                End If
            Next
            ' The label shows the match count with " Found" so it can be told apart from the "
            ' Snippets" count that refreshitem shows.
            NsLabel4.Value1 = CStr(SnipListView1.Items.Count)
            NsLabel4.Value2 = " Found"
        Catch ex As Exception
            MsgBox("Could not find a part of the path " & snippath, MsgBoxStyle.Critical, NsTheme1.Text)
            NsTabControl1.SelectedTab = TabPage4
        End Try
    End Sub
    ''' <summary>
    ''' Same listing as finditem without the name filter. The other handlers call it after changing
    ''' files so that the list, the item names and the count label match the disk again.
    ''' </summary>
    Sub refreshitem()
        Try
            SnipListView1.Items.Clear()
            For Each File As String In My.Computer.FileSystem.GetFiles(snippath)
                If File.EndsWith(".snp") Then
                    Dim lv As ListViewItem
                    lv = SnipListView1.Items.Add(IO.Path.GetFileName(File))
                    lv.SubItems.Add(IO.File.GetLastWriteTime(File))
                    lv.SubItems.Add(IO.File.ReadAllBytes(File).Length & " bytes")
                Else
                End If
            Next
            NsLabel4.Value1 = CStr(SnipListView1.Items.Count)
            NsLabel4.Value2 = " Snippets"
        Catch ex As Exception
            MsgBox("Could not find a part of the path " & snippath, MsgBoxStyle.Critical, NsTheme1.Text)
            NsTabControl1.SelectedTab = TabPage4
        End Try
    End Sub
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Both the [Setting] and [Login] sections come from the ini wrapper. The password is
        ' stored in the form produced by encryption.DPAPI_Protect in NsButton3_Click and is
        ' reversed here for display.
        snippath = ini.IniReadValue("Setting", "DirPath")
        NsTextBox2.Text = ini.IniReadValue("Login", "UserName")
        NsTextBox3.Text = encryption.DPAPI_Unprotect(ini.IniReadValue("Login", "Pass"))
        ' In VB, comparing a String with = Nothing is also true for an empty string, so a blank
        ' DirPath opens the settings tab instead of listing files.
        If snippath = Nothing Then
            NsTabControl1.SelectedTab = TabPage4
        Else
            refreshitem()
            NsTextBox1.Text = snippath
            NsTextBox2.Text = ini.IniReadValue("Login", "UserName")
            NsTextBox3.Text = encryption.DPAPI_Unprotect(ini.IniReadValue("Login", "Pass"))
        End If
        ' Every file operation concatenates snippath with a bare file name, so the separator has
        ' to be present. For example, "C:\Snips" becomes "C:\Snips\", and "a.snp" then resolves to
        ' "C:\Snips\a.snp".
        If snippath.EndsWith("\") = False Then
            snippath = snippath & "\"
        End If

        ' The upload passes SelectedIndex + 1 to Choose, so these indexes pick the default format
        ' and expiry that BackgroundWorker1_DoWork sends.
        NsComboBox1.SelectedIndex = 120 ' SelectedIndex 120 = Text
        NsComboBox2.SelectedIndex = 0 ' SelectedIndex 0 = Never
        ' Index 1 makes BackgroundWorker1_DoWork decrypt files before uploading. Index 0 sends the
        ' raw file text.
        NsComboBox3.SelectedIndex = 1

        NsRadioButton1.Checked = True '->Public
    End Sub

    Private Sub ViewSnippetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewSnippetToolStripMenuItem.Click
        If SnipListView1.SelectedItems.Count = 0 Then Exit Sub
        Form2.Show()
        Dim snipcontent As String
        ' With several items selected, each pass overwrites the same Form2 fields, so the last
        ' selected snippet is the one left on display.
        For i As Integer = 0 To SnipListView1.SelectedItems.Count - 1
            Using reader As New StreamReader(snippath & SnipListView1.SelectedItems(i).Text)
                snipcontent = encryption.RC2_Decrypt(reader.ReadToEnd, "Snippets Manager")
                Form2.nstextbox1.Text = snipcontent
                Form2.NsTheme1.Text = "Viewing | " & IO.Path.GetFileNameWithoutExtension(snippath & SnipListView1.SelectedItems(i).Text) & ".snp"
                Form2.NsGroupBox1.Title = "Snippet | " & IO.Path.GetFileNameWithoutExtension(snippath & SnipListView1.SelectedItems(i).Text) & ".snp"
                Form2.NsGroupBox1.SubTitle = snippath & SnipListView1.SelectedItems(i).Text
                ' The language index is guessed from substrings of the file name, and the first
                ' branch that matches wins. For example, "login php sql.snp" takes the PHP branch
                ' (index 2) even though it also contains "sql". The checks are case-sensitive
                ' beyond the listed spellings, so "Php" falls through to index 5.
                If SnipListView1.SelectedItems(i).Text.Contains("VB.NET") Or SnipListView1.SelectedItems(i).Text.Contains("vb.net") Or SnipListView1.SelectedItems(i).Text.Contains("visual") Or SnipListView1.SelectedItems(i).Text.Contains("basic") Then
                    Form2.NsComboBox1.SelectedIndex = 0
                ElseIf SnipListView1.SelectedItems(i).Text.Contains("C#") Or SnipListView1.SelectedItems(i).Text.Contains("c#") Then
                    Form2.NsComboBox1.SelectedIndex = 1
                ElseIf SnipListView1.SelectedItems(i).Text.Contains("PHP") Or SnipListView1.SelectedItems(i).Text.Contains("php") Then
                    Form2.NsComboBox1.SelectedIndex = 2
                ElseIf SnipListView1.SelectedItems(i).Text.Contains("HTML") Or SnipListView1.SelectedItems(i).Text.Contains("html") Then
                    Form2.NsComboBox1.SelectedIndex = 3
                ElseIf SnipListView1.SelectedItems(i).Text.Contains("SQL") Or SnipListView1.SelectedItems(i).Text.Contains("sql") Then
                    Form2.NsComboBox1.SelectedIndex = 4
                Else
                    Form2.NsComboBox1.SelectedIndex = 5
                End If
                reader.Dispose()
                Form2.NsButton1.Visible = False
            End Using
        Next
        refreshitem()
    End Sub

    Private Sub NsButton1_Click(sender As System.Object, e As System.EventArgs) Handles NsButton1.Click
        End
    End Sub

    Private Sub DeleteSnippetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteSnippetToolStripMenuItem.Click
        If SnipListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim msgg As DialogResult
        msgg = MessageBox.Show("Continue?", "Warning!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If msgg = DialogResult.Yes Then
            ' SnipListView1 is not rebuilt until the loop ends, so SelectedItems(i) stays valid
            ' for every pass. A message box appears once for each file.
            For i As Integer = 0 To SnipListView1.SelectedItems.Count - 1
                Try
                    System.IO.File.Delete(snippath & SnipListView1.SelectedItems(i).Text)
                    MsgBox("Snippet Deleted Successfuly!", MsgBoxStyle.Information, NsTheme1.Text)
                Catch ex As Exception
                    MsgBox("Unable to Delete Snippet!", MsgBoxStyle.Critical, NsTheme1.Text)
                End Try
            Next
            refreshitem()
        Else

        End If
    End Sub

    Private Sub NsButton2_Click(sender As System.Object, e As System.EventArgs) Handles NsButton2.Click
        ' = Nothing also catches an empty text box.
        If NsTextBox1.Text = Nothing Then
            MsgBox("Please Browse a Folder!", MsgBoxStyle.Critical, NsTheme1.Text)
        Else
            Try
                ' The value is written and then read back, so snippath holds exactly what the ini
                ' returns before the trailing backslash is added.
                ini.IniWriteValue("Setting", "DirPath", NsTextBox1.Text)
                snippath = ini.IniReadValue("Setting", "DirPath")
                If snippath.EndsWith("\") = False Then
                    snippath = snippath & "\"
                End If
                refreshitem()
                MsgBox("Path Saved!", MsgBoxStyle.Information, NsTheme1.Text)
            Catch ex As Exception
                MsgBox("Unable to Save Setting!", MsgBoxStyle.Critical, NsTheme1.Text)
            End Try
        End If
    End Sub

    Private Sub NsButton3_Click(sender As System.Object, e As System.EventArgs) Handles NsButton3.Click
        ' Both the user name and the password must be non-empty; otherwise nothing is saved and no
        ' message is shown.
        If NsTextBox2.Text = "" Then
            Exit Sub
        ElseIf NsTextBox3.Text = "" Then
            Exit Sub
        Else
            Try
                ini.IniWriteValue("Login", "UserName", NsTextBox2.Text)
                ' Only the password is protected with DPAPI. Reading both values back shows the
                ' user what was actually stored.
                ini.IniWriteValue("Login", "Pass", encryption.DPAPI_Protect(NsTextBox3.Text))
                NsTextBox2.Text = ini.IniReadValue("Login", "UserName")
                NsTextBox3.Text = encryption.DPAPI_Unprotect(ini.IniReadValue("Login", "Pass"))
                MsgBox("Login Auth Saved!", MsgBoxStyle.Information, NsTheme1.Text)
            Catch ex As Exception
                MsgBox("Unable to Save Setting!", MsgBoxStyle.Critical, NsTheme1.Text)
            End Try
        End If

    End Sub

    Private Sub NsButton4_Click(sender As System.Object, e As System.EventArgs) Handles NsButton4.Click
        Using fbd As New FolderBrowserDialog
            fbd.Description = "Select Folder"
            If fbd.ShowDialog = DialogResult.OK Then
                NsTextBox1.Text = fbd.SelectedPath
            End If
        End Using
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Form3.ShowDialog()
    End Sub

    Private Sub RefreshListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RefreshListToolStripMenuItem.Click
        refreshitem()
    End Sub

    Private Sub SendToPastebinUploaderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SendToPastebinUploaderToolStripMenuItem.Click
        If SnipListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Adds full paths rather than bare names, because BackgroundWorker1_DoWork and the log
        ' export use column 0 directly as a file path. The same file can be queued more than once.
        For i As Integer = 0 To SnipListView1.SelectedItems.Count - 1
            ListView1.Items.Add(snippath & SnipListView1.SelectedItems(i).Text)
        Next
    End Sub

    Private Sub RenameSnippetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RenameSnippetToolStripMenuItem.Click
        If SnipListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim newsnipp As String
        Dim oldname As String = ""
        ' Only the last selected name survives the loop, and it becomes the InputBox default.
        ' Replace removes every ".snp" in the name, not just the extension.
        For i = 0 To SnipListView1.SelectedItems.Count - 1
            oldname = SnipListView1.SelectedItems(i).Text.Replace(".snp", "")
        Next
        newsnipp = InputBox("Type New Name", "Rename Snippet", oldname)
        ' InputBox returns an empty string both when cancelled and when left blank.
        If newsnipp = "" Then Exit Sub
        Dim msgg As DialogResult
        msgg = MessageBox.Show("Continue Rename?", "Warning!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If msgg = DialogResult.Yes Then
            For i As Integer = 0 To SnipListView1.SelectedItems.Count - 1
                Try
                    ' Every selected item is moved to the same target name. With two selected, the
                    ' second Move finds the destination already present, throws, and shows the
                    ' failure message.
                    System.IO.File.Move(snippath & SnipListView1.SelectedItems(i).Text, snippath & newsnipp & ".snp")
                    MsgBox("Snippet Rename Successfuly!", MsgBoxStyle.Information, NsTheme1.Text)
                Catch ex As Exception
                    MsgBox("Unable to Rename Snippet!", MsgBoxStyle.Critical, NsTheme1.Text)
                End Try
            Next
            refreshitem()
        Else

        End If
    End Sub

    Private Sub SnipListView1_DoubleClick(sender As Object, e As System.EventArgs) Handles SnipListView1.DoubleClick
        ' Double-clicking reuses the View menu handler, so both paths behave the same way.
        ViewSnippetToolStripMenuItem.PerformClick()
    End Sub

    Private Sub PropertiesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PropertiesToolStripMenuItem.Click
        ' Declared without a type, so it starts as Nothing and late binding turns Nothing +
        ' Integer into a number. Only files currently listed are summed, so after a Find the total
        ' covers just the matches.
        Dim totalsize
        For i As Integer = 0 To SnipListView1.Items.Count - 1
            Dim length As Integer = System.IO.File.ReadAllBytes(snippath & SnipListView1.Items(i).Text).Length
            totalsize += length
        Next
        ' Kilobytes are truncated by keeping the text before the decimal point. For example, 3000
        ' / 1024 = 2.9296875 gives "2".
        totalsize = totalsize & " Bytes (" & (totalsize / 1024).ToString.Split(".")(0) & " KiloBytes)"
        If SnipListView1.SelectedItems.Count = 0 Then
            ' Unlike totalsize, this counts every .snp file in the folder, whether or not it is
            ' listed.
            Dim FileCount As Integer = IO.Directory.GetFiles(snippath, "*.snp").Length
            MsgBox("Snippets Manager v2 Properties" & vbNewLine & String.Format("{0} Snippets Saved on Computer", FileCount) & vbNewLine &
                   "Snippet Folder Size : " & totalsize, MsgBoxStyle.Information, NsTheme1.Text)
        Else
            ' One message box per selected snippet. Each repeats the folder total computed above.
            For i As Integer = 0 To SnipListView1.SelectedItems.Count - 1
                Dim length As Integer = System.IO.File.ReadAllBytes(snippath & SnipListView1.SelectedItems(i).Text).Length
                MsgBox("Snippets Manager v2 Properties" & vbNewLine & "Snippet Name : " & SnipListView1.SelectedItems(i).Text & vbNewLine &
                       "Snippet Size : " & length & " Bytes (" & (length / 1024).ToString.Split(".")(0) & " KiloBytes)" & vbNewLine &
                       "Snippet Folder Size : " & totalsize, MsgBoxStyle.Information, NsTheme1.Text)

            Next
        End If
    End Sub

    Private Sub FindToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FindToolStripMenuItem.Click
        Dim ShouldFind As String = InputBox("Find Snippet : ", "Find")
        ' A cancelled or empty InputBox returns "", which = Nothing treats as empty, so the search
        ' is skipped and the list is left as it was.
        If ShouldFind = Nothing Then
            Exit Sub
        Else
            ShouldFind = ShouldFind.ToLower
            finditem(ShouldFind)
        End If
    End Sub

    Private Sub ExportSelectedSnippetToTXTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportSelectedSnippetToTXTToolStripMenuItem.Click
        Using sfd As New SaveFileDialog
            sfd.Title = "Export Snippet"
            sfd.Filter = "Text Files|*.txt|All Files|*.*"
            Try
                sfd.InitialDirectory = Application.StartupPath
            Catch ex As Exception
            End Try
            ' A separate save dialog opens for each selected snippet, prefilled with its name
            ' minus ".snp". Cancelling one dialog skips only that snippet.
            For i As Integer = 0 To SnipListView1.SelectedItems.Count - 1
                sfd.FileName = SnipListView1.SelectedItems(i).Text
                sfd.FileName = sfd.FileName.Replace(".snp", vbNullString)
                If sfd.ShowDialog = DialogResult.OK Then
                    Using reader As New StreamReader(snippath & SnipListView1.SelectedItems(i).Text)
                        Using writer As New StreamWriter(sfd.FileName)
                            ' Uses the same fixed passphrase as viewing, so the exported file
                            ' holds the readable text.
                            Dim snipcontent As String = encryption.RC2_Decrypt(reader.ReadToEnd, "Snippets Manager")
                            writer.Write(snipcontent)
                            writer.Dispose()
                        End Using
                        reader.Dispose()
                    End Using
                End If
            Next
        End Using
    End Sub
    Private Sub ExportSnippetToTXTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportSnippetToTXTToolStripMenuItem.Click
        If SnipListView1.Items.Count < 1 Then Exit Sub
        Dim snipname As String = Nothing, filename As String = Nothing
        Using fbd As New FolderBrowserDialog
            If fbd.ShowDialog = DialogResult.OK Then
                Try
                    ' Each file is written next to the chosen folder as name.txt, and StreamWriter
                    ' overwrites any existing file. The first exception stops the loop, and files
                    ' already written are kept.
                    For i As Integer = 0 To SnipListView1.Items.Count - 1
                        snipname = SnipListView1.Items(i).Text
                        Using reader As New StreamReader(snippath & snipname)
                            filename = snipname.Replace(".snp", ".txt")
                            Using writer As New StreamWriter(fbd.SelectedPath & "\" & filename)
                                Dim snipcontent As String = encryption.RC2_Decrypt(reader.ReadToEnd, "Snippets Manager")
                                writer.Write(snipcontent)
                            End Using
                        End Using
                    Next
                    MsgBox("Export Successful!", MsgBoxStyle.Information, NsTheme1.Text)
                Catch ex As Exception
                    MsgBox("Unable to Export All Snippets!" & vbNewLine & "Details : " & ex.Message, MsgBoxStyle.Critical, NsTheme1.Text)
                End Try
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Lets the ini override the Pastebin base address. The value must end with "/" because the
    ''' endpoint file name is appended directly.
    ''' </summary>
    Function PasteBinApi() As String
        Dim api As String = ini.IniReadValue("Setting", "PastebinApi")
        Return If(api = "", "https://pastebin.com/api/", api)
    End Function

    ''' <summary>
    ''' Posts one paste as a form-encoded body and returns the raw response text, which the caller
    ''' stores as the paste link. Exceptions are not caught here, so they reach the caller.
    ''' </summary>
    Public Function PasteBinUpload(ByVal DevKey As String,
                                    ByVal Code As String,
                                    Optional ByVal Name As String = "Untitled",
                                    Optional ByVal Format As String = "text",
                                    Optional ByVal Priv As Boolean = False,
                                    Optional ByVal Expiry As String = "N",
                                    Optional ByVal UserKey As String = "") As String
        ' The caller passes If(NsRadioButton1.Checked, 0, 1), which converts to False or True. A
        ' checked NsRadioButton1 therefore sends api_paste_private=0.
        Dim PasteBin_Priv As Integer = If(Priv = True, 1, 0)
        ' Only Code and Name are URL-encoded. Format, Expiry, the keys and the private flag are
        ' inserted as they are, so they must already be URL-safe; the values chosen by Choose in
        ' the caller are.
        Dim Data As String = "&api_paste_private=" & PasteBin_Priv &
                                "&api_paste_format=" & Format &
                                "&api_paste_code=" & WebUtility.UrlEncode(Code) &
                                "&api_paste_name=" & WebUtility.UrlEncode(Name) &
                                "&api_dev_key=" & DevKey &
                                "&api_option=paste&api_user_key=" & UserKey &
                                "&api_paste_expire_date=" & Expiry
        Dim Request = DirectCast(WebRequest.Create(PasteBinApi() & "api_post.php"),
               System.Net.HttpWebRequest)
        Request.KeepAlive = True
        Request.Method = "POST"
        Request.ContentType = "application/x-www-form-urlencoded"
        Dim bytes As Byte()
        bytes = Encoding.UTF8.GetBytes(Data)
        ' ContentLength must equal the UTF-8 byte count, not the character count, because
        ' non-ASCII text in Code encodes to more bytes.
        Request.ContentLength = bytes.Length
        Dim stream As Stream = Request.GetRequestStream()
        stream.Write(bytes, 0, bytes.Length)
        stream.Close()
        Dim response As System.Net.HttpWebResponse
        response = DirectCast(Request.GetResponse(), System.Net.HttpWebResponse)
        stream = response.GetResponseStream()
        Dim sr As New StreamReader(stream)
        Dim output As String = sr.ReadToEnd()
        Return output
    End Function
    ''' <summary>
    ''' Logs in and returns the response body, which NsButton5_Click puts into NsTextBox4 as the
    ''' user key. On any exception it shows a message and returns Nothing.
    ''' </summary>
    Private Function PasteBinReqUserKey(ByVal DevKey As String,
                                ByVal UserName As String,
                                ByVal Password As String) As String
        Try
            ' The password is URL-encoded, but the user name is inserted as typed.
            Dim Data As String = "&api_user_name=" & UserName &
                                 "&api_user_password=" & WebUtility.UrlEncode(Password) &
                                 "&api_dev_key=" & DevKey
            Dim Request = DirectCast(WebRequest.Create(PasteBinApi() & "api_login.php"),
                System.Net.HttpWebRequest)
            Request.Method = "POST"
            Request.ContentType = "application/x-www-form-urlencoded"
            Dim bytes As Byte()
            bytes = Encoding.UTF8.GetBytes(Data)
            Request.ContentLength = bytes.Length
            Dim stream As Stream = Request.GetRequestStream()
            stream.Write(bytes, 0, bytes.Length)
            stream.Close()
            Dim response As System.Net.HttpWebResponse
            response = DirectCast(Request.GetResponse, System.Net.HttpWebResponse)
            stream = response.GetResponseStream()
            Dim sr As New StreamReader(stream)
            Dim out As String = sr.ReadToEnd()
            Return out
        Catch
            MsgBox("Username/Password is wrong or check your Internet Connection", MsgBoxStyle.Exclamation, "Error")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Uploads each queued path in order. The Pastebin format and expiry come from the combo
    ''' indexes through 1-based Choose lists, and NsTextBox4 supplies the user key. The first
    ''' exception stops the remaining uploads and is shown in a message box.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            For i As Integer = 0 To ListView1.Items.Count - 1
                Dim SnipCode = My.Computer.FileSystem.ReadAllText(ListView1.Items(i).Text)
                ' Index 0 uploads the file text unchanged; any other index decrypts it first with
                ' the passphrase used elsewhere in the form.
                If NsComboBox3.SelectedIndex = 0 Then

                Else
                    SnipCode = encryption.RC2_Decrypt(SnipCode, "Snippets Manager")
                End If
                Dim link = PasteBinUpload("YOUR_PASTEBIN_DEV_KEY", SnipCode, System.IO.Path.GetFileNameWithoutExtension(ListView1.Items(i).Text), Choose(NsComboBox1.SelectedIndex + 1, "4cs", "6502acme", "6502kickass", "6502tasm", "abap", "actionscript", "actionscript3", "ada", "algol68", "apache", "applescript", "apt_sources", "asm", "asp", "autoconf", "autohotkey", "autoit", "avisynth", "awk", "bascomavr", "bash", "basic4gl", "bibtex", "blitzbasic", "bnf", "boo", "bf", "c", "c_mac", "cil", "csharp", "cpp", "cpp-qt", "c_loadrunner", "caddcl", "cadlisp", "cfdg", "chaiscript", "clojure", "klonec", "klonecpp", "cmake", "cobol", "coffeescript", "cfm", "css", "cuesheet", "d", "dcs", "delphi", "oxygene", "diff", "div", "dos", "dot", "e", "ecmascript", "eiffel", "email", "epc", "erlang", "fsharp", "falcon", "fo", "f1", "fortran", "freebasic", "freeswitch", "gambas", "gml", "gdb", "genero", "genie", "gettext", "go", "groovy", "gwbasic", "haskell", "hicest", "hq9plus", "html4strict", "html5", "icon", "idl", "ini", "inno", "intercal", "io", "j", "java", "java5", "javascript", "jquery", "kixtart", "latex", "lb", "lsl2", "lisp", "llvm", "locobasic", "logtalk", "lolcode", "lotusformulas", "lotusscript", "lscript", "lua", "m68k", "magiksf", "make", "mapbasic", "matlab", "mirc", "mmix", "modula2", "modula3", "68000devpac", "mpasm", "mxml", "mysql", "newlisp", "text", "nsis", "oberon2", "objeck", "objc", "ocaml-brief", "ocaml", "pf", "glsl", "oobas", "oracle11", "oracle8", "oz", "pascal", "pawn", "pcre", "per", "perl", "perl6", "php", "php-brief", "pic16", "pike", "pixelbender", "plsql", "postgresql", "povray", "powershell", "powerbuilder", "proftpd", "progress", "prolog", "properties", "providex", "purebasic", "pycon", "python", "q", "qbasic", "rsplus", "rails", "rebol", "reg", "robots", "rpmspec", "ruby", "gnuplot", "sas", "scala", "scheme", "scilab", "sdlbasic", "smalltalk", "smarty", "sql", "systemverilog", "tsql", "tcl", "teraterm", "thinbasic", "typoscript", "unicon", "uscript", "vala", "vbnet", "verilog", "vhdl", "vim", "visualprolog", "vb", "visualfoxpro", "whitespace", "whois", "winbatch", "xbasic", "xml", "xorg_conf", "xpp", "yaml", "z80", "zxbasic"),
                                         If(NsRadioButton1.Checked, 0, 1),
                                         Choose(NsComboBox2.SelectedIndex + 1, "N", "10M", "1H", "1D", "1M"), NsTextBox4.Text)
                ' Re-uploading the same row replaces its earlier link instead of adding a third
                ' column.
                If ListView1.Items(i).SubItems.Count > 1 Then
                    ListView1.Items(i).SubItems(1).Text = link
                Else
                    ListView1.Items(i).SubItems.Add(link)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub

    Private Sub NsButton6_Click(sender As System.Object, e As System.EventArgs) Handles NsButton6.Click
        If ListView1.Items.Count < 1 Then Exit Sub
        ' Called directly rather than through RunWorkerAsync, so the uploads run on the UI thread
        ' and the event arguments are unused.
        BackgroundWorker1_DoWork(Nothing, Nothing)
    End Sub

    Private Sub NsButton5_Click(sender As System.Object, e As System.EventArgs) Handles NsButton5.Click
        If NsTextBox2.Text = Nothing Then
            MsgBox("Please input your Pastebin Username!", MsgBoxStyle.Critical, NsTheme1.Text)
            Exit Sub
        End If
        If NsTextBox3.Text = Nothing Then
            MsgBox("Please input your Pastebin Password!", MsgBoxStyle.Critical, NsTheme1.Text)
            Exit Sub
        End If
        Try
            ' PasteBinReqUserKey handles its own failures and returns Nothing, which leaves
            ' NsTextBox4 empty.
            NsTextBox4.Text = PasteBinReqUserKey("YOUR_PASTEBIN_DEV_KEY", NsTextBox2.Text, NsTextBox3.Text)
        Catch ex As Exception
            MsgBox("Invalid Username or Password!", MsgBoxStyle.Critical, NsTheme1.Text)
        End Try
    End Sub

    Private Sub ListView1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' Opens the stored response text with the shell. Rows that have not been uploaded yet have
        ' only one column and are ignored.
        If ListView1.SelectedItems.Count > 0 AndAlso ListView1.SelectedItems(0).SubItems.Count > 1 Then
            Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)
        End If
    End Sub

    Private Sub ClearListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearListToolStripMenuItem.Click
        ListView1.Items.Clear()
    End Sub

    Private Sub VisitLinkToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VisitLinkToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 AndAlso ListView1.SelectedItems(0).SubItems.Count > 1 Then
            Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)
        End If
    End Sub

    Private Sub CopyLinkToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyLinkToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 AndAlso ListView1.SelectedItems(0).SubItems.Count > 1 Then
            Clipboard.SetText(ListView1.SelectedItems(0).SubItems(1).Text)
        End If
    End Sub

    Private Sub ExportLogToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportLogToolStripMenuItem.Click
        If ListView1.Items.Count < 1 Then Exit Sub
        Using sfd As New SaveFileDialog
            sfd.Title = "Save"
            sfd.Filter = "Text Files|*.txt|All Files|*.*"
            If sfd.ShowDialog = DialogResult.OK Then
                Using writer As New System.IO.StreamWriter(sfd.FileName)
                    For Each item As ListViewItem In ListView1.Items
                        Dim Snipath As String = item.SubItems(0).Text
                        ' Rows that have not been uploaded are still logged, with an empty link.
                        Dim Pblink As String = If(item.SubItems.Count > 1, item.SubItems(1).Text, "")
                        writer.WriteLine("Snippet Path : " & Snipath & vbNewLine & "Pastebin Link : " & Pblink & vbNewLine)
                    Next
                    writer.Close()
                End Using
            End If
        End Using
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://alexmorgan.example/")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://kaibrenner.example/profile")
        Process.Start("http://www.kaibrenner.example")
        Process.Start("http://nimoru.com/")
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Process.Start("http://ravimenon.example/profile")
    End Sub

    Private Sub LinkLabel5_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Process.Start("http://danahollis.example/profile")
        Process.Start("http://www.danahollis.example")
    End Sub

    Private Sub LinkLabel6_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Process.Start("http://samcarter.example/profile")
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Scrolls Panel1 upward 2 pixels per tick. Once Y is at or below -285 it jumps back to (3,
        ' 400). Starting from 400, it takes 343 moves to reach -286, and the next tick resets it.
        If Panel1.Location.Y > -285 Then
            Dim position As New Point
            position.Y = Panel1.Location.Y - 2
            position.X = Panel1.Location.X
            Panel1.Location = position
        Else
            Dim position As New Point
            position.Y = 400
            position.X = 3
            Panel1.Location = position
        End If
    End Sub

    Private Sub NsContextMenu1_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles NsContextMenu1.Opening
        ' New and Properties both depend on a snippet folder, so they stay disabled while the
        ' folder text box is empty. The check uses the text box, not the saved snippath.
        If NsTextBox1.Text = Nothing Then
            NewToolStripMenuItem.Enabled = False
            PropertiesToolStripMenuItem.Enabled = False
        Else
            PropertiesToolStripMenuItem.Enabled = True
            NewToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Restarts the scroll from the same point the timer wraps to each time this tab is entered.
    ''' </summary>
    Private Sub TabPage3_Enter(sender As Object, e As System.EventArgs) Handles TabPage3.Enter
        Dim position As New Point
        position.Y = 400
        position.X = 3
        Panel1.Location = position
    End Sub
End Class
