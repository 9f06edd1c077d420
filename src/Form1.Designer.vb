<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NsTheme1 = New Snippets_Manager.NSTheme()
        Me.NsLabel4 = New Snippets_Manager.NSLabel()
        Me.NsButton1 = New Snippets_Manager.NSButton()
        Me.NsTabControl1 = New Snippets_Manager.NSTabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SnipListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NsContextMenu1 = New Snippets_Manager.NSContextMenu()
        Me.ViewSnippetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportSnippetToTXTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportSelectedSnippetToTXTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendToPastebinUploaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RenameSnippetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSnippetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.NsLabel8 = New Snippets_Manager.NSLabel()
        Me.NsComboBox2 = New Snippets_Manager.NSComboBox()
        Me.NsLabel7 = New Snippets_Manager.NSLabel()
        Me.NsLabel6 = New Snippets_Manager.NSLabel()
        Me.NsComboBox1 = New Snippets_Manager.NSComboBox()
        Me.NsRadioButton2 = New Snippets_Manager.NSRadioButton()
        Me.NsRadioButton1 = New Snippets_Manager.NSRadioButton()
        Me.NsButton5 = New Snippets_Manager.NSButton()
        Me.NsTextBox4 = New Snippets_Manager.NSTextBox()
        Me.NsLabel5 = New Snippets_Manager.NSLabel()
        Me.NsGroupBox2 = New Snippets_Manager.NSGroupBox()
        Me.NsComboBox3 = New Snippets_Manager.NSComboBox()
        Me.NsLabel9 = New Snippets_Manager.NSLabel()
        Me.NsButton6 = New Snippets_Manager.NSButton()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NsContextMenu2 = New Snippets_Manager.NSContextMenu()
        Me.ExportLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.NsButton4 = New Snippets_Manager.NSButton()
        Me.NsGroupBox1 = New Snippets_Manager.NSGroupBox()
        Me.NsButton3 = New Snippets_Manager.NSButton()
        Me.NsTextBox3 = New Snippets_Manager.NSTextBox()
        Me.NsLabel3 = New Snippets_Manager.NSLabel()
        Me.NsTextBox2 = New Snippets_Manager.NSTextBox()
        Me.NsLabel2 = New Snippets_Manager.NSLabel()
        Me.NsButton2 = New Snippets_Manager.NSButton()
        Me.NsTextBox1 = New Snippets_Manager.NSTextBox()
        Me.NsLabel1 = New Snippets_Manager.NSLabel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.NsSeperator1 = New Snippets_Manager.NSSeperator()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NsTheme1.SuspendLayout()
        Me.NsTabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.NsContextMenu1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.NsGroupBox2.SuspendLayout()
        Me.NsContextMenu2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.NsGroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'NsTheme1
        '
        Me.NsTheme1.AccentOffset = 42
        Me.NsTheme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsTheme1.BorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.NsTheme1.Colors = New Bloom(-1) {}
        Me.NsTheme1.Controls.Add(Me.NsLabel4)
        Me.NsTheme1.Controls.Add(Me.NsButton1)
        Me.NsTheme1.Controls.Add(Me.NsTabControl1)
        Me.NsTheme1.Customization = ""
        Me.NsTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NsTheme1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.NsTheme1.Image = Nothing
        Me.NsTheme1.Location = New System.Drawing.Point(0, 0)
        Me.NsTheme1.Movable = True
        Me.NsTheme1.Name = "NsTheme1"
        Me.NsTheme1.NoRounding = False
        Me.NsTheme1.Sizable = False
        Me.NsTheme1.Size = New System.Drawing.Size(750, 450)
        Me.NsTheme1.SmartBounds = True
        Me.NsTheme1.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.NsTheme1.TabIndex = 0
        Me.NsTheme1.Text = "Snippets Manager v2"
        Me.NsTheme1.TransparencyKey = System.Drawing.Color.Empty
        Me.NsTheme1.Transparent = False
        '
        'NsLabel4
        '
        Me.NsLabel4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.NsLabel4.Location = New System.Drawing.Point(14, 410)
        Me.NsLabel4.Name = "NsLabel4"
        Me.NsLabel4.Size = New System.Drawing.Size(114, 23)
        Me.NsLabel4.TabIndex = 3
        Me.NsLabel4.Value1 = "Snippet"
        Me.NsLabel4.Value2 = " Empty"
        '
        'NsButton1
        '
        Me.NsButton1.Location = New System.Drawing.Point(726, 3)
        Me.NsButton1.Name = "NsButton1"
        Me.NsButton1.Size = New System.Drawing.Size(21, 23)
        Me.NsButton1.TabIndex = 1
        Me.NsButton1.Text = "X"
        '
        'NsTabControl1
        '
        Me.NsTabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.NsTabControl1.Controls.Add(Me.TabPage1)
        Me.NsTabControl1.Controls.Add(Me.TabPage2)
        Me.NsTabControl1.Controls.Add(Me.TabPage4)
        Me.NsTabControl1.Controls.Add(Me.TabPage3)
        Me.NsTabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.NsTabControl1.ItemSize = New System.Drawing.Size(28, 115)
        Me.NsTabControl1.Location = New System.Drawing.Point(12, 39)
        Me.NsTabControl1.Multiline = True
        Me.NsTabControl1.Name = "NsTabControl1"
        Me.NsTabControl1.SelectedIndex = 0
        Me.NsTabControl1.Size = New System.Drawing.Size(726, 399)
        Me.NsTabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.NsTabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.SnipListView1)
        Me.TabPage1.Location = New System.Drawing.Point(119, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(603, 391)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Snippet List"
        '
        'SnipListView1
        '
        Me.SnipListView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.SnipListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.SnipListView1.ContextMenuStrip = Me.NsContextMenu1
        Me.SnipListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SnipListView1.ForeColor = System.Drawing.Color.White
        Me.SnipListView1.FullRowSelect = True
        Me.SnipListView1.GridLines = True
        Me.SnipListView1.Location = New System.Drawing.Point(3, 3)
        Me.SnipListView1.MultiSelect = False
        Me.SnipListView1.Name = "SnipListView1"
        Me.SnipListView1.Size = New System.Drawing.Size(597, 385)
        Me.SnipListView1.TabIndex = 2
        Me.SnipListView1.UseCompatibleStateImageBehavior = False
        Me.SnipListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Saved Snippets"
        Me.ColumnHeader1.Width = 326
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Date Modified"
        Me.ColumnHeader5.Width = 156
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Size"
        Me.ColumnHeader6.Width = 80
        '
        'NsContextMenu1
        '
        Me.NsContextMenu1.ForeColor = System.Drawing.Color.White
        Me.NsContextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewSnippetToolStripMenuItem, Me.RefreshListToolStripMenuItem, Me.FindToolStripMenuItem, Me.ToolStripSeparator3, Me.ExportSnippetToTXTToolStripMenuItem, Me.ExportSelectedSnippetToTXTToolStripMenuItem, Me.SendToPastebinUploaderToolStripMenuItem, Me.ToolStripSeparator1, Me.RenameSnippetToolStripMenuItem, Me.DeleteSnippetToolStripMenuItem, Me.ToolStripSeparator2, Me.NewToolStripMenuItem, Me.ToolStripSeparator4, Me.PropertiesToolStripMenuItem})
        Me.NsContextMenu1.Name = "NsContextMenu1"
        Me.NsContextMenu1.Size = New System.Drawing.Size(301, 248)
        '
        'ViewSnippetToolStripMenuItem
        '
        Me.ViewSnippetToolStripMenuItem.Image = Global.Snippets_Manager.My.Resources.Resources.fghfgh
        Me.ViewSnippetToolStripMenuItem.Name = "ViewSnippetToolStripMenuItem"
        Me.ViewSnippetToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ViewSnippetToolStripMenuItem.Text = "View/Edit Snippet"
        '
        'RefreshListToolStripMenuItem
        '
        Me.RefreshListToolStripMenuItem.Image = CType(resources.GetObject("RefreshListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefreshListToolStripMenuItem.Name = "RefreshListToolStripMenuItem"
        Me.RefreshListToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.RefreshListToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.RefreshListToolStripMenuItem.Text = "Refresh List"
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Image = CType(resources.GetObject("FindToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.FindToolStripMenuItem.Text = "Find"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(297, 6)
        '
        'ExportSnippetToTXTToolStripMenuItem
        '
        Me.ExportSnippetToTXTToolStripMenuItem.Image = Global.Snippets_Manager.My.Resources.Resources.b_downloader
        Me.ExportSnippetToTXTToolStripMenuItem.Name = "ExportSnippetToTXTToolStripMenuItem"
        Me.ExportSnippetToTXTToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportSnippetToTXTToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ExportSnippetToTXTToolStripMenuItem.Text = "Export All Snippet to TXT"
        '
        'ExportSelectedSnippetToTXTToolStripMenuItem
        '
        Me.ExportSelectedSnippetToTXTToolStripMenuItem.Image = Global.Snippets_Manager.My.Resources.Resources.b_downloader
        Me.ExportSelectedSnippetToTXTToolStripMenuItem.Name = "ExportSelectedSnippetToTXTToolStripMenuItem"
        Me.ExportSelectedSnippetToTXTToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportSelectedSnippetToTXTToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ExportSelectedSnippetToTXTToolStripMenuItem.Text = "Export Selected Snippet to TXT"
        '
        'SendToPastebinUploaderToolStripMenuItem
        '
        Me.SendToPastebinUploaderToolStripMenuItem.Image = CType(resources.GetObject("SendToPastebinUploaderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SendToPastebinUploaderToolStripMenuItem.Name = "SendToPastebinUploaderToolStripMenuItem"
        Me.SendToPastebinUploaderToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SendToPastebinUploaderToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.SendToPastebinUploaderToolStripMenuItem.Text = "Send Selected to Pastebin Uploader"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(297, 6)
        '
        'RenameSnippetToolStripMenuItem
        '
        Me.RenameSnippetToolStripMenuItem.Image = Global.Snippets_Manager.My.Resources.Resources.Hammer_Stake_icon
        Me.RenameSnippetToolStripMenuItem.Name = "RenameSnippetToolStripMenuItem"
        Me.RenameSnippetToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RenameSnippetToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.RenameSnippetToolStripMenuItem.Text = "Rename Snippet"
        '
        'DeleteSnippetToolStripMenuItem
        '
        Me.DeleteSnippetToolStripMenuItem.Image = Global.Snippets_Manager.My.Resources.Resources.cross
        Me.DeleteSnippetToolStripMenuItem.Name = "DeleteSnippetToolStripMenuItem"
        Me.DeleteSnippetToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.DeleteSnippetToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.DeleteSnippetToolStripMenuItem.Text = "Delete Snippet"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(297, 6)
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(297, 6)
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Image = CType(resources.GetObject("PropertiesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.PropertiesToolStripMenuItem.Text = "Properties"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.NsLabel8)
        Me.TabPage2.Controls.Add(Me.NsComboBox2)
        Me.TabPage2.Controls.Add(Me.NsLabel7)
        Me.TabPage2.Controls.Add(Me.NsLabel6)
        Me.TabPage2.Controls.Add(Me.NsComboBox1)
        Me.TabPage2.Controls.Add(Me.NsRadioButton2)
        Me.TabPage2.Controls.Add(Me.NsRadioButton1)
        Me.TabPage2.Controls.Add(Me.NsButton5)
        Me.TabPage2.Controls.Add(Me.NsTextBox4)
        Me.TabPage2.Controls.Add(Me.NsLabel5)
        Me.TabPage2.Controls.Add(Me.NsGroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(119, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(603, 391)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Tools"
        '
        'NsLabel8
        '
        Me.NsLabel8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel8.Location = New System.Drawing.Point(309, 13)
        Me.NsLabel8.Name = "NsLabel8"
        Me.NsLabel8.Size = New System.Drawing.Size(126, 23)
        Me.NsLabel8.TabIndex = 10
        Me.NsLabel8.Value1 = "Privacy"
        Me.NsLabel8.Value2 = " Setting :"
        '
        'NsComboBox2
        '
        Me.NsComboBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsComboBox2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.NsComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NsComboBox2.ForeColor = System.Drawing.Color.White
        Me.NsComboBox2.FormattingEnabled = True
        Me.NsComboBox2.Items.AddRange(New Object() {"Never", "10 Minutes", "1 Hour", "1 Day", "1 Month"})
        Me.NsComboBox2.Location = New System.Drawing.Point(434, 44)
        Me.NsComboBox2.Name = "NsComboBox2"
        Me.NsComboBox2.Size = New System.Drawing.Size(163, 21)
        Me.NsComboBox2.TabIndex = 9
        '
        'NsLabel7
        '
        Me.NsLabel7.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel7.Location = New System.Drawing.Point(333, 42)
        Me.NsLabel7.Name = "NsLabel7"
        Me.NsLabel7.Size = New System.Drawing.Size(104, 23)
        Me.NsLabel7.TabIndex = 8
        Me.NsLabel7.Value1 = "Expiry"
        Me.NsLabel7.Value2 = " Date :"
        '
        'NsLabel6
        '
        Me.NsLabel6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel6.Location = New System.Drawing.Point(5, 42)
        Me.NsLabel6.Name = "NsLabel6"
        Me.NsLabel6.Size = New System.Drawing.Size(123, 23)
        Me.NsLabel6.TabIndex = 7
        Me.NsLabel6.Value1 = "Snippet"
        Me.NsLabel6.Value2 = " Syntax :"
        '
        'NsComboBox1
        '
        Me.NsComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsComboBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.NsComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NsComboBox1.ForeColor = System.Drawing.Color.White
        Me.NsComboBox1.FormattingEnabled = True
        Me.NsComboBox1.Items.AddRange(New Object() {"4CS", "6502 ACME Cross Assembler", "6502 Kick Assembler", "6502 TASM/64TASS", "ABAP", "ActionScript", "ActionScript 3", "Ada", "ALGOL 68", "Apache Log", "AppleScript", "APT Sources", "ASM (NASM)", "ASP", "autoconf", "Autohotkey", "AutoIt", "Avisynth", "Awk", "BASCOM AVR", "Bash", "Basic4GL", "BibTeX", "Blitz Basic", "BNF", "BOO", "BrainFuck", "C", "C for Macs", "C Intermediate Language", "C#", "C++", "C++ (with QT extensions)", "C: Loadrunner", "CAD DCL", "CAD Lisp", "CFDG", "ChaiScript", "Clojure", "Clone C", "Clone C++", "CMake", "COBOL", "CoffeeScript", "ColdFusion", "CSS", "Cuesheet", "D", "DCS", "Delphi", "Delphi Prism (Oxygene)", "Diff", "DIV", "DOS", "DOT", "E", "ECMAScript", "Eiffel", "Email", "EPC", "Erlang", "F#", "Falcon", "FO Language", "Formula One", "Fortran", "FreeBasic", "FreeSWITCH", "GAMBAS", "Game Maker", "GDB", "Genero", "Genie", "GetText", "Go", "Groovy", "GwBasic", "Haskell", "HicEst", "HQ9 Plus", "HTML", "HTML 5", "Icon", "IDL", "INI file", "Inno Script", "INTERCAL", "IO", "J", "Java", "Java 5", "JavaScript", "jQuery", "KiXtart", "Latex", "Liberty BASIC", "Linden Scripting", "Lisp", "LLVM", "Loco Basic", "Logtalk", "LOL Code", "Lotus Formulas", "Lotus Script", "LScript", "Lua", "M68000 Assembler", "MagikSF", "Make", "MapBasic", "MatLab", "mIRC", "MIX Assembler", "Modula 2", "Modula 3", "Motorola 68000 HiSoft Dev", "MPASM", "MXML", "MySQL", "newLISP", "None", "NullSoft Installer", "Oberon 2", "Objeck Programming Langua", "Objective C", "OCalm Brief", "OCaml", "OpenBSD PACKET FILTER", "OpenGL Shading", "Openoffice BASIC", "Oracle 11", "Oracle 8", "Oz", "Pascal", "PAWN", "PCRE", "Per", "Perl", "Perl 6", "PHP", "PHP Brief", "Pic 16", "Pike", "Pixel Bender", "PL/SQL", "PostgreSQL", "POV-Ray", "Power Shell", "PowerBuilder", "ProFTPd", "Progress", "Prolog", "Properties", "ProvideX", "PureBasic", "PyCon", "Python", "q/kdb+", "QBasic", "R", "Rails", "REBOL", "REG", "Robots", "RPM Spec", "Ruby", "Ruby Gnuplot", "SAS", "Scala", "Scheme", "Scilab", "SdlBasic", "Smalltalk", "Smarty", "SQL", "SystemVerilog", "T-SQL", "TCL", "Tera Term", "thinBasic", "TypoScript", "Unicon", "UnrealScript", "Vala", "VB.NET", "VeriLog", "VHDL", "VIM", "Visual Pro Log", "VisualBasic", "VisualFoxPro", "WhiteSpace", "WHOIS", "Winbatch", "XBasic", "XML", "Xorg Config", "XPP", "YAML", "Z80 Assembler", "ZXBasic"})
        Me.NsComboBox1.Location = New System.Drawing.Point(134, 44)
        Me.NsComboBox1.Name = "NsComboBox1"
        Me.NsComboBox1.Size = New System.Drawing.Size(163, 21)
        Me.NsComboBox1.TabIndex = 6
        '
        'NsRadioButton2
        '
        Me.NsRadioButton2.Checked = False
        Me.NsRadioButton2.Location = New System.Drawing.Point(522, 15)
        Me.NsRadioButton2.Name = "NsRadioButton2"
        Me.NsRadioButton2.Size = New System.Drawing.Size(75, 23)
        Me.NsRadioButton2.TabIndex = 5
        Me.NsRadioButton2.Text = "Private"
        '
        'NsRadioButton1
        '
        Me.NsRadioButton1.Checked = False
        Me.NsRadioButton1.Location = New System.Drawing.Point(441, 15)
        Me.NsRadioButton1.Name = "NsRadioButton1"
        Me.NsRadioButton1.Size = New System.Drawing.Size(75, 23)
        Me.NsRadioButton1.TabIndex = 4
        Me.NsRadioButton1.Text = "Public"
        '
        'NsButton5
        '
        Me.NsButton5.Location = New System.Drawing.Point(222, 13)
        Me.NsButton5.Name = "NsButton5"
        Me.NsButton5.Size = New System.Drawing.Size(75, 23)
        Me.NsButton5.TabIndex = 3
        Me.NsButton5.Text = "Get Key"
        '
        'NsTextBox4
        '
        Me.NsTextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NsTextBox4.Location = New System.Drawing.Point(86, 13)
        Me.NsTextBox4.MaxLength = 32767
        Me.NsTextBox4.Multiline = False
        Me.NsTextBox4.Name = "NsTextBox4"
        Me.NsTextBox4.ReadOnly = False
        Me.NsTextBox4.Size = New System.Drawing.Size(130, 23)
        Me.NsTextBox4.TabIndex = 2
        Me.NsTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.NsTextBox4.UseSystemPasswordChar = False
        '
        'NsLabel5
        '
        Me.NsLabel5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel5.Location = New System.Drawing.Point(5, 13)
        Me.NsLabel5.Name = "NsLabel5"
        Me.NsLabel5.Size = New System.Drawing.Size(75, 23)
        Me.NsLabel5.TabIndex = 1
        Me.NsLabel5.Value1 = "My"
        Me.NsLabel5.Value2 = " Key :"
        '
        'NsGroupBox2
        '
        Me.NsGroupBox2.Controls.Add(Me.NsComboBox3)
        Me.NsGroupBox2.Controls.Add(Me.NsLabel9)
        Me.NsGroupBox2.Controls.Add(Me.NsButton6)
        Me.NsGroupBox2.Controls.Add(Me.ListView1)
        Me.NsGroupBox2.DrawSeperator = False
        Me.NsGroupBox2.Location = New System.Drawing.Point(3, 71)
        Me.NsGroupBox2.Name = "NsGroupBox2"
        Me.NsGroupBox2.Size = New System.Drawing.Size(597, 317)
        Me.NsGroupBox2.SubTitle = "Upload you'r snippet to pastebin"
        Me.NsGroupBox2.TabIndex = 0
        Me.NsGroupBox2.Title = "Pastebin Mass Uploader"
        '
        'NsComboBox3
        '
        Me.NsComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsComboBox3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.NsComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NsComboBox3.ForeColor = System.Drawing.Color.White
        Me.NsComboBox3.FormattingEnabled = True
        Me.NsComboBox3.Items.AddRange(New Object() {"Encrypted", "Decrypted"})
        Me.NsComboBox3.Location = New System.Drawing.Point(431, 11)
        Me.NsComboBox3.Name = "NsComboBox3"
        Me.NsComboBox3.Size = New System.Drawing.Size(163, 21)
        Me.NsComboBox3.TabIndex = 11
        '
        'NsLabel9
        '
        Me.NsLabel9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel9.Location = New System.Drawing.Point(306, 9)
        Me.NsLabel9.Name = "NsLabel9"
        Me.NsLabel9.Size = New System.Drawing.Size(126, 23)
        Me.NsLabel9.TabIndex = 11
        Me.NsLabel9.Value1 = "Upload"
        Me.NsLabel9.Value2 = " Setting :"
        '
        'NsButton6
        '
        Me.NsButton6.Location = New System.Drawing.Point(3, 270)
        Me.NsButton6.Name = "NsButton6"
        Me.NsButton6.Size = New System.Drawing.Size(591, 44)
        Me.NsButton6.TabIndex = 2
        Me.NsButton6.Text = "Start Upload"
        '
        'ListView1
        '
        Me.ListView1.AllowDrop = True
        Me.ListView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.ContextMenuStrip = Me.NsContextMenu2
        Me.ListView1.ForeColor = System.Drawing.Color.White
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(3, 38)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(591, 224)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Snippet"
        Me.ColumnHeader2.Width = 350
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Pastebin Link"
        Me.ColumnHeader3.Width = 210
        '
        'NsContextMenu2
        '
        Me.NsContextMenu2.ForeColor = System.Drawing.Color.White
        Me.NsContextMenu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportLogToolStripMenuItem, Me.CopyLinkToolStripMenuItem, Me.VisitLinkToolStripMenuItem, Me.ToolStripSeparator5, Me.ClearListToolStripMenuItem})
        Me.NsContextMenu2.Name = "NsContextMenu2"
        Me.NsContextMenu2.Size = New System.Drawing.Size(131, 98)
        '
        'ExportLogToolStripMenuItem
        '
        Me.ExportLogToolStripMenuItem.Image = CType(resources.GetObject("ExportLogToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportLogToolStripMenuItem.Name = "ExportLogToolStripMenuItem"
        Me.ExportLogToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ExportLogToolStripMenuItem.Text = "Export Log"
        '
        'CopyLinkToolStripMenuItem
        '
        Me.CopyLinkToolStripMenuItem.Image = CType(resources.GetObject("CopyLinkToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyLinkToolStripMenuItem.Name = "CopyLinkToolStripMenuItem"
        Me.CopyLinkToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.CopyLinkToolStripMenuItem.Text = "Copy Link"
        '
        'VisitLinkToolStripMenuItem
        '
        Me.VisitLinkToolStripMenuItem.Image = CType(resources.GetObject("VisitLinkToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisitLinkToolStripMenuItem.Name = "VisitLinkToolStripMenuItem"
        Me.VisitLinkToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.VisitLinkToolStripMenuItem.Text = "Visit Link"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(127, 6)
        '
        'ClearListToolStripMenuItem
        '
        Me.ClearListToolStripMenuItem.Image = CType(resources.GetObject("ClearListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClearListToolStripMenuItem.Name = "ClearListToolStripMenuItem"
        Me.ClearListToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ClearListToolStripMenuItem.Text = "Clear List"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.NsButton4)
        Me.TabPage4.Controls.Add(Me.NsGroupBox1)
        Me.TabPage4.Controls.Add(Me.NsButton2)
        Me.TabPage4.Controls.Add(Me.NsTextBox1)
        Me.TabPage4.Controls.Add(Me.NsLabel1)
        Me.TabPage4.Location = New System.Drawing.Point(119, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(603, 391)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Setting"
        '
        'NsButton4
        '
        Me.NsButton4.Location = New System.Drawing.Point(452, 38)
        Me.NsButton4.Name = "NsButton4"
        Me.NsButton4.Size = New System.Drawing.Size(57, 23)
        Me.NsButton4.TabIndex = 4
        Me.NsButton4.Text = "Browse"
        '
        'NsGroupBox1
        '
        Me.NsGroupBox1.Controls.Add(Me.NsButton3)
        Me.NsGroupBox1.Controls.Add(Me.NsTextBox3)
        Me.NsGroupBox1.Controls.Add(Me.NsLabel3)
        Me.NsGroupBox1.Controls.Add(Me.NsTextBox2)
        Me.NsGroupBox1.Controls.Add(Me.NsLabel2)
        Me.NsGroupBox1.DrawSeperator = False
        Me.NsGroupBox1.Location = New System.Drawing.Point(125, 110)
        Me.NsGroupBox1.Name = "NsGroupBox1"
        Me.NsGroupBox1.Size = New System.Drawing.Size(350, 202)
        Me.NsGroupBox1.SubTitle = "Leave blank as Guest"
        Me.NsGroupBox1.TabIndex = 3
        Me.NsGroupBox1.Title = "Pastebin Auth"
        '
        'NsButton3
        '
        Me.NsButton3.Location = New System.Drawing.Point(3, 172)
        Me.NsButton3.Name = "NsButton3"
        Me.NsButton3.Size = New System.Drawing.Size(344, 23)
        Me.NsButton3.TabIndex = 8
        Me.NsButton3.Text = "Save"
        '
        'NsTextBox3
        '
        Me.NsTextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NsTextBox3.Location = New System.Drawing.Point(3, 143)
        Me.NsTextBox3.MaxLength = 32767
        Me.NsTextBox3.Multiline = False
        Me.NsTextBox3.Name = "NsTextBox3"
        Me.NsTextBox3.ReadOnly = False
        Me.NsTextBox3.Size = New System.Drawing.Size(344, 23)
        Me.NsTextBox3.TabIndex = 7
        Me.NsTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.NsTextBox3.UseSystemPasswordChar = True
        '
        'NsLabel3
        '
        Me.NsLabel3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel3.Location = New System.Drawing.Point(3, 114)
        Me.NsLabel3.Name = "NsLabel3"
        Me.NsLabel3.Size = New System.Drawing.Size(157, 23)
        Me.NsLabel3.TabIndex = 6
        Me.NsLabel3.Value1 = "Pass"
        Me.NsLabel3.Value2 = "word :"
        '
        'NsTextBox2
        '
        Me.NsTextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NsTextBox2.Location = New System.Drawing.Point(3, 85)
        Me.NsTextBox2.MaxLength = 32767
        Me.NsTextBox2.Multiline = False
        Me.NsTextBox2.Name = "NsTextBox2"
        Me.NsTextBox2.ReadOnly = False
        Me.NsTextBox2.Size = New System.Drawing.Size(344, 23)
        Me.NsTextBox2.TabIndex = 5
        Me.NsTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.NsTextBox2.UseSystemPasswordChar = False
        '
        'NsLabel2
        '
        Me.NsLabel2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel2.Location = New System.Drawing.Point(3, 56)
        Me.NsLabel2.Name = "NsLabel2"
        Me.NsLabel2.Size = New System.Drawing.Size(157, 23)
        Me.NsLabel2.TabIndex = 4
        Me.NsLabel2.Value1 = "Username /"
        Me.NsLabel2.Value2 = "/ Email"
        '
        'NsButton2
        '
        Me.NsButton2.Location = New System.Drawing.Point(515, 38)
        Me.NsButton2.Name = "NsButton2"
        Me.NsButton2.Size = New System.Drawing.Size(75, 23)
        Me.NsButton2.TabIndex = 2
        Me.NsButton2.Text = "Save"
        '
        'NsTextBox1
        '
        Me.NsTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NsTextBox1.Location = New System.Drawing.Point(3, 38)
        Me.NsTextBox1.MaxLength = 32767
        Me.NsTextBox1.Multiline = False
        Me.NsTextBox1.Name = "NsTextBox1"
        Me.NsTextBox1.ReadOnly = False
        Me.NsTextBox1.Size = New System.Drawing.Size(506, 23)
        Me.NsTextBox1.TabIndex = 1
        Me.NsTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.NsTextBox1.UseSystemPasswordChar = False
        '
        'NsLabel1
        '
        Me.NsLabel1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel1.Location = New System.Drawing.Point(3, 9)
        Me.NsLabel1.Name = "NsLabel1"
        Me.NsLabel1.Size = New System.Drawing.Size(118, 23)
        Me.NsLabel1.TabIndex = 0
        Me.NsLabel1.Value1 = "Snippets"
        Me.NsLabel1.Value2 = " Path : "
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Location = New System.Drawing.Point(119, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(603, 391)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Credits"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Controls.Add(Me.NsSeperator1)
        Me.Panel1.Controls.Add(Me.LinkLabel8)
        Me.Panel1.Controls.Add(Me.LinkLabel7)
        Me.Panel1.Controls.Add(Me.LinkLabel6)
        Me.Panel1.Controls.Add(Me.LinkLabel5)
        Me.Panel1.Controls.Add(Me.LinkLabel4)
        Me.Panel1.Controls.Add(Me.LinkLabel2)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(3, 400)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(597, 385)
        Me.Panel1.TabIndex = 1
        '
        'LinkLabel3
        '
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.DeepSkyBlue
        Me.LinkLabel3.Font = New System.Drawing.Font("Century Gothic", 15.0!)
        Me.LinkLabel3.LinkColor = System.Drawing.Color.Cyan
        Me.LinkLabel3.Location = New System.Drawing.Point(3, 259)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(591, 28)
        Me.LinkLabel3.TabIndex = 10
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "HackForums.net"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NsSeperator1
        '
        Me.NsSeperator1.Location = New System.Drawing.Point(3, 190)
        Me.NsSeperator1.Name = "NsSeperator1"
        Me.NsSeperator1.Size = New System.Drawing.Size(591, 17)
        Me.NsSeperator1.TabIndex = 9
        '
        'LinkLabel8
        '
        Me.LinkLabel8.ActiveLinkColor = System.Drawing.Color.DeepSkyBlue
        Me.LinkLabel8.Font = New System.Drawing.Font("Century Gothic", 15.0!)
        Me.LinkLabel8.LinkColor = System.Drawing.Color.Cyan
        Me.LinkLabel8.Location = New System.Drawing.Point(3, 231)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(591, 28)
        Me.LinkLabel8.TabIndex = 8
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Keluarga Besar IFC"
        Me.LinkLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel7
        '
        Me.LinkLabel7.ActiveLinkColor = System.Drawing.Color.DeepSkyBlue
        Me.LinkLabel7.Font = New System.Drawing.Font("Century Gothic", 15.0!)
        Me.LinkLabel7.LinkColor = System.Drawing.Color.Cyan
        Me.LinkLabel7.Location = New System.Drawing.Point(3, 203)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(591, 28)
        Me.LinkLabel7.TabIndex = 7
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Programmer VB Indonesia"
        Me.LinkLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel6
        '
        Me.LinkLabel6.ActiveLinkColor = System.Drawing.Color.Cyan
        Me.LinkLabel6.Font = New System.Drawing.Font("Century Gothic", 15.0!)
        Me.LinkLabel6.LinkColor = System.Drawing.Color.DeepSkyBlue
        Me.LinkLabel6.Location = New System.Drawing.Point(3, 159)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(591, 28)
        Me.LinkLabel6.TabIndex = 6
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Sam Carter for Idea :)"
        Me.LinkLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel5
        '
        Me.LinkLabel5.ActiveLinkColor = System.Drawing.Color.Cyan
        Me.LinkLabel5.Font = New System.Drawing.Font("Century Gothic", 15.0!)
        Me.LinkLabel5.LinkColor = System.Drawing.Color.DeepSkyBlue
        Me.LinkLabel5.Location = New System.Drawing.Point(3, 131)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(591, 28)
        Me.LinkLabel5.TabIndex = 5
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Dana Hollis | Coder"
        Me.LinkLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel4
        '
        Me.LinkLabel4.ActiveLinkColor = System.Drawing.Color.Cyan
        Me.LinkLabel4.Font = New System.Drawing.Font("Century Gothic", 15.0!)
        Me.LinkLabel4.LinkColor = System.Drawing.Color.DeepSkyBlue
        Me.LinkLabel4.Location = New System.Drawing.Point(3, 103)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(591, 28)
        Me.LinkLabel4.TabIndex = 4
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Ravi Menon for Pastebin Uploader"
        Me.LinkLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.Cyan
        Me.LinkLabel2.Font = New System.Drawing.Font("Century Gothic", 15.0!)
        Me.LinkLabel2.LinkColor = System.Drawing.Color.DeepSkyBlue
        Me.LinkLabel2.Location = New System.Drawing.Point(3, 75)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(591, 28)
        Me.LinkLabel2.TabIndex = 2
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Kai Brenner and Nimoru Software for NetSeal Theme"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Cyan
        Me.LinkLabel1.Font = New System.Drawing.Font("Century Gothic", 15.0!)
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DeepSkyBlue
        Me.LinkLabel1.Location = New System.Drawing.Point(3, 47)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(591, 28)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Alex Morgan for Syntax Hightlight Library"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 17.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(591, 47)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Credits and Thanks"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 450)
        Me.Controls.Add(Me.NsTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Snippets Manager v2"
        Me.NsTheme1.ResumeLayout(False)
        Me.NsTabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.NsContextMenu1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.NsGroupBox2.ResumeLayout(False)
        Me.NsContextMenu2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.NsGroupBox1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NsTheme1 As Snippets_Manager.NSTheme
    Friend WithEvents NsTabControl1 As Snippets_Manager.NSTabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents NsContextMenu1 As Snippets_Manager.NSContextMenu
    Friend WithEvents ViewSnippetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NsButton1 As Snippets_Manager.NSButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteSnippetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportSnippetToTXTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents NsButton2 As Snippets_Manager.NSButton
    Friend WithEvents NsTextBox1 As Snippets_Manager.NSTextBox
    Friend WithEvents NsLabel1 As Snippets_Manager.NSLabel
    Friend WithEvents NsGroupBox1 As Snippets_Manager.NSGroupBox
    Friend WithEvents NsButton3 As Snippets_Manager.NSButton
    Friend WithEvents NsTextBox3 As Snippets_Manager.NSTextBox
    Friend WithEvents NsLabel3 As Snippets_Manager.NSLabel
    Friend WithEvents NsTextBox2 As Snippets_Manager.NSTextBox
    Friend WithEvents NsLabel2 As Snippets_Manager.NSLabel
    Friend WithEvents NsButton4 As Snippets_Manager.NSButton
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportSelectedSnippetToTXTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameSnippetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NsLabel4 As Snippets_Manager.NSLabel
    Friend WithEvents FindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendToPastebinUploaderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NsButton5 As Snippets_Manager.NSButton
    Friend WithEvents NsTextBox4 As Snippets_Manager.NSTextBox
    Friend WithEvents NsLabel5 As Snippets_Manager.NSLabel
    Friend WithEvents NsGroupBox2 As Snippets_Manager.NSGroupBox
    Friend WithEvents NsButton6 As Snippets_Manager.NSButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents NsRadioButton2 As Snippets_Manager.NSRadioButton
    Friend WithEvents NsRadioButton1 As Snippets_Manager.NSRadioButton
    Friend WithEvents NsLabel6 As Snippets_Manager.NSLabel
    Friend WithEvents NsComboBox1 As Snippets_Manager.NSComboBox
    Friend WithEvents NsLabel8 As Snippets_Manager.NSLabel
    Friend WithEvents NsComboBox2 As Snippets_Manager.NSComboBox
    Friend WithEvents NsLabel7 As Snippets_Manager.NSLabel
    Friend WithEvents NsContextMenu2 As Snippets_Manager.NSContextMenu
    Friend WithEvents ExportLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NsComboBox3 As Snippets_Manager.NSComboBox
    Friend WithEvents NsLabel9 As Snippets_Manager.NSLabel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents NsSeperator1 As Snippets_Manager.NSSeperator
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SnipListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader

End Class
