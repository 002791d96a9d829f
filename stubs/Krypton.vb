' Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no package registry
' serves here. It holds only the members the program's forms call, built on plain Windows Forms
' controls, so the forms open and work; it does not draw the toolkit's palettes.
Imports System.ComponentModel

Namespace Global.ComponentFactory.Krypton.Toolkit

    ''' <summary>A form whose caption shows TextExtra after Text.</summary>
    Public Class KryptonForm
        Inherits Form

        Private _textExtra As String = ""

        Public Property TextExtra As String
            Get
                Return _textExtra
            End Get
            Set(value As String)
                _textExtra = value
                MyBase.Text = _textTitle & If(value = "", "", " - " & value)
            End Set
        End Property

        Private _textTitle As String = ""

        Public Overrides Property Text As String
            Get
                Return _textTitle
            End Get
            Set(value As String)
                _textTitle = value
                TextExtra = _textExtra
            End Set
        End Property
    End Class

    ''' <summary>The back styles a panel can take; the stand-in draws them all alike.</summary>
    Public Enum PaletteBackStyle
        PanelClient
    End Enum

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property PanelBackStyle As PaletteBackStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A heading's text and image.</summary>
    Public Class HeaderValues
        Public Property Heading As String = ""
        Public Property Image As Image
    End Class

    ''' <summary>
    ''' A group with the primary heading above its Panel and the secondary heading below it.
    ''' </summary>
    Public Class KryptonHeaderGroup
        Inherits KryptonPanel

        Private Const HeadingHeight As Integer = 22

        Public ReadOnly Property Panel As New Panel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property ValuesPrimary As New HeaderValues
        Public ReadOnly Property ValuesSecondary As New HeaderValues

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            Padding = New Padding(0, HeadingHeight, 0, HeadingHeight)
            Controls.Add(Panel)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim bottom As Integer = ClientSize.Height - HeadingHeight
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, 0, 0, ClientSize.Width, HeadingHeight)
            e.Graphics.FillRectangle(SystemBrushes.InactiveCaption, 0, bottom, ClientSize.Width, HeadingHeight)
            Dim x As Integer = 4
            If ValuesPrimary.Image IsNot Nothing Then
                e.Graphics.DrawImage(ValuesPrimary.Image, x, 3, 16, 16)
                x += 20
            End If
            Using bold As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, ValuesPrimary.Heading, bold, New Point(x, 4), SystemColors.ActiveCaptionText)
            End Using
            TextRenderer.DrawText(e.Graphics, ValuesSecondary.Heading, Font, New Point(4, bottom + 4), SystemColors.InactiveCaptionText)
        End Sub
    End Class

    ''' <summary>A button whose Values.Text is its caption.</summary>
    Public Class KryptonButton
        Inherits Button

        Public ReadOnly Property Values As ButtonValues

        Public Sub New()
            Values = New ButtonValues(Me)
        End Sub
    End Class

    Public Class ButtonValues
        Private ReadOnly _owner As Control

        Public Sub New(owner As Control)
            _owner = owner
        End Sub

        Public Property Text As String
            Get
                Return _owner.Text
            End Get
            Set(value As String)
                _owner.Text = value
            End Set
        End Property
    End Class

    ''' <summary>A link label: a click on its text raises LinkClicked.</summary>
    Public Class KryptonLinkLabel
        Inherits LinkLabel
    End Class

    ''' <summary>Sets the palette of the forms; the stand-in keeps the system colours.</summary>
    Public Class KryptonManager
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
