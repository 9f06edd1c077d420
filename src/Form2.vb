Imports FastColoredTextBoxNS
Imports System
Imports System.Windows.Forms
Imports System.IO


''' <summary>
''' Shows a stored snippet in a syntax-highlighting editor so the user can change its highlighting
''' language, copy it, export it as plain text, or save edits back to its file. Any typing shows and
''' enables NsButton1, and that button's visibility is the unsaved-edit flag checked by the close
''' button and kept through language switches. Saving writes the editor text, passed through
''' encryption.RC2_Encrypt, to the path held in NsGroupBox1.SubTitle, then calls Form1.refreshitem
''' and hides the button.
''' </summary>
Public Class Form2

    Public Sub save_edit()
        Dim editrez As DialogResult = MessageBox.Show("Save Edit?", "Warning!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If editrez = DialogResult.Yes Then
            Try
                IO.File.WriteAllText(NsGroupBox1.SubTitle, encryption.RC2_Encrypt(nstextbox1.Text, "Snippets Manager"))
                MsgBox("Snippet Saved!", MsgBoxStyle.Information, Form1.NsTheme1.Text)

            Catch ex As Exception
                MsgBox("Unable to Save Edit!", MsgBoxStyle.Critical, Form1.NsTheme1.Text)
                ' A write failure returns before refreshitem and hiding the button, so the edit
                ' stays flagged as unsaved.
                Exit Sub
            End Try

        Else

        End If
        ' This also runs after "No", so declining clears the unsaved flag without writing
        ' anything.
        Form1.refreshitem()
        NsButton1.Visible = False
    End Sub
    Private Sub NsControlButton1_Click(sender As System.Object, e As System.EventArgs) Handles NsControlButton1.Click
        If NsButton1.Visible = True Then
            save_edit()
        Else

        End If
        ' Hiding rather than closing keeps this form instance alive.
        Me.Hide()
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NsButton1.Enabled = False 'set button Save Edit Disabled
    End Sub
    Private Sub NsComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NsComboBox1.SelectedIndexChanged
        If NsComboBox1.SelectedItem = "VB.NET" Then
            nstextbox1.Language = Language.VB
        ElseIf NsComboBox1.SelectedItem = "C#" Then
            nstextbox1.Language = Language.CSharp
        ElseIf NsComboBox1.SelectedItem = "PHP" Then
            nstextbox1.Language = Language.PHP
        ElseIf NsComboBox1.SelectedItem = "HTML" Then
            nstextbox1.Language = Language.HTML
        ElseIf NsComboBox1.SelectedItem = "SQL" Then
            nstextbox1.Language = Language.SQL
        Else
            nstextbox1.Language = Language.Custom
        End If
        Try
            ' Reassigning the text reapplies highlighting, but it also raises TextChanging, which
            ' shows the button, so the prior visibility is restored to keep a language switch from
            ' counting as an edit.
            Dim edited As Boolean = NsButton1.Visible
            Dim code As String = nstextbox1.Text
            nstextbox1.Text = ""
            nstextbox1.Text = code
            NsButton1.Visible = edited
        Catch ex As Exception

        End Try
    End Sub

    Private Sub nstextbox1_TextChanging(sender As System.Object, e As FastColoredTextBoxNS.TextChangingEventArgs) Handles nstextbox1.TextChanging
        NsButton1.Visible = True
        NsButton1.Enabled = True
    End Sub

    Private Sub NsButton1_Click(sender As System.Object, e As System.EventArgs) Handles NsButton1.Click
        save_edit()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        nstextbox1.Copy()
    End Sub

    Private Sub SaveAsTxtToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveAsTxtToolStripMenuItem.Click
        Using dlg As New SaveFileDialog()
            dlg.Title = "Export Snippet"
            dlg.Filter = "Text Files|*.txt|All Files|*.*"
            Try
                dlg.InitialDirectory = Application.StartupPath
            Catch ex As Exception

            End Try

            ' For example, a title of "Snippet | demo.snp" becomes the default file name "demo".
            dlg.FileName = NsGroupBox1.Title.Replace("Snippet | ", "")
            dlg.FileName = dlg.FileName.Replace(".snp", "")
            If dlg.ShowDialog() = DialogResult.OK Then
                ' Unlike save_edit, this writes the text unencrypted.
                Using writer As New StreamWriter(dlg.FileName)
                    writer.Write(nstextbox1.Text)
                    writer.Flush()
                End Using
            End If
        End Using
    End Sub
End Class
