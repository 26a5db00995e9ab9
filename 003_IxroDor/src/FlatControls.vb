' The flat-style controls the designers of pForm and helpForm create, each on the plain Windows
' Forms control it extends, with the members the forms set.

Public Class FlatGroupBox
    Inherits GroupBox

    ''' <summary>
    ''' Fill colour that OnPaint spreads over the whole client area in place of the standard group
    ''' box look.
    ''' </summary>
    Private _BaseColor As Color = Color.FromArgb(60, 70, 73)
    Private _ShowText As Boolean = True

    Public Sub New()
        ' UserPaint with AllPaintingInWmPaint makes OnPaint do all the drawing and skips the
        ' separate background erase. SupportsTransparentBackColor lets BackColor be set to
        ' Transparent.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property BaseColor As Color
        Get
            Return _BaseColor
        End Get
        Set(value As Color)
            _BaseColor = value
            ' Invalidate queues a repaint, so a new colour shows without waiting for some other
            ' redraw; the ShowText setter does the same.
            Invalidate()
        End Set
    End Property

    Public Property ShowText As Boolean
        Get
            Return _ShowText
        End Get
        Set(value As Boolean)
            _ShowText = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The base painting is never called, so no standard frame is drawn. Only the flat fill is
    ''' drawn and, when ShowText is set, the caption at 8,6 in a fixed colour that ignores
    ''' ForeColor.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Using b As New SolidBrush(_BaseColor)
            e.Graphics.FillRectangle(b, ClientRectangle)
        End Using
        If _ShowText Then TextRenderer.DrawText(e.Graphics, Text, Font, New Point(8, 6), Color.FromArgb(49, 176, 205))
    End Sub
End Class

Public Class FlatButton
    Inherits Button

    ''' <summary>
    ''' Stored only; nothing in this class reads it when drawing.
    ''' </summary>
    Private _Rounded As Boolean

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        FlatStyle = FlatStyle.Flat
        FlatAppearance.BorderSize = 0
    End Sub

    ''' <summary>
    ''' BaseColor and TextColor are aliases of BackColor and ForeColor, so anything set through them
    ''' behaves as the standard colours.
    ''' </summary>
    Public Property BaseColor As Color
        Get
            Return BackColor
        End Get
        Set(value As Color)
            BackColor = value
        End Set
    End Property

    Public Property TextColor As Color
        Get
            Return ForeColor
        End Get
        Set(value As Color)
            ForeColor = value
        End Set
    End Property

    Public Property Rounded As Boolean
        Get
            Return _Rounded
        End Get
        Set(value As Boolean)
            _Rounded = value
        End Set
    End Property
End Class

Public Class LeftTabControl
    Inherits TabControl

    Public Sub New()
        ' OwnerDrawFixed makes the control call OnDrawItem for each tab, all tabs sharing one
        ' fixed size.
        DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    ' The tabs sit on the left, their caption read across, after the tab's image if it has one.
    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        Dim page As TabPage = TabPages(e.Index)
        Dim x As Integer = e.Bounds.X + 6
        ' The image is drawn only for an index inside the list, and it is centred vertically. With
        ' bounds at Y 10 and height 40 and 16-pixel images, it lands at 10 + 12 = 22, and the text
        ' then starts at X + 6 + 16 + 6 = X + 28.
        If ImageList IsNot Nothing AndAlso page.ImageIndex >= 0 AndAlso page.ImageIndex < ImageList.Images.Count Then
            ImageList.Draw(e.Graphics, x, e.Bounds.Y + (e.Bounds.Height - ImageList.ImageSize.Height) \ 2, page.ImageIndex)
            x += ImageList.ImageSize.Width + 6
        End If
        TextRenderer.DrawText(e.Graphics, page.Text, Font, New Rectangle(x, e.Bounds.Y, e.Bounds.Right - x, e.Bounds.Height), ForeColor, TextFormatFlags.VerticalCenter)
        MyBase.OnDrawItem(e)
    End Sub
End Class

Public Class FlatToggle
    Inherits CheckBox

    Public Enum _Options
        Style1
        Style2
        Style3
    End Enum

    ''' <summary>
    ''' Stored only; OnPaint draws the same way whatever the option.
    ''' </summary>
    Private _Opt As _Options

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Appearance = Appearance.Button
        FlatStyle = FlatStyle.Flat
    End Sub

    Public Property Options As _Options
        Get
            Return _Opt
        End Get
        Set(value As _Options)
            _Opt = value
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' Clears to the parent's colour, so the control needs a parent when painted. With Width 50
        ' and Height 20, the bar is 49 by 10 at Y 5, and the white square knob is 20 by 20, at X
        ' 30 when checked and at X 0 when not.
        e.Graphics.Clear(Parent.BackColor)
        Using b As New SolidBrush(If(Checked, Color.FromArgb(0, 104, 192), Color.Gray))
            e.Graphics.FillRectangle(b, 0, Height \ 4, Width - 1, Height \ 2)
            e.Graphics.FillRectangle(Brushes.White, If(Checked, Width - Height, 0), 0, Height, Height)
        End Using
    End Sub
End Class

Public Class FlatProgressBar
    Inherits ProgressBar

    Private _ProgressColor As Color = Color.FromArgb(121, 175, 242)
    ''' <summary>
    ''' Stored only; unlike ProgressColor, setting it leaves ForeColor unchanged.
    ''' </summary>
    Private _DarkerProgress As Color = Color.FromArgb(121, 175, 242)

    Public Property ProgressColor As Color
        Get
            Return _ProgressColor
        End Get
        Set(value As Color)
            _ProgressColor = value
            ForeColor = value
        End Set
    End Property

    Public Property DarkerProgress As Color
        Get
            Return _DarkerProgress
        End Get
        Set(value As Color)
            _DarkerProgress = value
        End Set
    End Property
End Class

Public Class FlatAlertBox
    Inherits Label

    Public Enum _Kind
        Success
        [Error]
        Info
    End Enum

    ''' <summary>
    ''' Stored only; nothing in this class changes the label's look by kind.
    ''' </summary>
    Private _KindValue As _Kind

    Public Sub New()
        ForeColor = Color.FromArgb(40, 40, 40)
        TextAlign = ContentAlignment.MiddleLeft
    End Sub

    Public Property kind As _Kind
        Get
            Return _KindValue
        End Get
        Set(value As _Kind)
            _KindValue = value
        End Set
    End Property
End Class
