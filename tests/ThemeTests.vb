''' <summary>
''' Exercises the themed controls on Form1 and on the New Snippet dialog. Covered are the radio
''' pair's exclusive checking, the dialog's close button, and the list menu items that depend on the
''' path box. Each test starts Form1 on an empty temporary folder and uses Click, which goes through
''' OnClick as a mouse click does.
''' </summary>
Public Class ThemeTests
    <Fact>
    Public Sub One_radio_button_of_a_pair_is_checked_at_a_time()
        OnUIThread(
            Sub()
                Dim form = Started(Folder())
                Assert.True(form.NsRadioButton1.Checked)
                ' Checking one button of the pair should uncheck the other, in both directions.
                Click(form.NsRadioButton2)
                Assert.True(form.NsRadioButton2.Checked)
                Assert.False(form.NsRadioButton1.Checked)
                Click(form.NsRadioButton1)
                Assert.False(form.NsRadioButton2.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub New_snippet_close_button_closes_the_dialog_without_saving()
        OnUIThread(
            Sub()
                Dim path = Folder()
                Dim form = Started(path)
                Answering(Sub() form.NewToolStripMenuItem.PerformClick(), New Action(Of Form)(
                    Sub(dialog)
                        CType(dialog, Form3).nstextbox1.Text = "unsaved"
                        ' The control button should close the dialog with no prompt, since no
                        ' answer follows the Action, and nothing should be saved.
                        Click(CType(dialog, Form3).NsControlButton1)
                    End Sub))
                Assert.False(Program.Form3.Visible)
                Assert.Empty(Directory.GetFiles(path))
            End Sub)
    End Sub

    <Fact>
    Public Sub List_menu_disables_New_and_Properties_while_the_path_box_is_empty()
        OnUIThread(
            Sub()
                Dim form = Started(Folder())
                form.NsTextBox1.Text = ""
                ' The items' state is checked each time the menu opens, so the menu is closed and
                ' shown again after the path box changes.
                form.NsContextMenu1.Show(form, Drawing.Point.Empty)
                Assert.False(form.NewToolStripMenuItem.Enabled)
                Assert.False(form.PropertiesToolStripMenuItem.Enabled)
                form.NsContextMenu1.Close()
                form.NsTextBox1.Text = "/tmp"
                form.NsContextMenu1.Show(form, Drawing.Point.Empty)
                Assert.True(form.NewToolStripMenuItem.Enabled)
                Assert.True(form.PropertiesToolStripMenuItem.Enabled)
                form.NsContextMenu1.Close()
            End Sub)
    End Sub
End Class
