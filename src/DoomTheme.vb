Imports System.Drawing.Drawing2D

''' <summary>A named colour of a theme control.</summary>
Public Structure Bloom
    Public Name As String
    Public Value As Color

    Public Sub New(name As String, value As Color)
        Me.Name = name
        Me.Value = value
    End Sub
End Structure

''' <summary>
''' What the theme controls share: their named colours, also as a Customization string (Base64 of
''' each colour's ARGB as four little-endian bytes, in the control's colour order), and the frame.
''' </summary>
Public MustInherit Class DoomControl
    Inherits Control

    ''' <summary>
    ''' Order, set by the constructor, is the order Customization writes and reads; entries change
    ''' in place but are never added or removed.
    ''' </summary>
    Private ReadOnly Items As Bloom()
    Private _Image As Image

    Protected Sub New(ParamArray colors As Bloom())
        Items = colors
        ' Self-painted and double-buffered; ResizeRedraw repaints on every resize because the
        ' frame follows Width and Height.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property Colors As Bloom()
        Get
            ' Clone copies the structures, so edits to the returned entries change nothing until
            ' they are assigned back.
            Return CType(Items.Clone(), Bloom())
        End Get
        Set(value As Bloom())
            ' Matched by name: unknown names are ignored, missing ones keep their value, and a
            ' name given twice keeps its last value.
            For Each given In value
                For i = 0 To Items.Length - 1
                    If Items(i).Name = given.Name Then Items(i).Value = given.Value
                Next
            Next
            ColorsChanged()
        End Set
    End Property

    Public Property Customization As String
        Get
            ' Four bytes per ARGB integer, in Items order: two colours give 8 bytes and a
            ' 12-character Base64 string, and three give 16 characters.
            Return Convert.ToBase64String(Items.SelectMany(Function(b) BitConverter.GetBytes(b.Value.ToArgb())).ToArray())
        End Get
        Set(value As String)
            Dim data = Convert.FromBase64String(value)
            ' Only whole four-byte groups count: 7 bytes set one colour, groups past the last
            ' colour are ignored, and an empty string sets none.
            For i = 0 To Math.Min(Items.Length, data.Length \ 4) - 1
                Items(i).Value = Color.FromArgb(BitConverter.ToInt32(data, i * 4))
            Next
            ColorsChanged()
        End Set
    End Property

    Public Property Image As Image
        Get
            Return _Image
        End Get
        Set(value As Image)
            _Image = value
            ' Relayout lets subclasses that place children by the image's width, such as
            ' DoomTextBox, follow it.
            PerformLayout()
            Invalidate()
        End Set
    End Property

    ''' <summary>False draws the frame with rounded corners.</summary>
    Public Property NoRounding As Boolean

    ''' <summary>True leaves the back to the parent.</summary>
    Public Property Transparent As Boolean

    Protected Function GetColor(name As String) As Color
        ' An unknown name makes First throw InvalidOperationException, so callers must use names
        ' passed to the constructor.
        Return Items.First(Function(b) b.Name = name).Value
    End Function

    Protected Overridable Sub ColorsChanged()
        Invalidate()
    End Sub

    Protected Sub DrawFrame(g As Graphics, fill As Color, border As Color)
        ' Width - 1 and Height - 1 keep the right and bottom border inside the control; d is the
        ' diameter of each corner arc.
        Dim r As New Rectangle(0, 0, Width - 1, Height - 1), d = If(NoRounding, 0, 8)
        g.SmoothingMode = SmoothingMode.AntiAlias
        Using path As New GraphicsPath, brush As New SolidBrush(fill), pen As New Pen(border)
            If d = 0 Then
                path.AddRectangle(r)
            Else
                ' Quarter arcs run clockwise from the top-left; the path joins them with straight
                ' edges.
                path.AddArc(r.X, r.Y, d, d, 180, 90)
                path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                path.CloseFigure()
            End If
            If Not Transparent Then g.FillPath(brush, path)
            g.DrawPath(pen, path)
        End Using
    End Sub

    ''' <summary>Draws the Image, when set, at the left of r and the text in the Text colour beside it.</summary>
    Protected Sub DrawLabel(g As Graphics, text As String, r As Rectangle, align As StringAlignment)
        If Image IsNot Nothing Then
            ' The image is centred vertically and the text moves 4 pixels past it: r 100 wide and
            ' a 16-pixel image put the text at x + 20 with width 80.
            g.DrawImage(Image, r.X, r.Y + (r.Height - Image.Height) \ 2)
            r = New Rectangle(r.X + Image.Width + 4, r.Y, r.Width - Image.Width - 4, r.Height)
        End If
        ' Every DrawLabel caller needs a colour named Text.
        Using brush As New SolidBrush(GetColor("Text")), format As New StringFormat With {.Alignment = align, .LineAlignment = StringAlignment.Center}
            g.DrawString(text, Font, brush, r, format)
        End Using
    End Sub
End Class

