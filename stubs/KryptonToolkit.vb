' Stand-in for the ComponentFactory.Krypton.Toolkit control library, which no package registry
' here serves. It is not that library: plain Windows Forms controls with only the members that
' Form1's files use, enough for the window to be built, shown and used.
Imports System.ComponentModel

Namespace Global.ComponentFactory.Krypton.Toolkit

    Public Enum HeaderStyle
        Secondary
        DockActive
    End Enum

    Public Enum SeparatorStyle
        HighProfile
    End Enum

    Public Enum PaletteBackStyle
        PanelAlternate
    End Enum

    ''' <summary>
    ''' A panel that holds controls. The other containers below build on it.
    ''' </summary>
    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property PanelBackStyle As PaletteBackStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Two panels side by side (Vertical) or one above the other (Horizontal), with a separator
    ''' that can be dragged. A distance out of range is clamped at layout, so 0 or the full size
    ''' folds a panel away.
    ''' </summary>
    Public Class KryptonSplitContainer
        Inherits KryptonPanel

        Private Const SeparatorSize As Integer = 5
        Private m_Orientation As Orientation = Orientation.Vertical
        Private m_SplitterDistance As Integer = 50

        Public ReadOnly Property Panel1 As New KryptonPanel
        Public ReadOnly Property Panel2 As New KryptonPanel
        Public Property Panel1MinSize As Integer = 25
        Public Property Panel2MinSize As Integer = 25
        Public Property SeparatorStyle As SeparatorStyle

        Public Sub New()
            Controls.Add(Panel1)
            Controls.Add(Panel2)
        End Sub

        Public Property Orientation() As Orientation
            Get
                Return m_Orientation
            End Get
            Set(ByVal value As Orientation)
                m_Orientation = value
                PerformLayout()
            End Set
        End Property

        Public Property SplitterDistance() As Integer
            Get
                Return m_SplitterDistance
            End Get
            Set(ByVal value As Integer)
                m_SplitterDistance = value
                PerformLayout()
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim vertical As Boolean = (m_Orientation = Orientation.Vertical)
            Dim length As Integer = If(vertical, Width, Height)
            Dim first As Integer = Math.Max(0, Math.Max(Panel1MinSize, Math.Min(m_SplitterDistance, length - Panel2MinSize - SeparatorSize)))
            Dim second As Integer = Math.Max(0, length - first - SeparatorSize)
            If vertical Then
                Panel1.SetBounds(0, 0, first, Height)
                Panel2.SetBounds(first + SeparatorSize, 0, second, Height)
            Else
                Panel1.SetBounds(0, 0, Width, first)
                Panel2.SetBounds(0, first + SeparatorSize, Width, second)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button = MouseButtons.Left Then SplitterDistance = If(m_Orientation = Orientation.Vertical, e.X, e.Y)
        End Sub
    End Class

    ''' <summary>
    ''' What a header shows: a heading, a description and an image.
    ''' </summary>
    Public Class HeaderValues
        Public Property Heading As String = ""
        Public Property Description As String = ""
        Public Property Image As Image
    End Class

    ''' <summary>
    ''' A bar that draws Values: the image, then the heading in bold, then the description.
    ''' </summary>
    Public Class KryptonHeader
        Inherits KryptonPanel

        Public ReadOnly Property Values As New HeaderValues
        Public Property HeaderStyle As HeaderStyle

        Public Sub New()
            Height = 25
            BackColor = SystemColors.ControlLight
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = 4
            If Values.Image IsNot Nothing Then
                e.Graphics.DrawImage(Values.Image, x, (Height - 16) \ 2, 16, 16)
                x += 20
            End If
            Using bold As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Values.Heading, bold, New Point(x, (Height - bold.Height) \ 2), ForeColor)
                x += TextRenderer.MeasureText(Values.Heading, bold).Width
            End Using
            TextRenderer.DrawText(e.Graphics, Values.Description, Font, New Point(x, (Height - Font.Height) \ 2), ForeColor)
        End Sub
    End Class

    ''' <summary>
    ''' A button in a header group's header. Clicking it raises Click.
    ''' </summary>
    Public Class ButtonSpecHeaderGroup
        Friend ReadOnly Button As New Button With {.Dock = DockStyle.Right, .Width = 25}

        Public Property UniqueName As String
        Public Event Click As EventHandler

        Public Sub New()
            AddHandler Button.Click, Sub(sender, e) RaiseEvent Click(Me, e)
        End Sub

        Public Property Text() As String
            Get
                Return Button.Text
            End Get
            Set(ByVal value As String)
                Button.Text = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Puts each added button spec into the header that it belongs to.
    ''' </summary>
    Public Class HeaderGroupButtonSpecs
        Private ReadOnly m_Header As KryptonHeader

        Friend Sub New(ByVal header As KryptonHeader)
            m_Header = header
        End Sub

        Public Sub AddRange(ByVal specs() As ButtonSpecHeaderGroup)
            For Each spec As ButtonSpecHeaderGroup In specs
                m_Header.Controls.Add(spec.Button)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A header bar above a Panel that holds the content.
    ''' </summary>
    Public Class KryptonHeaderGroup
        Inherits KryptonPanel

        Private ReadOnly m_Header As New KryptonHeader With {.Dock = DockStyle.Top}

        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property ButtonSpecs As New HeaderGroupButtonSpecs(m_Header)
        Public Property HeaderStyleSecondary As HeaderStyle
        Public Property HeaderVisibleSecondary As Boolean

        Public Sub New()
            Controls.Add(Panel)
            Controls.Add(m_Header)
        End Sub

        Public ReadOnly Property ValuesPrimary() As HeaderValues
            Get
                Return m_Header.Values
            End Get
        End Property

        Public Property HeaderStylePrimary() As HeaderStyle
            Get
                Return m_Header.HeaderStyle
            End Get
            Set(ByVal value As HeaderStyle)
                m_Header.HeaderStyle = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The caption of a button.
    ''' </summary>
    Public Class ButtonValues
        Private ReadOnly m_Owner As Control

        Friend Sub New(ByVal owner As Control)
            m_Owner = owner
        End Sub

        Public Property Text() As String
            Get
                Return m_Owner.Text
            End Get
            Set(ByVal value As String)
                m_Owner.Text = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A button whose Values.Text is its caption.
    ''' </summary>
    Public Class KryptonButton
        Inherits Button
        Implements ISupportInitialize

        Public ReadOnly Property Values As ButtonValues

        Public Sub New()
            Values = New ButtonValues(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
