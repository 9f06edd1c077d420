<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.NsTheme1 = New Snippets_Manager.NSTheme()
        Me.NsComboBox1 = New Snippets_Manager.NSComboBox()
        Me.NsControlButton1 = New Snippets_Manager.NSControlButton()
        Me.NsGroupBox1 = New Snippets_Manager.NSGroupBox()
        Me.NsButton1 = New Snippets_Manager.NSButton()
        Me.nstextbox1 = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.NsContextMenu1 = New Snippets_Manager.NSContextMenu()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveAsTxtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NsTheme1.SuspendLayout()
        Me.NsGroupBox1.SuspendLayout()
        Me.NsContextMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NsTheme1
        '
        Me.NsTheme1.AccentOffset = 42
        Me.NsTheme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsTheme1.BorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.NsTheme1.Colors = New Bloom(-1) {}
        Me.NsTheme1.Controls.Add(Me.NsComboBox1)
        Me.NsTheme1.Controls.Add(Me.NsControlButton1)
        Me.NsTheme1.Controls.Add(Me.NsGroupBox1)
        Me.NsTheme1.Customization = ""
        Me.NsTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NsTheme1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.NsTheme1.Image = Nothing
        Me.NsTheme1.Location = New System.Drawing.Point(0, 0)
        Me.NsTheme1.Movable = True
        Me.NsTheme1.Name = "NsTheme1"
        Me.NsTheme1.NoRounding = False
        Me.NsTheme1.Sizable = True
        Me.NsTheme1.Size = New System.Drawing.Size(616, 350)
        Me.NsTheme1.SmartBounds = True
        Me.NsTheme1.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.NsTheme1.TabIndex = 0
        Me.NsTheme1.Text = "View"
        Me.NsTheme1.TransparencyKey = System.Drawing.Color.Empty
        Me.NsTheme1.Transparent = False
        '
        'NsComboBox1
        '
        Me.NsComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NsComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsComboBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.NsComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NsComboBox1.ForeColor = System.Drawing.Color.White
        Me.NsComboBox1.FormattingEnabled = True
        Me.NsComboBox1.Items.AddRange(New Object() {"VB.NET", "C#", "PHP", "HTML", "SQL", "Other"})
        Me.NsComboBox1.Location = New System.Drawing.Point(508, 3)
        Me.NsComboBox1.Name = "NsComboBox1"
        Me.NsComboBox1.Size = New System.Drawing.Size(76, 21)
        Me.NsComboBox1.TabIndex = 12
        '
        'NsControlButton1
        '
        Me.NsControlButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NsControlButton1.ControlButton = Snippets_Manager.NSControlButton.Button.Close
        Me.NsControlButton1.Location = New System.Drawing.Point(587, 5)
        Me.NsControlButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.NsControlButton1.MaximumSize = New System.Drawing.Size(18, 20)
        Me.NsControlButton1.MinimumSize = New System.Drawing.Size(18, 20)
        Me.NsControlButton1.Name = "NsControlButton1"
        Me.NsControlButton1.Size = New System.Drawing.Size(18, 20)
        Me.NsControlButton1.TabIndex = 1
        Me.NsControlButton1.Text = "NsControlButton1"
        '
        'NsGroupBox1
        '
        Me.NsGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NsGroupBox1.Controls.Add(Me.NsButton1)
        Me.NsGroupBox1.Controls.Add(Me.nstextbox1)
        Me.NsGroupBox1.DrawSeperator = False
        Me.NsGroupBox1.Location = New System.Drawing.Point(12, 36)
        Me.NsGroupBox1.Name = "NsGroupBox1"
        Me.NsGroupBox1.Size = New System.Drawing.Size(592, 302)
        Me.NsGroupBox1.SubTitle = "Details"
        Me.NsGroupBox1.TabIndex = 0
        Me.NsGroupBox1.Text = "NsGroupBox1"
        Me.NsGroupBox1.Title = "GroupBox"
        '
        'NsButton1
        '
        Me.NsButton1.Location = New System.Drawing.Point(514, 9)
        Me.NsButton1.Name = "NsButton1"
        Me.NsButton1.Size = New System.Drawing.Size(75, 23)
        Me.NsButton1.TabIndex = 4
        Me.NsButton1.Text = "Save Edit"
        Me.NsButton1.Visible = False
        '
        'nstextbox1
        '
        Me.nstextbox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nstextbox1.AutoScrollMinSize = New System.Drawing.Size(25, 15)
        Me.nstextbox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nstextbox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.nstextbox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.nstextbox1.ContextMenuStrip = Me.NsContextMenu1
        Me.nstextbox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.nstextbox1.ForeColor = System.Drawing.Color.Black
        Me.nstextbox1.IndentBackColor = System.Drawing.Color.Black
        Me.nstextbox1.Language = FastColoredTextBoxNS.Language.VB
        Me.nstextbox1.LineNumberColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nstextbox1.Location = New System.Drawing.Point(3, 38)
        Me.nstextbox1.Name = "nstextbox1"
        Me.nstextbox1.ServiceLinesColor = System.Drawing.Color.SlateGray
        Me.nstextbox1.Size = New System.Drawing.Size(586, 261)
        Me.nstextbox1.TabIndex = 3
        '
        'NsContextMenu1
        '
        Me.NsContextMenu1.ForeColor = System.Drawing.Color.White
        Me.NsContextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveAsTxtToolStripMenuItem, Me.ToolStripSeparator2, Me.FindToolStripMenuItem, Me.ReplaceToolStripMenuItem})
        Me.NsContextMenu1.Name = "NsContextMenu1"
        Me.NsContextMenu1.Size = New System.Drawing.Size(159, 104)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(155, 6)
        '
        'SaveAsTxtToolStripMenuItem
        '
        Me.SaveAsTxtToolStripMenuItem.Image = CType(resources.GetObject("SaveAsTxtToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAsTxtToolStripMenuItem.Name = "SaveAsTxtToolStripMenuItem"
        Me.SaveAsTxtToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SaveAsTxtToolStripMenuItem.Text = "Export as Txt"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(155, 6)
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Enabled = False
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.FindToolStripMenuItem.Text = "Find"
        '
        'ReplaceToolStripMenuItem
        '
        Me.ReplaceToolStripMenuItem.Enabled = False
        Me.ReplaceToolStripMenuItem.Name = "ReplaceToolStripMenuItem"
        Me.ReplaceToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.ReplaceToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ReplaceToolStripMenuItem.Text = "Replace"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 350)
        Me.Controls.Add(Me.NsTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View Snippets"
        Me.NsTheme1.ResumeLayout(False)
        Me.NsGroupBox1.ResumeLayout(False)
        Me.NsContextMenu1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NsTheme1 As Snippets_Manager.NSTheme
    Friend WithEvents NsGroupBox1 As Snippets_Manager.NSGroupBox
    Friend WithEvents NsControlButton1 As Snippets_Manager.NSControlButton
    Friend WithEvents nstextbox1 As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents NsComboBox1 As Snippets_Manager.NSComboBox
    Friend WithEvents NsButton1 As Snippets_Manager.NSButton
    Friend WithEvents NsContextMenu1 As Snippets_Manager.NSContextMenu
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveAsTxtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
