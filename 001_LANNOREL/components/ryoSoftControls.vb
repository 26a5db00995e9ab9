' The kit's themed controls: each is the plain Windows Forms control with the colours the forms set.
Public Class ryoSoftTheme
    Inherits Panel
    Public Property AccentColor As Color
    Public Property ControlBoxShow As Boolean
    Public Property HeaderBackColor As Color
    Public Property HeaderForeColor As Color = Color.White
    Public Property HeaderHeight As Integer = 30
    Public Property HeaderShowSeparator As Boolean
    Public Property LowerBackColor As Color
    Public Property LowerForeColor As Color
    Public Property LowerHeight As Integer
    Public Property LowerShowSeparator As Boolean
    Public Property Resizable As Boolean
    Public Property ShadowBlur As Integer
    Public Property ShowIcon As Boolean
    Public Property ShowTitle As Boolean = True
    Public Property ShowTitleLeft As Boolean

    ''' <summary>
    ''' ResizeRedraw makes a width change repaint the whole panel. The header band, the centred
    ''' title and the close box all depend on Width, so without it they would keep their old
    ''' positions.
    ''' </summary>
    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
    End Sub

    ''' <summary>
    ''' A square with sides of HeaderHeight in the top-right corner. For Width 400 and HeaderHeight
    ''' 30 it is (370, 0, 30, 30). OnPaint draws the close glyph into it and OnMouseClick tests
    ''' clicks against it, so the glyph and its hit area always match.
    ''' </summary>
    Private ReadOnly Property CloseBox As Rectangle
        Get
            Return New Rectangle(Width - HeaderHeight, 0, HeaderHeight, HeaderHeight)
        End Get
    End Property

    ''' <summary>
    ''' The base panel paints first. Then the header band, title, close glyph and separator are
    ''' drawn in that order, so each later item lies over the filled band.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim header As New Rectangle(0, 0, Width, HeaderHeight)
        Using b As New SolidBrush(HeaderBackColor)
            e.Graphics.FillRectangle(b, header)
        End Using
        ' The title follows the caption of the hosting form. It falls back to the panel's own Text
        ' only when the panel is not placed on a form.
        Dim form As Form = FindForm()
        Dim title As String = If(form IsNot Nothing, form.Text, Text)
        If ShowTitle Then TextRenderer.DrawText(e.Graphics, title, Font, header, HeaderForeColor, If(ShowTitleLeft, TextFormatFlags.Left, TextFormatFlags.HorizontalCenter) Or TextFormatFlags.VerticalCenter)
        If ControlBoxShow Then TextRenderer.DrawText(e.Graphics, "✕", Font, CloseBox, HeaderForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        If HeaderShowSeparator Then
            Using p As New Pen(AccentColor)
                ' The separator sits on the last row inside the header band. With HeaderHeight 30
                ' it is drawn at y = 29, not on the first row of the body.
                e.Graphics.DrawLine(p, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
            End Using
        End If
    End Sub

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        ' The form closes only when the control box is shown and the click falls inside CloseBox.
        ' FindForm is checked for Nothing first, so a panel outside a form ignores the click.
        If ControlBoxShow AndAlso CloseBox.Contains(e.Location) AndAlso FindForm() IsNot Nothing Then FindForm().Close()
    End Sub
End Class

Public Class ryoSoftTabControl
    Inherits TabControl
    ''' <summary>
    ''' The casts in the Alignment property convert by numeric value. These members must keep the
    ''' same order as the Windows Forms TabAlignment enum (Top, Bottom, Left, Right) or the tabs
    ''' will land on the wrong side.
    ''' </summary>
    Public Enum TabAlignment
        Top
        Bottom
        Left
        Right
    End Enum
    Public Property AccentColor As Color
    Public Property HeaderSeparator As Boolean
    ''' <summary>
    ''' Holds ItemSize as it was just before the headers were hidden, so showing them again can
    ''' restore it. Its value only has meaning after a hide.
    ''' </summary>
    Private _shownItemSize As Size

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Shadows Property Alignment As TabAlignment
        Get
            Return CType(MyBase.Alignment, TabAlignment)
        End Get
        Set(value As TabAlignment)
            MyBase.Alignment = CType(value, Windows.Forms.TabAlignment)
        End Set
    End Property

    ' Hides the tab headers: the pages stay, only chosen from code.
    Public Property HideTabItems As Boolean
        Get
            ' The hidden state is read back from the control's own settings rather than from a
            ' flag: Fixed size mode with an item height of 1 or less.
            Return SizeMode = TabSizeMode.Fixed AndAlso ItemSize.Height <= 1
        End Get
        Set(value As Boolean)
            ' Returning early when the value is unchanged stops a second hide from saving the
            ' collapsed (0, 1) size over the real one in _shownItemSize.
            If value = HideTabItems Then Return
            If value Then
                ' The size is saved before ItemSize is collapsed. Swapping these two lines would
                ' store (0, 1).
                _shownItemSize = ItemSize
                Appearance = TabAppearance.FlatButtons
                ItemSize = New Size(0, 1)
                SizeMode = TabSizeMode.Fixed
            Else
                ' Normal appearance and size mode are set back first. The saved ItemSize is then
                ' applied last.
                Appearance = TabAppearance.Normal
                SizeMode = TabSizeMode.Normal
                ItemSize = _shownItemSize
            End If
        End Set
    End Property
End Class

Public Class ryoSoftButton
    Inherits Button
    Public Property AccentColor As Color
    Public Property BorderColor As Color
    Public Property BorderShow As Boolean

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
End Class

