' The NS theme: the controls that the forms are built from, drawn in the forms' dark colours.

Public Structure Bloom
    Public Name As String
    Public Value As Color
End Structure

''' <summary>
''' The shared palette. Back is for forms and panels, Dark for inputs and unselected tabs, Edge for
''' borders, hover and separators, and Accent for highlights.
''' </summary>
Module NSColors
    Public ReadOnly Back As Color = Color.FromArgb(50, 50, 50)
    Public ReadOnly Dark As Color = Color.FromArgb(35, 35, 35)
    Public ReadOnly Edge As Color = Color.FromArgb(70, 70, 70)
    Public ReadOnly Accent As Color = Color.FromArgb(205, 150, 0)
End Module

''' <summary>
''' Acts as the form's title bar and frame. It copies its border style, start position and
''' transparency key to the Form it is put on, and paints a title strip. The form can be dragged by
''' that strip or resized from the bottom-right grip. The mouse handlers share dragFrom and
''' sizeFrom, which are set on press and cleared on release.
''' </summary>
Public Class NSTheme
    Inherits ContainerControl

    ''' <summary>
    ''' Height of the title strip, which is the drag area and holds the title text and the accent
    ''' line.
    ''' </summary>
    Private Const TitleHeight As Integer = 36
    ''' <summary>
    ''' Side, in pixels, of the square resize area at the bottom-right corner.
    ''' </summary>
    Private Const Grip As Integer = 12
    ''' <summary>
    ''' Pointer position inside the control where a title drag began; it has a value only while
    ''' dragging.
    ''' </summary>
    Private dragFrom As Point?
    ''' <summary>
    ''' Form size minus the press point, so the new form size is the pointer position plus this; it
    ''' has a value only while resizing.
    ''' </summary>
    Private sizeFrom As Size?

    Public Property AccentOffset As Integer
    Public Property Colors As Bloom()
    Public Property Customization As String
    Public Property NoRounding As Boolean
    Public Property SmartBounds As Boolean
    Public Property Transparent As Boolean
    ''' <summary>
    ''' Movable allows the title drag; Sizable allows the corner grip and draws its lines.
    ''' </summary>
    Public Property Movable As Boolean
    Public Property Sizable As Boolean
    ''' <summary>
    ''' These three are copied to the parent form only in OnParentChanged. They must be set before
    ''' the control is added to the form, because later changes don't reach it.
    ''' </summary>
    Public Property BorderStyle As FormBorderStyle
    Public Property StartPosition As FormStartPosition
    Public Property TransparencyKey As Color

    Private _image As Image
    ''' <summary>
    ''' Setting an image repaints. The image is drawn at 16x16 left of the title, and the text moves
    ''' 22 px to the right.
    ''' </summary>
    Public Property Image As Image
        Get
            Return _image
        End Get
        Set(value As Image)
            _image = value
            Invalidate()
        End Set
    End Property

    Public Sub New()
        ' OnPaint draws everything, double-buffered, and ResizeRedraw repaints on every resize so
        ' the frame and grip follow the new size.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        BackColor = Back
        ForeColor = Color.White
    End Sub

    Protected Overrides Sub OnParentChanged(e As EventArgs)
        MyBase.OnParentChanged(e)
        ' Only a Form parent takes the settings; any other parent, or none, changes nothing.
        Dim form = TryCast(Parent, Form)
        If form Is Nothing Then Exit Sub
        form.FormBorderStyle = BorderStyle
        form.StartPosition = StartPosition
        form.TransparencyKey = TransparencyKey
    End Sub

    ''' <summary>
    ''' The title is painted from Text, so new text needs a repaint.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    ''' <summary>
    ''' True only when Sizable and the point lies in the Grip x Grip corner square. For example,
    ''' Width 400 and Height 300 need X &gt;= 388 and Y &gt;= 288.
    ''' </summary>
    Private Function InGrip(p As Point) As Boolean
        Return Sizable AndAlso p.X >= Width - Grip AndAlso p.Y >= Height - Grip
    End Function

    ''' <summary>
    ''' A left press in the grip starts a resize. A press in the title strip starts a move when
    ''' Movable. The grip is tested first, so it wins where the two overlap.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Dim form = FindForm()
        If e.Button <> MouseButtons.Left OrElse form Is Nothing Then Exit Sub
        If InGrip(e.Location) Then
            ' For example, a 400x300 form pressed at (395,295) keeps (5,5). The pointer later at
            ' (500,400) then makes the form 505x405.
            sizeFrom = New Size(form.Width - e.X, form.Height - e.Y)
        ElseIf Movable AndAlso e.Y < TitleHeight Then
            dragFrom = e.Location
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' Shows the resize cursor over the grip and for the whole resize, even after the pointer
        ' leaves the grip.
        Cursor = If(InGrip(e.Location) OrElse sizeFrom.HasValue, Cursors.SizeNWSE, Cursors.Default)
        Dim form = FindForm()
        ' e is in control coordinates, which move with the form. Shifting the form by the
        ' pointer's offset from the press point keeps the pointer on the same spot of the control.
        If dragFrom.HasValue Then
            form.Location = New Point(form.Left + e.X - dragFrom.Value.X, form.Top + e.Y - dragFrom.Value.Y)
        ElseIf sizeFrom.HasValue Then
            ' The form is never made smaller than 200 x 100.
            form.Size = New Size(Math.Max(200, e.X + sizeFrom.Value.Width), Math.Max(100, e.Y + sizeFrom.Value.Height))
        End If
    End Sub

    ''' <summary>
    ''' Any button release ends both a drag and a resize.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        dragFrom = Nothing
        sizeFrom = Nothing
    End Sub

    ''' <summary>
    ''' Repaints everything each time: background, optional icon, title, accent line under the
    ''' strip, border, and grip lines when Sizable.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g = e.Graphics
        g.Clear(BackColor)
        Dim x As Integer = 12
        If _image IsNot Nothing Then
            ' The icon is centred in the strip: (36 - 16) \ 2 = 10.
            g.DrawImage(_image, x, (TitleHeight - 16) \ 2, 16, 16)
            x += 22
        End If
        ' The text is clipped to the strip and starts at x 12, or at 34 after an icon.
        TextRenderer.DrawText(g, Text, Font, New Rectangle(x, 0, Width - x, TitleHeight), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        Using p As New Pen(Accent)
            g.DrawLine(p, 0, TitleHeight - 1, Width, TitleHeight - 1)
        End Using
        Using p As New Pen(Edge)
            g.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            If Sizable Then
                ' i = 4, 8, 12 gives three diagonals from the bottom edge to the right edge, each
                ' 4 px further from the corner.
                For i As Integer = 4 To Grip Step 4
                    g.DrawLine(p, Width - i, Height - 2, Width - 2, Height - i)
                Next
            End If
        End Using
    End Sub
End Class

''' <summary>
''' Draws two strings on one line: Value1 in ForeColor, then Value2 in the accent colour right after
''' it.
''' </summary>
Public Class NSLabel
    Inherits Control

    Private _value1 As String, _value2 As String

    Public Property Value1 As String
        Get
            Return _value1
        End Get
        Set(value As String)
            _value1 = value
            Invalidate()
        End Set
    End Property

    Public Property Value2 As String
        Get
            Return _value2
        End Get
        Set(value As String)
            _value2 = value
            Invalidate()
        End Set
    End Property

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        BackColor = Color.Transparent
        ForeColor = Color.White
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Const flags = TextFormatFlags.NoPadding Or TextFormatFlags.VerticalCenter
        ' Measures Value1 without padding so Value2 starts where it ends. For example, Value1 40
        ' px wide puts Value2 at x 40, in a box Width - 40 wide.
        Dim w As Integer = TextRenderer.MeasureText(e.Graphics, _value1, Font, Size, flags).Width
        TextRenderer.DrawText(e.Graphics, _value1, Font, New Rectangle(0, 0, w, Height), ForeColor, flags)
        ' Math.Max keeps the width from going negative when Value1 is wider than the control.
        TextRenderer.DrawText(e.Graphics, _value2, Font, New Rectangle(w, 0, Math.Max(0, Width - w), Height), Accent, flags)
    End Sub
End Class

''' <summary>
''' Flat button with an Edge fill while hovered and enabled, an accent border when enabled, and grey
''' text when disabled.
''' </summary>
Public Class NSButton
    Inherits Control

    Private hover As Boolean

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        BackColor = Dark
        ForeColor = Color.White
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        ' hover follows the pointer but shows only while Enabled; each change repaints.
        hover = True
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        hover = False
        Invalidate()
    End Sub

    ''' <summary>
    ''' Enabled decides the border and text colours, so a change repaints.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.Clear(If(hover And Enabled, Edge, BackColor))
        Using p As New Pen(If(Enabled, Accent, Edge))
            e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
        End Using
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, Color.Gray), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub
End Class