''' <summary>The container docked over a borderless form: back, header band with the form's Text, border.</summary>
Public Class DoomThemeEdited
    Inherits DoomControl

    ''' <summary>
    ''' HeaderHeight is the drag band; Edge is the resize border that the Back fill leaves
    ''' uncovered.
    ''' </summary>
    Private Const HeaderHeight As Integer = 36, Edge As Integer = 6
    ''' <summary>
    ''' Grab and Start are the screen mouse position and form bounds at the press; Dragging is -1
    ''' when idle, 0 when moving, and otherwise the EdgesAt flags.
    ''' </summary>
    Private Grab As Point, Start As Rectangle, Dragging As Integer = -1

    Public Sub New()
        MyBase.New(New Bloom("Text", Color.Red), New Bloom("Header", Color.FromArgb(33, 33, 33)), New Bloom("Back", Color.FromArgb(22, 22, 22)))
    End Sub

    Public Property BorderStyle As FormBorderStyle = FormBorderStyle.None
    Public Property StartPosition As FormStartPosition = FormStartPosition.WindowsDefaultLocation
    Public Property TransparencyKey As Color = Color.Fuchsia
    ''' <summary>Lets the user drag the form by the header.</summary>
    Public Property Movable As Boolean = True
    ''' <summary>Lets the user resize the form from its edges.</summary>
    Public Property Sizable As Boolean = True
    ''' <summary>Keeps a maximised form inside the screen's working area.</summary>
    Public Property SmartBounds As Boolean = True

    Protected Overrides Sub OnParentChanged(e As EventArgs)
        MyBase.OnParentChanged(e)
        ' Settings are copied only here, so later property changes take effect only when the
        ' parent changes again.
        Dim form = TryCast(Parent, Form)
        If form Is Nothing Then Return
        form.FormBorderStyle = BorderStyle
        form.StartPosition = StartPosition
        form.TransparencyKey = TransparencyKey
        If SmartBounds Then
            ' MaximizedBounds is non-public, so reflection sets it to the working area of the
            ' form's current screen.
            GetType(Form).GetProperty("MaximizedBounds", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, Screen.FromControl(form).WorkingArea, Nothing)
        End If
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' Header fills the whole frame, then Back covers all but the top HeaderHeight and an Edge
        ' strip at left, right and bottom.
        DrawFrame(e.Graphics, GetColor("Header"), GetColor("Header"))
        Using back As New SolidBrush(GetColor("Back"))
            e.Graphics.FillRectangle(back, Edge, HeaderHeight, Width - 2 * Edge, Height - HeaderHeight - Edge)
        End Using
        DrawLabel(e.Graphics, FindForm()?.Text, New Rectangle(Edge + 4, 0, Width - 2 * Edge - 8, HeaderHeight), StringAlignment.Near)
    End Sub

    ''' <summary>The edges under p as flags: 1 left, 2 right, 4 top, 8 bottom; 0 where the form can't be sized.</summary>
    Private Function EdgesAt(p As Point) As Integer
        If Not Sizable Then Return 0
        ' Corners combine flags: 5 top-left, 6 top-right, 9 bottom-left, 10 bottom-right; on a 200
        ' by 100 control, (2, 3) gives 1 Or 4 = 5.
        Return If(p.X < Edge, 1, If(p.X >= Width - Edge, 2, 0)) Or If(p.Y < Edge, 4, If(p.Y >= Height - Edge, 8, 0))
    End Function

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Edges are tested first, so a press within Edge of the top resizes rather than moves.
        Dragging = EdgesAt(e.Location)
        If e.Button <> MouseButtons.Left OrElse (Dragging = 0 AndAlso Not (Movable AndAlso e.Y < HeaderHeight)) Then
            Dragging = -1
            Return
        End If
        ' Screen coordinates are used because e.Location shifts as the form moves under the
        ' cursor.
        Grab = MousePosition
        Start = FindForm().Bounds
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dragging = -1
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If Dragging < 0 Then
            ' With no drag in progress, only the cursor changes, showing which edge would be
            ' resized.
            Select Case EdgesAt(e.Location)
                Case 1, 2 : Cursor = Cursors.SizeWE
                Case 4, 8 : Cursor = Cursors.SizeNS
                Case 5, 10 : Cursor = Cursors.SizeNWSE
                Case 6, 9 : Cursor = Cursors.SizeNESW
                Case Else : Cursor = Cursors.Default
            End Select
            Return
        End If
        ' Deltas are taken from the press and applied to the saved bounds, so they never
        ' accumulate.
        Dim dx = MousePosition.X - Grab.X, dy = MousePosition.Y - Grab.Y, r = Start
        If Dragging = 0 Then r.Offset(dx, dy)
        ' Both statements after Then are conditional; X and Width change by dx together so the
        ' right edge stays put: (100, 100, 400, 300) with dx = -20 gives X 80 and Width 420.
        If (Dragging And 1) <> 0 Then r.X += dx : r.Width -= dx
        If (Dragging And 2) <> 0 Then r.Width += dx
        If (Dragging And 4) <> 0 Then r.Y += dy : r.Height -= dy
        If (Dragging And 8) <> 0 Then r.Height += dy
        FindForm().Bounds = r
    End Sub
End Class

''' <summary>A drawn button: its Text centred in its colours.</summary>
Public Class DoomButton
    Inherits DoomControl

    Public Sub New()
        MyBase.New(New Bloom("Text", Color.Red), New Bloom("Back", Color.Black))
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        DrawFrame(e.Graphics, GetColor("Back"), GetColor("Back"))
        DrawLabel(e.Graphics, Text, ClientRectangle, StringAlignment.Center)
    End Sub