Public Class ryoSoftArrowButton
    Inherits Button
    Public Property AccentColor As Color
    Public Property BackColorOver As Color
    Public Property BorderColor As Color
    Public Property LeftArrow As Boolean
    Public Property RoundBorder As Boolean
    ''' <summary>
    ''' Set by OnMouseEnter and cleared by OnMouseLeave. Each change calls Invalidate, so OnPaint
    ''' redraws with or without the hover colour.
    ''' </summary>
    Private over As Boolean

    Public Sub New()
        ' UserPaint together with AllPaintingInWmPaint hands all drawing to OnPaint, which paints
        ' the whole face itself.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        over = True : Invalidate() : MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        over = False : Invalidate() : MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' The rectangle is one pixel smaller than the control, so the right and bottom edges of
        ' the border stay inside the client area.
        Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
        ' Clearing with the parent's colour makes the corners outside a round border blend into
        ' the parent.
        g.Clear(If(Parent IsNot Nothing, Parent.BackColor, BackColor))
        ' BackColorOver replaces BackColor only while the pointer is over the button and only if
        ' that colour has been set (is not Empty).
        Using b As New SolidBrush(If(over AndAlso BackColorOver <> Color.Empty, BackColorOver, BackColor)), p As New Pen(BorderColor, 2)
            If RoundBorder Then g.FillEllipse(b, r) : g.DrawEllipse(p, r) Else g.FillRectangle(b, r) : g.DrawRectangle(p, r)
        End Using
        ' Example: for 40×30, cx = 20, cy = 15 and s = Max(3, 30 \ 5) = 6. With d = 1 the chevron
        ' runs (17, 9) → (23, 15) → (17, 21) and points right. With d = −1 it becomes (23, 9) →
        ' (17, 15) → (23, 21). The minimum of 3 keeps the arrow visible on small buttons.
        Dim cx As Integer = Width \ 2, cy As Integer = Height \ 2, s As Integer = Math.Max(3, Math.Min(Width, Height) \ 5)
        Dim d As Integer = If(LeftArrow, -1, 1)
        Using p As New Pen(ForeColor, 3)
            g.DrawLines(p, New Point() {New Point(cx - d * s \ 2, cy - s), New Point(cx + d * s \ 2, cy), New Point(cx - d * s \ 2, cy + s)})
        End Using
    End Sub
End Class

Public Class ryoSoftCheckbox
    Inherits CheckBox
    Public Property AccentColor As Color
    Public Property BorderColor As Color

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
End Class

Public Class ryoSoftRadioBouton
    Inherits RadioButton
    Public Property AccentColor As Color
    Public Property BorderColor As Color

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
End Class

Public Class ryoSoftGroupBox
    Inherits GroupBox
    Public Property BorderColor As Color

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
End Class

Public Class ryoSoftTextBox
    Inherits TextBox
    Public Property BorderColor As Color
End Class

Public Class ryoSoftComboBox
    Inherits ComboBox
    Public Property AccentColor As Color
    Public Property BorderColor As Color

    ' DrawMode is OwnerDrawFixed in the forms: the box draws its own items.
    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        MyBase.OnDrawItem(e)
        ' Index is −1 when there is no item to draw. Returning here avoids reading Items(−1).
        If e.Index < 0 Then Return
        ' The item counts as selected when the Selected bit is set in State. A selected item gets
        ' AccentColor as its background, all others get BackColor.
        Dim selected As Boolean = (e.State And DrawItemState.Selected) = DrawItemState.Selected
        Using b As New SolidBrush(If(selected, AccentColor, BackColor))
            e.Graphics.FillRectangle(b, e.Bounds)
        End Using
        ' GetItemText is used so the drawn text matches what the box would show for the item,
        ' including any DisplayMember.
        TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), Font, e.Bounds, ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
    End Sub
End Class

Public Class ryoSoftLinkLabel
    Inherits LinkLabel
    ''' <summary>
    ''' The style is stored here and never passed to the base control, because the shadowing
    ''' property hides the base BorderStyle.
    ''' </summary>
    Private _borderStyle As BorderStyle

    ' The link draws its own border: Mono's LinkLabel paints no link text inside a border when
    ' visual styles are on.
    Public Shadows Property BorderStyle As BorderStyle
        Get
            Return _borderStyle
        End Get
        Set(value As BorderStyle)
            _borderStyle = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The border is drawn after the base paint so it sits on top of the link text. No border
        ' is drawn for None.
        If _borderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.WindowFrame, ButtonBorderStyle.Solid)
    End Sub
End Class

Public Class ryoSoftProgressBar
    Inherits ProgressBar
    Public Property AccentColor As Color
    Public Property BorderColor As Color
    Public Property ShowPercent As Boolean
End Class

Public Class ryoSoftMessageBox
    Public Enum Buttons
        OK
        OKOnly
        Warning
    End Enum

    ' Shows a message box over the form that holds the theme.
    Public Shared Function ShowMessage(owner As ryoSoftTheme, text As String, caption As String, buttons As Buttons) As DialogResult
        ' Warning gets the warning icon and the other two values get the information icon. Every
        ' value shows a single OK button.
        Dim icon As MessageBoxIcon = If(buttons = Buttons.Warning, MessageBoxIcon.Warning, MessageBoxIcon.Information)
        ' The dialog is owned by the form holding the theme panel. It has no owner when the panel
        ' is Nothing.
        Return MessageBox.Show(If(owner IsNot Nothing, owner.FindForm(), Nothing), text, caption, MessageBoxButtons.OK, icon)
    End Function
End Class
