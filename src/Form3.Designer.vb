<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.NsTheme1 = New Snippets_Manager.NSTheme()
        Me.NsComboBox3 = New Snippets_Manager.NSComboBox()
        Me.NsComboBox2 = New Snippets_Manager.NSComboBox()
        Me.NsLabel3 = New Snippets_Manager.NSLabel()
        Me.NsLabel2 = New Snippets_Manager.NSLabel()
        Me.NsButton2 = New Snippets_Manager.NSButton()
        Me.NsButton1 = New Snippets_Manager.NSButton()
        Me.NsComboBox1 = New Snippets_Manager.NSComboBox()
        Me.NsControlButton1 = New Snippets_Manager.NSControlButton()
        Me.NsTextBox2 = New Snippets_Manager.NSTextBox()
        Me.NsLabel1 = New Snippets_Manager.NSLabel()
        Me.nstextbox1 = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.NsTheme1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NsTheme1
        '
        Me.NsTheme1.AccentOffset = 42
        Me.NsTheme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsTheme1.BorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.NsTheme1.Colors = New Snippets_Manager.Bloom(-1) {}
        Me.NsTheme1.Controls.Add(Me.NsComboBox3)
        Me.NsTheme1.Controls.Add(Me.NsComboBox2)
        Me.NsTheme1.Controls.Add(Me.NsLabel3)
        Me.NsTheme1.Controls.Add(Me.NsLabel2)
        Me.NsTheme1.Controls.Add(Me.NsButton2)
        Me.NsTheme1.Controls.Add(Me.NsButton1)
        Me.NsTheme1.Controls.Add(Me.NsComboBox1)
        Me.NsTheme1.Controls.Add(Me.NsControlButton1)
        Me.NsTheme1.Controls.Add(Me.NsTextBox2)
        Me.NsTheme1.Controls.Add(Me.NsLabel1)
        Me.NsTheme1.Controls.Add(Me.nstextbox1)
        Me.NsTheme1.Customization = ""
        Me.NsTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NsTheme1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.NsTheme1.Image = Nothing
        Me.NsTheme1.Location = New System.Drawing.Point(0, 0)
        Me.NsTheme1.Movable = True
        Me.NsTheme1.Name = "NsTheme1"
        Me.NsTheme1.NoRounding = False
        Me.NsTheme1.Sizable = False
        Me.NsTheme1.Size = New System.Drawing.Size(615, 400)
        Me.NsTheme1.SmartBounds = True
        Me.NsTheme1.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.NsTheme1.TabIndex = 0
        Me.NsTheme1.Text = "New Snippet"
        Me.NsTheme1.TransparencyKey = System.Drawing.Color.Empty
        Me.NsTheme1.Transparent = False
        '
        'NsComboBox3
        '
        Me.NsComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsComboBox3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.NsComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NsComboBox3.ForeColor = System.Drawing.Color.White
        Me.NsComboBox3.FormattingEnabled = True
        Me.NsComboBox3.Items.AddRange(New Object() {"VB.NET", "C#", "PHP", "HTML", "SQL", "Other"})
        Me.NsComboBox3.Location = New System.Drawing.Point(124, 44)
        Me.NsComboBox3.Name = "NsComboBox3"
        Me.NsComboBox3.Size = New System.Drawing.Size(224, 21)
        Me.NsComboBox3.TabIndex = 21
        '
        'NsComboBox2
        '
        Me.NsComboBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsComboBox2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.NsComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NsComboBox2.ForeColor = System.Drawing.Color.White
        Me.NsComboBox2.FormattingEnabled = True
        Me.NsComboBox2.Location = New System.Drawing.Point(482, 75)
        Me.NsComboBox2.Name = "NsComboBox2"
        Me.NsComboBox2.Size = New System.Drawing.Size(116, 21)
        Me.NsComboBox2.TabIndex = 20
        '
        'NsLabel3
        '
        Me.NsLabel3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel3.Location = New System.Drawing.Point(370, 73)
        Me.NsLabel3.Name = "NsLabel3"
        Me.NsLabel3.Size = New System.Drawing.Size(106, 23)
        Me.NsLabel3.TabIndex = 19
        Me.NsLabel3.Text = "NsLabel3"
        Me.NsLabel3.Value1 = "Snippet"
        Me.NsLabel3.Value2 = " Type :"
        '
        'NsLabel2
        '
        Me.NsLabel2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel2.Location = New System.Drawing.Point(12, 44)
        Me.NsLabel2.Name = "NsLabel2"
        Me.NsLabel2.Size = New System.Drawing.Size(106, 23)
        Me.NsLabel2.TabIndex = 17
        Me.NsLabel2.Text = "NsLabel2"
        Me.NsLabel2.Value1 = "Snippet"
        Me.NsLabel2.Value2 = " Tag :"
        '
        'NsButton2
        '
        Me.NsButton2.Location = New System.Drawing.Point(93, 365)
        Me.NsButton2.Name = "NsButton2"
        Me.NsButton2.Size = New System.Drawing.Size(75, 23)
        Me.NsButton2.TabIndex = 16
        Me.NsButton2.Text = "Cancel"
        '
        'NsButton1
        '
        Me.NsButton1.Location = New System.Drawing.Point(12, 365)
        Me.NsButton1.Name = "NsButton1"
        Me.NsButton1.Size = New System.Drawing.Size(75, 23)
        Me.NsButton1.TabIndex = 15
        Me.NsButton1.Text = "Save"
        '
        'NsComboBox1
        '
        Me.NsComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NsComboBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.NsComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NsComboBox1.ForeColor = System.Drawing.Color.White
        Me.NsComboBox1.FormattingEnabled = True
        Me.NsComboBox1.Items.AddRange(New Object() {"VB.NET", "C#", "PHP", "HTML", "SQL", "Other"})
        Me.NsComboBox1.Location = New System.Drawing.Point(508, 3)
        Me.NsComboBox1.Name = "NsComboBox1"
        Me.NsComboBox1.Size = New System.Drawing.Size(76, 21)
        Me.NsComboBox1.TabIndex = 14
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
        Me.NsControlButton1.TabIndex = 13
        Me.NsControlButton1.Text = "NsControlButton1"
        '
        'NsTextBox2
        '
        Me.NsTextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NsTextBox2.Location = New System.Drawing.Point(124, 73)
        Me.NsTextBox2.MaxLength = 32767
        Me.NsTextBox2.Multiline = False
        Me.NsTextBox2.Name = "NsTextBox2"
        Me.NsTextBox2.ReadOnly = False
        Me.NsTextBox2.Size = New System.Drawing.Size(224, 23)
        Me.NsTextBox2.TabIndex = 6
        Me.NsTextBox2.Text = "New Snippet"
        Me.NsTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.NsTextBox2.UseSystemPasswordChar = False
        '
        'NsLabel1
        '
        Me.NsLabel1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NsLabel1.Location = New System.Drawing.Point(12, 73)
        Me.NsLabel1.Name = "NsLabel1"
        Me.NsLabel1.Size = New System.Drawing.Size(106, 23)
        Me.NsLabel1.TabIndex = 5
        Me.NsLabel1.Text = "NsLabel1"
        Me.NsLabel1.Value1 = "Snippet"
        Me.NsLabel1.Value2 = " Title :"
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
        Me.nstextbox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.nstextbox1.ForeColor = System.Drawing.Color.Black
        Me.nstextbox1.IndentBackColor = System.Drawing.Color.Black
        Me.nstextbox1.Language = FastColoredTextBoxNS.Language.VB
        Me.nstextbox1.LineNumberColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nstextbox1.Location = New System.Drawing.Point(12, 102)
        Me.nstextbox1.Name = "nstextbox1"
        Me.nstextbox1.ServiceLinesColor = System.Drawing.Color.SlateGray
        Me.nstextbox1.Size = New System.Drawing.Size(586, 257)
        Me.nstextbox1.TabIndex = 4
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(615, 400)
        Me.Controls.Add(Me.NsTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form3"
        Me.Text = "New"
        Me.NsTheme1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NsTheme1 As Snippets_Manager.NSTheme
    Friend WithEvents NsTextBox2 As Snippets_Manager.NSTextBox
    Friend WithEvents NsLabel1 As Snippets_Manager.NSLabel
    Friend WithEvents nstextbox1 As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents NsComboBox1 As Snippets_Manager.NSComboBox
    Friend WithEvents NsControlButton1 As Snippets_Manager.NSControlButton
    Friend WithEvents NsButton2 As Snippets_Manager.NSButton
    Friend WithEvents NsButton1 As Snippets_Manager.NSButton
    Friend WithEvents NsLabel2 As Snippets_Manager.NSLabel
    Friend WithEvents NsComboBox2 As Snippets_Manager.NSComboBox
    Friend WithEvents NsLabel3 As Snippets_Manager.NSLabel
    Friend WithEvents NsComboBox3 As Snippets_Manager.NSComboBox
End Class
