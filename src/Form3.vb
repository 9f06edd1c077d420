Imports System.IO

Public Class Form3
    ''' <summary>
    ''' Settings source; Form3_Load reads the snippet folder from its "Setting" section, key
    ''' "DirPath".
    ''' </summary>
    Dim ini As New IniRW.IniFile
    ''' <summary>
    ''' Snippet folder, set in Form3_Load with a trailing backslash so NsButton1_Click can append
    ''' the file name directly.
    ''' </summary>
    Dim snippath As String

    Private Sub NsComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NsComboBox1.SelectedIndexChanged
        ' Any item other than these five names falls through to the Custom highlighting language.
        If NsComboBox1.SelectedItem = "VB.NET" Then
            nstextbox1.Language = FastColoredTextBoxNS.Language.VB

        ElseIf NsComboBox1.SelectedItem = "C#" Then
            nstextbox1.Language = FastColoredTextBoxNS.Language.CSharp

        ElseIf NsComboBox1.SelectedItem = "PHP" Then
            nstextbox1.Language = FastColoredTextBoxNS.Language.PHP

        ElseIf NsComboBox1.SelectedItem = "HTML" Then
            nstextbox1.Language = FastColoredTextBoxNS.Language.HTML

        ElseIf NsComboBox1.SelectedItem = "SQL" Then
            nstextbox1.Language = FastColoredTextBoxNS.Language.SQL
        Else
            nstextbox1.Language = FastColoredTextBoxNS.Language.Custom

        End If

        ' Clearing and reassigning the same text makes the editor take in the existing code again
        ' under the newly chosen language; any exception here is ignored.
        Try
            Dim code As String = nstextbox1.Text
            nstextbox1.Text = ""
            nstextbox1.Text = code
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NsButton2_Click(sender As Object, e As EventArgs) Handles NsButton2.Click
        Close()
    End Sub

    Private Sub NsButton1_Click(sender As Object, e As EventArgs) Handles NsButton1.Click
        ' In Visual Basic an empty string compares equal to Nothing, so an empty code or name box
        ' also ends the save without a message.
        If nstextbox1.Text = Nothing Then
            Exit Sub
        End If
        If NsTextBox2.Text = Nothing Then
            Exit Sub
        End If

        Dim snipadd = ""

        ' Index 0 is "none", so the category bracket is left out. For example, folder "C:\Snips\",
        ' language VB.NET, category Class and name Sort give "C:\Snips\[VB.NET] [Class] Sort.snp".
        If NsComboBox2.SelectedItem = "none" Or NsComboBox2.SelectedIndex = 0 Then
            snipadd = (snippath & "[" & NsComboBox3.SelectedItem & "] " & NsTextBox2.Text & ".snp")
        Else
            snipadd = (snippath & "[" & NsComboBox3.SelectedItem & "] [" & NsComboBox2.SelectedItem & "] " & NsTextBox2.Text & ".snp")
        End If

        ' This outer Catch handles failures from opening the file, such as path characters typed
        ' into the name box; errors while writing are reported by the inner Catch instead.
        Try
            Using writer As StreamWriter = New StreamWriter(snipadd)


                Try
                    ' The file holds the result of encryption.RC2_Encrypt on the code, with
                    ' "Snippets Manager" as its second argument, not the plain text.
                    writer.Write(encryption.RC2_Encrypt(nstextbox1.Text, "Snippets Manager"))

                    writer.Close()
                    MsgBox("Snipped Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Form1.NsTheme1.Text)

                    ' On success, Form1's list is refreshed, the fields are reset and this form
                    ' closes.
                    Form1.refreshitem()
                    nstextbox1.Text = Nothing
                    NsTextBox2.Text = "New Snippet"
                    Me.Close()
                Catch ex As Exception
                    MsgBox("Unable to Save Snippet!" & vbNewLine & "Detail : " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Form1.NsTheme1.Text)
                End Try
            End Using

        Catch ex As Exception
            MsgBox("Illegal characters in path!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Form1.NsTheme1.Text)
        End Try
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        snippath = ini.IniReadValue("Setting", "DirPath")

        ' Ensures the folder ends with a separator before file names are joined to it.
        If snippath.EndsWith("\") = False Then
            snippath = snippath & "\"
        End If

        NsComboBox2.Items.Clear()
        NsComboBox2.Items.AddRange({"none", "Snip", "Full Code", "Function", "Class", "Console", "Control", "Module", "Regex", "Theme", "Fun"})
        NsComboBox2.SelectedIndex = 0
        NsComboBox3.SelectedIndex = 0

    End Sub

    Private Sub NsComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NsComboBox3.SelectedIndexChanged
        ' Any other language leaves the category list unchanged, but the selection still returns
        ' to index 0, "none".
        If NsComboBox3.Text = "VB.NET" Or NsComboBox3.Text = "C#" Then
            NsComboBox2.Items.Clear()
            NsComboBox2.Items.AddRange({"none", "Snip", "Full Code", "Function", "Class", "Console", "Control", "Module", "Regex", "Theme", "Fun"})
        ElseIf NsComboBox3.Text = "HTML" Or NsComboBox3.Text = "PHP" Then
            NsComboBox2.Items.Clear()
            NsComboBox2.Items.AddRange({"none", "Snip", "Full Code", "Function", "Class", "JavaScript", "Design", "Regex", "Fun"})
        ElseIf NsComboBox3.Text = "SQL" Then
            NsComboBox2.Items.Clear()
            NsComboBox2.Items.AddRange({"none", "Snip", "Full Code", "Command"})
        End If
        NsComboBox2.SelectedIndex = 0
    End Sub
End Class
