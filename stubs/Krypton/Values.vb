' Stand-in for the Values, State* and ButtonSpec helper objects of the Krypton toolkit (ComponentFactory.Krypton.Toolkit).
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonValues
        Private ReadOnly _owner As Control
        Private _heading As String = ""
        Private _description As String = ""
        Private _image As Image

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        Public Property Text As String
            Get
                Return Heading
            End Get
            Set(value As String)
                Heading = value
            End Set
        End Property

        Public Property Heading As String
            Get
                Return If(_owner Is Nothing, _heading, _owner.Text)
            End Get
            Set(value As String)
                If _owner Is Nothing Then _heading = value Else _owner.Text = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = value
                If _owner IsNot Nothing Then _owner.Invalidate()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If TypeOf _owner Is ButtonBase Then DirectCast(_owner, ButtonBase).Image = value
                If TypeOf _owner Is Label Then DirectCast(_owner, Label).Image = value
                If _owner IsNot Nothing Then _owner.Invalidate()
            End Set
        End Property
    End Class

    ' Font and colour of a text; applied to the owner control when there is one.
    Public Class PaletteText
        Private ReadOnly _owner As Control
        Private _font As Font
        Private _color1 As Color

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                If _owner IsNot Nothing Then _owner.Font = value
            End Set
        End Property

        Public Property Color1 As Color
            Get
                Return _color1
            End Get
            Set(value As Color)
                _color1 = value
                If _owner IsNot Nothing Then _owner.ForeColor = value
            End Set
        End Property
    End Class

    Public Class PaletteContent
        Inherits PaletteText
        Public ReadOnly Property ShortText As PaletteText
        ''' <summary>
        ''' LongText is tied to no control, so setting it changes nothing on screen, whereas Krypton
        ''' draws the description text with it.
        ''' </summary>
        Public ReadOnly Property LongText As New PaletteText(Nothing)

        Friend Sub New(owner As Control)
            MyBase.New(owner)
            ShortText = New PaletteText(owner)
        End Sub
    End Class

    Public Class PaletteBack
        Private ReadOnly _owner As Control
        Private _color1 As Color

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        Public Property Color1 As Color
            Get
                Return _color1
            End Get
            Set(value As Color)
                _color1 = value
                If _owner IsNot Nothing Then _owner.BackColor = value
            End Set
        End Property
    End Class

    Public Class PaletteState
        Public ReadOnly Property Back As PaletteBack
        Public ReadOnly Property Content As PaletteContent
        Public ReadOnly Property ShortText As PaletteText
        Public ReadOnly Property LongText As New PaletteText(Nothing)
        Public Property BackStyle As PaletteBackStyle

        Friend Sub New(owner As Control)
            Back = New PaletteBack(owner)
            Content = New PaletteContent(owner)
            ShortText = New PaletteText(owner)
        End Sub

        ' The grid's data cells take the grid's own font.
        Public ReadOnly Property DataCell As PaletteState
            Get
                ' Krypton's DataCell is a separate cell palette; here it is this same object, so a
                ' font set through it lands on the grid control itself.
                Return Me
            End Get
        End Property
    End Class

    Public Class ButtonSpecAny
        Public Property Image As Image
        Public Property UniqueName As String
        Public Property ToolTipBody As String
        Public Property Enabled As ButtonEnabled = ButtonEnabled.True
        Public Event Click As EventHandler

        Friend Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ' Each spec becomes a small button at the right edge of its owner.
    Public Class ButtonSpecAnyCollection
        Private ReadOnly _owner As Control

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        Public Sub AddRange(specs As ButtonSpecAny())
            For Each spec In specs
                ' Image and Enabled are copied once, when the button is made, so later changes to
                ' a spec do not reach it, unlike Krypton, which redraws its buttons when a spec
                ' changes.
                Dim b As New Button With {.Image = spec.Image, .Dock = DockStyle.Right, .Width = 22, .Cursor = Cursors.Default,
                                          .Enabled = spec.Enabled <> ButtonEnabled.False, .FlatStyle = FlatStyle.Flat}
                b.FlatAppearance.BorderSize = 0
                AddHandler b.Click, Sub() spec.PerformClick()
                _owner.Controls.Add(b)
            Next
        End Sub
    End Class
End Namespace
