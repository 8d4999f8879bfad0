' Stand-in for the controls of the Krypton toolkit (ComponentFactory.Krypton.Toolkit): plain Windows Forms controls.

Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonButton
        Inherits Button
        Public Property PaletteMode As PaletteMode
        Public Property ButtonStyle As ButtonStyle
        Public ReadOnly Property Values As KryptonValues
        Public ReadOnly Property StateCommon As PaletteState
        Public ReadOnly Property StateNormal As PaletteState

        Public Sub New()
            Values = New KryptonValues(Me)
            StateCommon = New PaletteState(Me)
            StateNormal = New PaletteState(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label
        Public Property PaletteMode As PaletteMode
        Public Property LabelStyle As LabelStyle
        Public ReadOnly Property Values As KryptonValues
        Public ReadOnly Property StateCommon As PaletteState
        Public ReadOnly Property StateNormal As PaletteState

        Public Sub New()
            Values = New KryptonValues(Me)
            StateCommon = New PaletteState(Me)
            StateNormal = New PaletteState(Me)
            AutoSize = True
        End Sub
    End Class

    Public Class KryptonWrapLabel
        Inherits Label
        Public Property PaletteMode As PaletteMode
        Public ReadOnly Property Values As KryptonValues
        Public ReadOnly Property StateCommon As PaletteState

        Public Sub New()
            Values = New KryptonValues(Me)
            StateCommon = New PaletteState(Me)
            AutoSize = True
        End Sub
    End Class

    Public Class KryptonLinkLabel
        Inherits LinkLabel
        Public ReadOnly Property Values As KryptonValues
        Public Shadows Event LinkClicked As EventHandler

        Public Sub New()
            Values = New KryptonValues(Me)
            AutoSize = True
        End Sub

        Protected Overrides Sub OnLinkClicked(e As LinkLabelLinkClickedEventArgs)
            MyBase.OnLinkClicked(e)
            RaiseEvent LinkClicked(Me, e)
        End Sub
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox
        Public Property LabelStyle As LabelStyle
        Public ReadOnly Property Values As KryptonValues

        Public Sub New()
            Values = New KryptonValues(Me)
            AutoSize = True
        End Sub
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton
        Public Property PaletteMode As PaletteMode
        Public ReadOnly Property Values As KryptonValues
        Public ReadOnly Property StateCommon As PaletteState

        Public Sub New()
            Values = New KryptonValues(Me)
            AutoSize = True
            StateCommon = New PaletteState(Me)
        End Sub
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
        Public Property PaletteMode As PaletteMode
        Public ReadOnly Property ButtonSpecs As ButtonSpecAnyCollection
        Public ReadOnly Property StateCommon As PaletteState
        Public ReadOnly Property StateActive As PaletteState
        Public ReadOnly Property StateNormal As PaletteState

        Public Sub New()
            ButtonSpecs = New ButtonSpecAnyCollection(Me)
            StateCommon = New PaletteState(Me)
            StateActive = New PaletteState(Nothing)
            StateNormal = New PaletteState(Me)
        End Sub
    End Class

    Public Class KryptonMaskedTextBox
        Inherits MaskedTextBox
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize
        Public Property PaletteMode As PaletteMode

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonListBox
        Inherits ListBox
    End Class

    Public Class KryptonNumericUpDown
        Inherits NumericUpDown
        Public Property PaletteMode As PaletteMode
    End Class

    Public Class KryptonDomainUpDown
        Inherits DomainUpDown
        Public Property PaletteMode As PaletteMode
    End Class

    Public Class KryptonDateTimePicker
        Inherits DateTimePicker
        Public Property PaletteMode As PaletteMode
        Public Property CalendarTodayDate As Date
    End Class

    Public Class KryptonDataGridView
        Inherits DataGridView
        Public Property PaletteMode As PaletteMode
        Public ReadOnly Property StateCommon As PaletteState

        Public Sub New()
            StateCommon = New PaletteState(Me)
        End Sub

        ' The code hides columns with Width = 0, which Mono refuses below the column's minimum width.
        Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
            Dim minimo = GetType(DataGridViewColumn).GetField("minimumWidth", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' Where the runtime has no such private field, the column keeps its minimum and a
            ' Width of 0 may still be refused.
            If minimo IsNot Nothing Then minimo.SetValue(e.Column, 0)
            MyBase.OnColumnAdded(e)
        End Sub

        ' Mono raises SelectionChanged while it rebinds, with rows but no current row yet; the handlers read CurrentRow.
        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            ' An empty grid still raises the event, since the check needs at least one row.
            If CurrentRow Is Nothing AndAlso RowCount > 0 Then Exit Sub
            MyBase.OnSelectionChanged(e)
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Property PaletteMode As PaletteMode
        Public Property PanelBackStyle As PaletteBackStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A group box whose children live in its Panel; the caption shows Values.Heading.
    Public Class KryptonGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public Property PaletteMode As PaletteMode
        Public Property CaptionStyle As LabelStyle
        Public Property GroupBackStyle As PaletteBackStyle
        Public Property GroupBorderStyle As PaletteBorderStyle
        Public ReadOnly Property Values As KryptonValues

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Panel As KryptonPanel

        Public Sub New()
            Values = New KryptonValues(Me)
            Panel = New KryptonPanel With {.Dock = DockStyle.Fill}
            Controls.Add(Panel)
        End Sub

        ' As in the toolkit, the content leaves room for the caption only when there is one.
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                ' With a Font.Height of 13 and a caption, a 200x100 box gives content (1, 15, 198,
                ' 84); without a caption the top is 1.
                Dim topo = If(Text = "", 1, Font.Height + 2)
                Return New Rectangle(1, topo, Math.Max(0, Width - 2), Math.Max(0, Height - topo - 1))
            End Get
        End Property

        ' Mono lays the panel out only on a later resize: lay it out as soon as the box is shown.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            PerformLayout()
        End Sub

        ' The designer places the content for the box's size while the panel still has its default one: the first layout
        ' gives the panel its size, then measures the content's anchors from it, so nothing moves.
        Private Medido As Boolean

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            ' Runs once, on the first layout that finds children in the panel; every later layout
            ' goes straight to the base.
            If Not Medido AndAlso Panel.Controls.Count > 0 Then
                Medido = True
                Panel.SuspendLayout()
                Panel.Bounds = DisplayRectangle
                For Each c As Control In Panel.Controls
                    Panel.LayoutEngine.InitLayout(c, BoundsSpecified.All)
                Next
                Panel.ResumeLayout()
            End If
            MyBase.OnLayout(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonHeaderGroup
        Inherits KryptonGroupBox
        ''' <summary>
        ''' Built with no owner and never painted, so the secondary heading does not show here,
        ''' unlike the toolkit's header group.
        ''' </summary>
        Public ReadOnly Property ValuesSecondary As New KryptonValues(Nothing)

        Public ReadOnly Property ValuesPrimary As KryptonValues
            Get
                Return Values
            End Get
        End Property
    End Class

    ' A bar that paints its image, heading and description.
    Public Class KryptonHeader
        Inherits Panel
        Public Property PaletteMode As PaletteMode
        Public ReadOnly Property Values As KryptonValues

        Public Sub New()
            Values = New KryptonValues(Me)
            BackColor = SystemColors.ActiveCaption
            ForeColor = SystemColors.ActiveCaptionText
            DoubleBuffered = True
        End Sub

        ' The toolkit's bar sizes itself to one line of heading.
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(200, 31)
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim x = 4
            If Values.Image IsNot Nothing Then
                ' The image fits the bar height less 4 and keeps its aspect: a 16x16 image in a
                ' 31-high bar is drawn 16x16 at y 7, and the heading starts at x 26.
                Dim s = Math.Min(Height - 4, Values.Image.Height)
                e.Graphics.DrawImage(Values.Image, x, (Height - s) \ 2, s * Values.Image.Width \ Values.Image.Height, s)
                x += s * Values.Image.Width \ Values.Image.Height + 6
            End If
            Using f As New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold)
                Dim r As New Rectangle(x, 0, Width - x, Height)
                TextRenderer.DrawText(e.Graphics, Text, f, r, ForeColor, TextFormatFlags.VerticalCenter)
                x += TextRenderer.MeasureText(Text, f).Width + 6
            End Using
            TextRenderer.DrawText(e.Graphics, Values.Description, Font, New Rectangle(x, 0, Width - x, Height), ForeColor, TextFormatFlags.VerticalCenter)
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class KryptonForm
        Inherits Form

        ' Kept only: Mono takes room for a hidden icon from a borderless form's client area.
        Public Shadows Property ShowIcon As Boolean
    End Class

    Public Class KryptonManager
        Inherits Component
        ''' <summary>
        ''' Only stored; unlike the toolkit, setting it restyles no controls.
        ''' </summary>
        Public Property GlobalPaletteMode As PaletteMode

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase
        Public Property Text As String
    End Class

    Public Class KryptonContextMenuCheckBox
        Inherits KryptonContextMenuItemBase
        Public Property ExtraText As String
    End Class

    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase
        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)
    End Class

    ''' <summary>
    ''' A plain class in this stub with no way to show it, unlike the toolkit's menu component.
    ''' </summary>
    Public Class KryptonContextMenu
        Public Property PaletteMode As PaletteMode
        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)
    End Class
End Namespace
