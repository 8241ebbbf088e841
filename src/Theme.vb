Imports System.Drawing.Drawing2D

''' <summary>
''' The borderless skin docked over a whole form: a header strip with the form's title, the
''' body and a thin border. Dragging the header moves the form.
''' </summary>
Public Class FormSkin
    Inherits ContainerControl

    ''' <summary>
    ''' Sets both the height of the header strip that OnPaint fills and the band where a left press
    ''' starts a drag, so changing it moves both together.
    ''' </summary>
    Const HeaderHeight As Integer = 38
    ''' <summary>
    ''' Where the press happened, in skin coordinates. It is recorded on every press but only read
    ''' while Dragging is true.
    ''' </summary>
    Private DragStart As Point
    Private Dragging As Boolean
    Public Property BaseColor As Color = Color.FromArgb(60, 70, 73)
    Public Property BorderColor As Color = Color.FromArgb(53, 58, 60)
    Public Property FlatColor As Color = Color.FromArgb(35, 168, 109)
    Public Property HeaderColor As Color = Color.FromArgb(45, 47, 49)
    Public Property HeaderMaximize As Boolean

    Public Sub New()
        ' With UserPaint and AllPaintingInWmPaint, OnPaint draws the whole surface. ResizeRedraw
        ' repaints the header width and border after every resize.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        ' Filling the form means presses over the header land on this control, which is what lets
        ' OnMouseDown start a drag.
        Dock = DockStyle.Fill
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Only a left press inside the header starts a drag. A left press at Y=10 gives True,
        ' while one at Y=40 or any right press gives False.
        Dragging = e.Button = MouseButtons.Left AndAlso e.Y < HeaderHeight
        DragStart = e.Location
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dragging = False
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If Dragging Then
            ' Moves the form by the cursor's offset from the press point. Because the skin moves
            ' with the form, the cursor is back at DragStart after each move, so each move adds
            ' only the new offset. A press at (100,10) followed by a move to (130,30) shifts the
            ' form by (+30,+20).
            ParentForm.Location = New Point(ParentForm.Left + e.X - DragStart.X, ParentForm.Top + e.Y - DragStart.Y)
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics
        G.Clear(BaseColor)
        Using Header As New SolidBrush(HeaderColor), Accent As New SolidBrush(FlatColor), Border As New Pen(BorderColor), TextBrush As New SolidBrush(Color.FromArgb(243, 243, 243))
            ' The header spans the full width and HeaderHeight rows from the top, painted over the
            ' BaseColor clear.
            G.FillRectangle(Header, 0, 0, Width, HeaderHeight)
            ' The 4×12 accent bar sits at y 14 to 26, inside the 38-pixel header.
            G.FillRectangle(Accent, 8, 14, 4, 12)
            ' The title starts at x=18, past the accent bar, and is centred with integer division.
            ' A font height of 15 gives (38-15)\2 = 11.
            G.DrawString(Text, Font, TextBrush, 18, (HeaderHeight - Font.Height) \ 2)
            ' Width-1 and Height-1 keep the right and bottom border lines inside the client area.
            G.DrawRectangle(Border, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub
End Class

Public Class FlatButton
    Inherits Control

    Public Property BaseColor As Color = Color.FromArgb(35, 168, 109)
    Public Property TextColor As Color = Color.FromArgb(243, 243, 243)
    Public Property Rounded As Boolean

    Public Sub New()
        ' UserPaint means OnPaint does all the drawing: a BaseColor fill with the text centred
        ' over the whole client rectangle.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Using Back As New SolidBrush(BaseColor), Fore As New SolidBrush(TextColor), Format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            e.Graphics.FillRectangle(Back, ClientRectangle)
            e.Graphics.DrawString(Text, Font, Fore, ClientRectangle, Format)
        End Using
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ' The text is drawn only by OnPaint, so a new Text is shown only after this repaint.
        Invalidate()
    End Sub
End Class

''' <summary>
''' Adds nothing to Label.
''' </summary>
Public Class FlatLabel
    Inherits Label
End Class

''' <summary>
''' A list of names drawn flat. Click is raised when an item is clicked, with SelectedIndex
''' already that item's. Blank entries of the items array are not listed.
''' </summary>
Public Class FlatListBox
    Inherits Control

    ''' <summary>
    ''' OwnerDrawFixed hands every row to ListBx_DrawItem at 24 pixels each. IntegralHeight False
    ''' lets the docked list fill the control exactly instead of snapping to whole rows.
    ''' </summary>
    Private WithEvents ListBx As New ListBox With {.DrawMode = DrawMode.OwnerDrawFixed, .ItemHeight = 24, .BorderStyle = BorderStyle.None, .Dock = DockStyle.Fill, .IntegralHeight = False}
    Public Property SelectedColor As Color = Color.FromArgb(35, 168, 109)

    Public Sub New()
        Controls.Add(ListBx)
    End Sub

    Public Property items As String()
        Get
            ' Returns what is listed, not what was assigned. Setting {"A", "", "B"} reads back as
            ' {"A", "B"}.
            Return ListBx.Items.Cast(Of String)().ToArray()
        End Get
        Set(ByVal value As String())
            ListBx.Items.Clear()
            ' In VB, Nothing compares equal to "", so both empty and Nothing entries are dropped.
            ListBx.Items.AddRange(value.Where(Function(item) item <> "").ToArray())
        End Set
    End Property

    Public ReadOnly Property SelectedIndex As Integer
        Get
            Return ListBx.SelectedIndex
        End Get
    End Property

    Public Sub AddItem(ByVal item As String)
        ' Unlike the items setter, this does not filter out blank strings.
        ListBx.Items.Add(item)
    End Sub

    Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
        MyBase.OnBackColorChanged(e)
        ' Unselected rows are filled with BackColor in DrawItem. Passing the colour to the inner
        ' list keeps the area below the last row the same colour.
        ListBx.BackColor = BackColor
    End Sub

    Private Sub ListBx_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListBx.Click
        ' The inner list covers this control, so clicks land on it. Re-raising the click here runs
        ' handlers attached to the FlatListBox's own Click.
        OnClick(e)
    End Sub

    Private Sub ListBx_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles ListBx.DrawItem
        If e.Index < 0 Then Exit Sub
        ' Only the row matching the inner list's SelectedIndex gets SelectedColor.
        Using Back As New SolidBrush(If(e.Index = ListBx.SelectedIndex, SelectedColor, BackColor))
            e.Graphics.FillRectangle(Back, e.Bounds)
        End Using
        ' Text is white, 6 pixels in, and vertically centred. A 24-pixel row with a 15-pixel font
        ' gives (24-15)\2 = 4.
        e.Graphics.DrawString(ListBx.Items(e.Index).ToString(), Font, Brushes.White, e.Bounds.X + 6, e.Bounds.Y + (e.Bounds.Height - Font.Height) \ 2)
    End Sub
End Class

Public Class FlatTabControl
    Inherits TabControl

    Public Property BaseColor As Color = Color.FromArgb(45, 47, 49)
    Public Property ActiveColor As Color = Color.FromArgb(35, 168, 109)

    Public Sub New()
        ' UserPaint replaces the native tab headers with the flat ones drawn in OnPaint.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BaseColor)
        Using Format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            For i As Integer = 0 To TabCount - 1
                ' Each tab's rectangle comes from GetTabRect. The selected tab is filled with
                ' ActiveColor and the others with BaseColor.
                Using Back As New SolidBrush(If(i = SelectedIndex, ActiveColor, BaseColor))
                    e.Graphics.FillRectangle(Back, GetTabRect(i))
                End Using
                e.Graphics.DrawString(TabPages(i).Text, Font, Brushes.White, GetTabRect(i), Format)
            Next
        End Using
    End Sub
End Class

Public Class FlatStatusBar
    Inherits Control

    Public Property BaseColor As Color = Color.FromArgb(45, 47, 49)
    Public Property RectColor As Color = Color.FromArgb(35, 168, 109)
    Public Property TextColor As Color = Color.White
    Public Property ShowTimeDate As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
        ' Docking to the bottom keeps the bar along the parent's bottom edge at any size.
        Dock = DockStyle.Bottom
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BaseColor)
        Using Rect As New SolidBrush(RectColor), Fore As New SolidBrush(TextColor)
            ' A 5-pixel RectColor strip runs the full height; the text starts at x=10, just past
            ' it.
            e.Graphics.FillRectangle(Rect, 0, 0, 5, Height)
            ' With ShowTimeDate set, the time at the moment of painting is shown instead of Text.
            e.Graphics.DrawString(If(ShowTimeDate, Now.ToString(), Text), Font, Fore, 10, (Height - Font.Height) \ 2)
        End Using
    End Sub
End Class

''' <summary>
''' The header's caption buttons. Their glyphs are drawn as lines, so they need no symbol font.
''' </summary>
Public MustInherit Class FlatCaptionButton
    Inherits Control

    Public Property BaseColor As Color
    Public Property TextColor As Color = Color.FromArgb(243, 243, 243)

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        Cursor = Cursors.Hand
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Brings the button to the front of its siblings' z-order when it is created.
        BringToFront()
    End Sub

    ''' <summary>
    ''' Called by OnPaint after the background is cleared, with a 2-pixel TextColor pen that is
    ''' disposed afterwards.
    ''' </summary>
    Protected MustOverride Sub DrawGlyph(ByVal G As Graphics, ByVal Fore As Pen)

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BaseColor)
        ' Anti-aliasing smooths the diagonal strokes of the close glyph.
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using Fore As New Pen(TextColor, 2)
            DrawGlyph(e.Graphics, Fore)
        End Using
    End Sub
End Class

Public Class FlatMini
    Inherits FlatCaptionButton

    Protected Overrides Sub DrawGlyph(ByVal G As Graphics, ByVal Fore As Pen)
        G.DrawLine(Fore, 5, Height - 6, Width - 5, Height - 6)
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        ' Minimizes whatever form contains the button, not just its direct parent.
        FindForm().WindowState = FormWindowState.Minimized
    End Sub
End Class

Public Class FlatClose
    Inherits FlatCaptionButton

    Protected Overrides Sub DrawGlyph(ByVal G As Graphics, ByVal Fore As Pen)
        ' Two diagonals, each inset 5 pixels from the corners, form an X.
        G.DrawLine(Fore, 5, 5, Width - 5, Height - 5)
        G.DrawLine(Fore, Width - 5, 5, 5, Height - 5)
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        FindForm().Close()
    End Sub
End Class