''' <summary>
''' Frame around a borderless TextBox child that fills it inside Padding, so this control draws the
''' border. Text and the other properties below pass straight through to the inner box.
''' </summary>
Public Class NSTextBox
    Inherits Control

    Private ReadOnly box As New TextBox With {.BorderStyle = BorderStyle.None, .BackColor = Dark, .ForeColor = Color.White}

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        BackColor = Dark
        ' Insets the inner box 5 px at the left, top and right and 3 px at the bottom; the frame
        ' shows in that margin.
        Padding = New Padding(5, 5, 5, 3)
        box.Dock = DockStyle.Fill
        Controls.Add(box)
        ' Raises this control's TextChanged whenever the inner box's text changes, so handlers on
        ' the wrapper see typing.
        AddHandler box.TextChanged, Sub() OnTextChanged(EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The text lives only in the inner box; setting it raises TextChanged through the handler
    ''' above.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return box.Text
        End Get
        Set(value As String)
            box.Text = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return box.MaxLength
        End Get
        Set(value As Integer)
            box.MaxLength = value
        End Set
    End Property

    Public Property Multiline As Boolean
        Get
            Return box.Multiline
        End Get
        Set(value As Boolean)
            box.Multiline = value
        End Set
    End Property

    Public Property [ReadOnly] As Boolean
        Get
            Return box.ReadOnly
        End Get
        Set(value As Boolean)
            box.ReadOnly = value
        End Set
    End Property

    Public Property TextAlign As HorizontalAlignment
        Get
            Return box.TextAlign
        End Get
        Set(value As HorizontalAlignment)
            box.TextAlign = value
        End Set
    End Property

    Public Property UseSystemPasswordChar As Boolean
        Get
            Return box.UseSystemPasswordChar
        End Get
        Set(value As Boolean)
            box.UseSystemPasswordChar = value
        End Set
    End Property

    ''' <summary>
    ''' Only the margin and the 1 px frame stay visible; the inner box covers the rest.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        Using p As New Pen(Edge)
            e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub
End Class

''' <summary>
''' Drop-down list whose items are painted here: an accent fill for the selected item and BackColor
''' for the others.
''' </summary>
Public Class NSComboBox
    Inherits ComboBox

    Public Sub New()
        DrawMode = DrawMode.OwnerDrawFixed
        ' DropDownList means the user picks from Items and can't type.
        DropDownStyle = ComboBoxStyle.DropDownList
        BackColor = Back
        ForeColor = Color.White
    End Sub

    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        Dim selected As Boolean = (e.State And DrawItemState.Selected) = DrawItemState.Selected
        Using b As New SolidBrush(If(selected, Accent, BackColor))
            e.Graphics.FillRectangle(b, e.Bounds)
        End Using
        ' Index is -1 when no item is shown, and then only the background is filled.
        If e.Index >= 0 Then
            TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), Font, e.Bounds, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End If
        ' The base call raises DrawItem for outside handlers after this painting.
        MyBase.OnDrawItem(e)
    End Sub
End Class

''' <summary>
''' Owner-drawn tabs. The selected tab uses Back with a 3 px accent bar on its left and white text;
''' the others use Dark with silver text.
''' </summary>
Public Class NSTabControl
    Inherits TabControl

    Public Sub New()
        DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        Dim r As Rectangle = GetTabRect(e.Index)
        Dim selected As Boolean = (SelectedIndex = e.Index)
        Using b As New SolidBrush(If(selected, Back, Dark))
            e.Graphics.FillRectangle(b, r)
        End Using
        If selected Then
            Using b As New SolidBrush(Accent)
                e.Graphics.FillRectangle(b, r.X, r.Y, 3, r.Height)
            End Using
        End If
        ' The text starts 10 px in, clear of the bar.
        TextRenderer.DrawText(e.Graphics, TabPages(e.Index).Text, Font, New Rectangle(r.X + 10, r.Y, r.Width - 10, r.Height), If(selected, Color.White, Color.Silver), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        MyBase.OnDrawItem(e)
    End Sub
End Class

''' <summary>
''' Dark context menu that adds itself as an application message filter on creation and removes
''' itself in Dispose, so it can run its items' shortcut keys.
''' </summary>
Public Class NSContextMenu
    Inherits ContextMenuStrip
    Implements IMessageFilter

    Public Sub New()
        Renderer = New NSMenuRenderer()
        BackColor = Back
        ForeColor = Color.White
        Application.AddMessageFilter(Me)
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The application keeps the filter registered, so without this a disposed menu would go on
        ' seeing every message.
        Application.RemoveMessageFilter(Me)
        MyBase.Dispose(disposing)
    End Sub

    ' Mono hands no key to a control's ContextMenuStrip: the shortcut keys of its items are done here, for the control
    ' that has the focus. The key may come with no window (then the active form's) or with a container's window.
    Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Const WM_KEYDOWN As Integer = &H100, WM_SYSKEYDOWN As Integer = &H104
        If m.Msg <> WM_KEYDOWN AndAlso m.Msg <> WM_SYSKEYDOWN Then Return False
        Dim target = If(Control.FromHandle(m.HWnd), Form.ActiveForm)
        ' Descends through nested containers' ActiveControl to the innermost focused control.
        While TypeOf target Is ContainerControl AndAlso CType(target, ContainerControl).ActiveControl IsNot Nothing
            target = CType(target, ContainerControl).ActiveControl
        End While
        ' Then climbs the parents to the control that uses this menu; if none does, the key is
        ' left alone.
        While target IsNot Nothing AndAlso target.ContextMenuStrip IsNot Me
            target = target.Parent
        End While
        If target Is Nothing Then Return False
        ' WParam holds the key code, and the held modifiers are added. Ctrl+C thus becomes Keys.C
        ' Or Keys.Control, which compares with ShortcutKeys.
        Dim pressed = CType(m.WParam.ToInt32(), Keys) Or Control.ModifierKeys
        ' Only top-level items are searched, and the first enabled match is clicked. Returning
        ' True keeps the key from reaching the control.
        For Each item In Items.OfType(Of ToolStripMenuItem)()
            If item.ShortcutKeys = pressed AndAlso item.Enabled Then
                item.PerformClick()
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Flat renderer with a Back background, an Edge border, an Edge highlight for the selected
    ''' enabled item and an Edge separator line.
    ''' </summary>
    Private Class NSMenuRenderer
        Inherits ToolStripProfessionalRenderer

        Protected Overrides Sub OnRenderToolStripBackground(e As ToolStripRenderEventArgs)
            e.Graphics.Clear(Back)
        End Sub

        ''' <summary>
        ''' Empty, so no image-margin strip is painted.
        ''' </summary>
        Protected Overrides Sub OnRenderImageMargin(e As ToolStripRenderEventArgs)
        End Sub

        Protected Overrides Sub OnRenderToolStripBorder(e As ToolStripRenderEventArgs)
            Using p As New Pen(Edge)
                e.Graphics.DrawRectangle(p, 0, 0, e.ToolStrip.Width - 1, e.ToolStrip.Height - 1)
            End Using
        End Sub

        Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
            If e.Item.Selected AndAlso e.Item.Enabled Then
                Using b As New SolidBrush(Edge)
                    e.Graphics.FillRectangle(b, 2, 0, e.Item.Width - 4, e.Item.Height)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnRenderSeparator(e As ToolStripSeparatorRenderEventArgs)
            Using p As New Pen(Edge)
                e.Graphics.DrawLine(p, 4, e.Item.Height \ 2, e.Item.Width - 4, e.Item.Height \ 2)
            End Using
        End Sub
    End Class
End Class

''' <summary>
''' Radio button grouped by its parent: checking one unchecks every other NSRadioButton in the same
''' Parent.Controls.
''' </summary>
Public Class NSRadioButton
    Inherits Control

    Private _checked As Boolean

    Public Event CheckedChanged As EventHandler

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        BackColor = Color.Transparent
        ForeColor = Color.White
    End Sub

    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(value As Boolean)
            ' Setting the same value does nothing and raises no event. This also stops the
            ' recursion when siblings are unchecked.
            If _checked = value Then Exit Property
            _checked = value
            If value AndAlso Parent IsNot Nothing Then
                ' Each sibling's setter raises its own CheckedChanged as it goes to False. This
                ' button raises its event only after all siblings are cleared.
                For Each other In Parent.Controls.OfType(Of NSRadioButton)()
                    If other IsNot Me Then other.Checked = False
                Next
            End If
            Invalidate()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        ' A click only ever checks; clicking a checked button changes nothing.
        Checked = True
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' The circle is 14 px, or Height - 2 in shorter controls, and is centred vertically. For
        ' example, Height 20 gives size 14 and y 3.
        Dim size As Integer = Math.Min(14, Height - 2)
        Dim y As Integer = (Height - size) \ 2
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using b As New SolidBrush(Dark), p As New Pen(Edge)
            e.Graphics.FillEllipse(b, 0, y, size, size)
            e.Graphics.DrawEllipse(p, 0, y, size, size)
        End Using
        If _checked Then
            Using b As New SolidBrush(Accent)
                ' The dot is inset 3 px on every side, which makes it 8 px in a 14 px circle.
                e.Graphics.FillEllipse(b, 3, y + 3, size - 6, size - 6)
            End Using
        End If
        TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(size + 4, 0, Width - size - 4, Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
    End Sub
End Class

''' <summary>
''' Panel with a bold title at (8,6) and a silver subtitle at (8,22) inside an Edge frame, with an
''' optional line at y 40 beneath them.
''' </summary>
Public Class NSGroupBox
    Inherits ContainerControl

    Private _title As String, _subTitle As String, _drawSeperator As Boolean

    Public Property Title As String
        Get
            Return _title
        End Get
        Set(value As String)
            _title = value
            Invalidate()
        End Set
    End Property

    Public Property SubTitle As String
        Get
            Return _subTitle
        End Get
        Set(value As String)
            _subTitle = value
            Invalidate()
        End Set
    End Property

    Public Property DrawSeperator As Boolean
        Get
            Return _drawSeperator
        End Get
        Set(value As Boolean)
            _drawSeperator = value
            Invalidate()
        End Set
    End Property

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        BackColor = Back
        ForeColor = Color.White
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        Using p As New Pen(Edge)
            e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            If _drawSeperator Then e.Graphics.DrawLine(p, 6, 40, Width - 7, 40)
        End Using
        ' The bold font is created for each paint and disposed right after.
        Using bold As New Font(Font, FontStyle.Bold)
            TextRenderer.DrawText(e.Graphics, _title, bold, New Point(8, 6), ForeColor)
        End Using
        TextRenderer.DrawText(e.Graphics, _subTitle, Font, New Point(8, 22), Color.Silver)
    End Sub
End Class

''' <summary>
''' Draws a horizontal Edge line across the middle of the control.
''' </summary>
Public Class NSSeperator
    Inherits Control

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.Transparent
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Using p As New Pen(Edge)
            e.Graphics.DrawLine(p, 0, Height \ 2, Width, Height \ 2)
        End Using
    End Sub
End Class

''' <summary>
''' Title-bar button that acts on its own form: it closes it, minimizes it, or toggles between
''' maximized and normal.
''' </summary>
Public Class NSControlButton
    Inherits Control

    Public Enum Button
        Minimize
        Maximize
        Close
    End Enum

    Public Property ControlButton As Button = Button.Close

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        BackColor = Color.Transparent
        ForeColor = Color.White
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        Dim form = FindForm()
        If form Is Nothing Then Exit Sub
        Select Case ControlButton
            Case Button.Close
                form.Close()
            Case Button.Minimize
                form.WindowState = FormWindowState.Minimized
            Case Button.Maximize
                ' A maximized form goes back to normal; any other state becomes maximized.
                form.WindowState = If(form.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
        End Select
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' An 8x8 square centred in the control frames each glyph: the cross, the bottom line or
        ' the box.
        Dim r As New Rectangle(Width \ 2 - 4, Height \ 2 - 4, 8, 8)
        Using p As New Pen(ForeColor, 2)
            Select Case ControlButton
                Case Button.Close
                    e.Graphics.DrawLine(p, r.Left, r.Top, r.Right, r.Bottom)
                    e.Graphics.DrawLine(p, r.Right, r.Top, r.Left, r.Bottom)
                Case Button.Minimize
                    e.Graphics.DrawLine(p, r.Left, r.Bottom, r.Right, r.Bottom)
                Case Button.Maximize
                    e.Graphics.DrawRectangle(p, r)
            End Select
        End Using
    End Sub
End Class
