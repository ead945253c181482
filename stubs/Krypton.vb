' Stand-in for ComponentFactory.Krypton.Toolkit, a WinForms toolkit that is not served here: only the
' types and members that this program uses, as plain Windows Forms controls. Palette, style and State*
' settings are accepted and not drawn.
Namespace Global.ComponentFactory.Krypton.Toolkit

    Public Enum LabelStyle
        ItalicControl
        BoldControl
        TitleControl
        BoldPanel
    End Enum

    Public Enum ButtonStyle
        LowProfile
    End Enum

    Public Enum PaletteRelativeAlign
        Near
        Center
    End Enum

    Public Enum PaletteTextTrim
        EllipsisPath
    End Enum

    Public Enum PaletteBackStyle
        CheckButtonBreadCrumb
    End Enum

    Public Enum PaletteColorStyle
        Solid
    End Enum

    Public Enum PaletteButtonSpecStyle
        Generic
        Close
    End Enum

    <Flags>
    Public Enum PaletteDrawBorders
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

    Public Class PaletteBack
        Public Color1, Color2 As Color
        Public ColorStyle As PaletteColorStyle
    End Class

    Public Class PaletteBorder
        Public ColorStyle As PaletteColorStyle
        Public DrawBorders As PaletteDrawBorders
        Public Rounding, Width As Integer
    End Class

    Public Class PaletteText
        Public TextH, TextV As PaletteRelativeAlign
        Public Trim As PaletteTextTrim
    End Class

    Public Class PaletteHeader
        Public ReadOnly Border As New PaletteBorder
    End Class

    ''' <summary>The StateCommon settings of a control.</summary>
    Public Class PaletteState
        Public ReadOnly Back As New PaletteBack, Border As New PaletteBorder, ShortText As New PaletteText, Header As New PaletteHeader
    End Class

    ''' <summary>The Values of a control: its text (or heading) and its image.</summary>
    Public Class ControlValues
        Private ReadOnly owner As Control
        Private shown As Image
        Public Description As String

        Public Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(ByVal value As String)
                owner.Text = value
            End Set
        End Property

        Public Property Heading As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return shown
            End Get
            Set(ByVal value As Image)
                shown = value
                If TypeOf owner Is Label Then DirectCast(owner, Label).Image = value
                If TypeOf owner Is ButtonBase Then DirectCast(owner, ButtonBase).Image = value
                owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class KryptonForm
        Inherits Form
        Public ReadOnly StateCommon As New PaletteState
    End Class

    Public Class KryptonLabel
        Inherits Label
        Public ReadOnly Values As ControlValues
        Public ReadOnly StateCommon As New PaletteState
        Public LabelStyle As LabelStyle

        Public Sub New()
            Values = New ControlValues(Me)
            AutoSize = True
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button
        Public ReadOnly Values As ControlValues

        Public Sub New()
            Values = New ControlValues(Me)
        End Sub
    End Class

    ''' <summary>A button that opens its KryptonContextMenu when clicked.</summary>
    Public Class KryptonDropButton
        Inherits KryptonButton
        Public ButtonStyle As ButtonStyle
        Public Splitter As Boolean
        Public KryptonContextMenu As KryptonContextMenu

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If KryptonContextMenu IsNot Nothing Then KryptonContextMenu.Show(Me)
        End Sub
    End Class

    Public Class KryptonBorderEdge
        Inherits Control

        Public Sub New()
            BackColor = Color.Silver
        End Sub
    End Class

    Public Class KryptonGroup
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Public ReadOnly Panel As New KryptonGroupPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly StateCommon As New PaletteState
        Public GroupBackStyle As PaletteBackStyle

        Public Sub New()
            Controls.Add(Panel)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonGroupPanel
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A button of a KryptonHeader: its click raises Click and opens its KryptonContextMenu.</summary>
    Public Class ButtonSpecAny
        Public Image As Image
        Public KryptonContextMenu As KryptonContextMenu
        Public UniqueName As String
        Public Type As PaletteButtonSpecStyle
        Public Event Click As EventHandler

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A bar that shows its heading and image, with a button for each of its ButtonSpecs.</summary>
    Public Class KryptonHeader
        Inherits Control
        Public ReadOnly Values As ControlValues
        Public ReadOnly StateCommon As New PaletteState
        Public ReadOnly ButtonSpecs As New List(Of ButtonSpecAny)

        Public Sub New()
            Values = New ControlValues(Me)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each spec In ButtonSpecs
                Dim button As New Button With {.Dock = DockStyle.Right, .Width = Height, .FlatStyle = FlatStyle.Flat, .Image = spec.Image}
                If spec.Type = PaletteButtonSpecStyle.Close Then button.Text = "X"
                AddHandler button.Click, Sub()
                                             spec.PerformClick()
                                             If spec.KryptonContextMenu IsNot Nothing Then spec.KryptonContextMenu.Show(button)
                                         End Sub
                Controls.Add(button)
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = 4
            If Values.Image IsNot Nothing Then
                e.Graphics.DrawImage(Values.Image, x, (Height - 16) \ 2, 16, 16)
                x += 20
            End If
            TextRenderer.DrawText(e.Graphics, Text, New Font(Font, FontStyle.Bold), New Point(x, (Height - Font.Height) \ 2), ForeColor)
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
    End Class

    Public Class KryptonContextMenuHeading
        Inherits KryptonContextMenuItemBase
        Public Text, ExtraText As String
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase
        Public Text As String
        Public Event Click As EventHandler

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase
        Public ReadOnly Items As New List(Of KryptonContextMenuItemBase)
    End Class

    ''' <summary>A menu of headings and items; a click on an item raises its Click.</summary>
    Public Class KryptonContextMenu
        Public ReadOnly Items As New List(Of KryptonContextMenuItemBase)

        ''' <summary>Opens the menu under the given control.</summary>
        Public Sub Show(ByVal control As Control)
            Dim strip As New ContextMenuStrip
            AddItems(strip, Items)
            strip.Show(control, New Point(0, control.Height))
        End Sub

        Private Shared Sub AddItems(ByVal strip As ContextMenuStrip, ByVal list As List(Of KryptonContextMenuItemBase))
            For Each item In list
                If TypeOf item Is KryptonContextMenuHeading Then
                    strip.Items.Add(New ToolStripLabel(DirectCast(item, KryptonContextMenuHeading).Text) With {.Font = New Font(strip.Font, FontStyle.Bold)})
                ElseIf TypeOf item Is KryptonContextMenuItems Then
                    AddItems(strip, DirectCast(item, KryptonContextMenuItems).Items)
                Else
                    Dim menuItem = DirectCast(item, KryptonContextMenuItem)
                    strip.Items.Add(menuItem.Text, Nothing, Sub() menuItem.PerformClick())
                End If
            Next
        End Sub
    End Class

    ''' <summary>Shows a modal message box and returns the answer.</summary>
    Public NotInheritable Class KryptonMessageBox
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class
End Namespace