End Class

''' <summary>Its Text beside a round mark; checking it clears the other DoomRadioButtons of its parent.</summary>
Public Class DoomRadioButton
    Inherits DoomControl

    Private _Checked As Boolean

    Public Sub New()
        MyBase.New(New Bloom("Text", Color.Red), New Bloom("Mark", Color.FromArgb(22, 22, 22)))
    End Sub

    Public Property Checked As Boolean
        Get
            Return _Checked
        End Get
        Set(value As Boolean)
            ' Only True clears the others; their setters get False and so do not recurse, and with
            ' no parent nothing is cleared.
            _Checked = value
            If value AndAlso Parent IsNot Nothing Then
                For Each other In Parent.Controls.OfType(Of DoomRadioButton)()
                    If other IsNot Me Then other.Checked = False
                Next
            End If
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        ' Checked is set before the base raises Click, so handlers see the new state.
        Checked = True
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' 13 is the 12-pixel circle plus its pen, centred vertically: height 23 gives y = 5.
        Dim y = (Height - 13) \ 2
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using mark As New SolidBrush(GetColor("Mark")), text As New SolidBrush(GetColor("Text")), pen As New Pen(GetColor("Text"))
            e.Graphics.FillEllipse(mark, 0, y, 12, 12)
            e.Graphics.DrawEllipse(pen, 0, y, 12, 12)
            ' The 6-pixel dot at offset 3 is centred in the 12-pixel circle.
            If Checked Then e.Graphics.FillEllipse(text, 3, y + 3, 6, 6)
        End Using
        DrawLabel(e.Graphics, Text, New Rectangle(16, 0, Width - 16, Height), StringAlignment.Near)
    End Sub
End Class

''' <summary>An editable box: a real TextBox inside, in the theme's colours.</summary>
Public Class DoomTextBox
    Inherits DoomControl

    Private ReadOnly Box As New TextBox With {.BorderStyle = System.Windows.Forms.BorderStyle.None}

    Public Sub New()
        MyBase.New(New Bloom("Text", Color.Red), New Bloom("Back", Color.FromArgb(22, 22, 22)),
                   New Bloom("Border", Color.FromArgb(50, 50, 50)), New Bloom("Inner", Color.FromArgb(22, 22, 22)))
        Controls.Add(Box)
        ' The base constructor does not call ColorsChanged, so the box's starting colours are set
        ' here.
        ColorsChanged()
    End Sub

    ''' <summary>
    ''' Text lives in the inner box, so typing there and setting it here share one value.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return Box.Text
        End Get
        Set(value As String)
            Box.Text = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return Box.MaxLength
        End Get
        Set(value As Integer)
            Box.MaxLength = value
        End Set
    End Property

    Public Property Multiline As Boolean
        Get
            Return Box.Multiline
        End Get
        Set(value As Boolean)
            Box.Multiline = value
            PerformLayout()
        End Set
    End Property

    Public Property [ReadOnly] As Boolean
        Get
            Return Box.ReadOnly
        End Get
        Set(value As Boolean)
            Box.ReadOnly = value
        End Set
    End Property

    Public Property TextAlign As HorizontalAlignment
        Get
            Return Box.TextAlign
        End Get
        Set(value As HorizontalAlignment)
            Box.TextAlign = value
        End Set
    End Property

    Public Property UseSystemPasswordChar As Boolean
        Get
            Return Box.UseSystemPasswordChar
        End Get
        Set(value As Boolean)
            Box.UseSystemPasswordChar = value
        End Set
    End Property

    Protected Overrides Sub ColorsChanged()
        Box.ForeColor = GetColor("Text")
        ' The box takes Inner, while the frame around it takes Back.
        Box.BackColor = GetColor("Inner")
        MyBase.ColorsChanged()
    End Sub

    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)
        ' The box starts 6 pixels in, or at image width + 10 to clear the image drawn at x 4: a
        ' 16-pixel image gives x = 26 and width Width - 32.
        Dim x = If(Image Is Nothing, 6, Image.Width + 10)
        ' Single-line boxes keep their own height and are centred; multiline ones get 4-pixel
        ' margins.
        Box.Location = New Point(x, If(Multiline, 4, (Height - Box.Height) \ 2))
        Box.Width = Width - x - 6
        If Multiline Then Box.Height = Height - 8
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        DrawFrame(e.Graphics, GetColor("Back"), GetColor("Border"))
        ' The image is drawn here, not by DrawLabel, because the inner box draws the text.
        If Image IsNot Nothing Then e.Graphics.DrawImage(Image, 4, (Height - Image.Height) \ 2)
    End Sub
End Class
