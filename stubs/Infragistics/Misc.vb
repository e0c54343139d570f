' Stands in for the Infragistics control library (Infragistics.Win.Misc and
' Infragistics.Win.FormattedLinkLabel), built on Windows Forms. Only the types and members the program uses.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxBorderStyle
        [Default]
        RectangularSolid
        WindowsXPCommand
    End Enum

    Public Enum GroupBoxHeaderPosition
        [Default]
        LeftOutsideBorder
    End Enum

    ''' <summary>A GroupBox that takes its colours from its Appearance.</summary>
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private look As Appearance

        Public Property Appearance As Appearance
            Get
                Return look
            End Get
            Set(ByVal value As Appearance)
                look = value
                If value IsNot Nothing Then value.ApplyTo(Me)
            End Set
        End Property

        ''' <summary>
        ''' BorderStyle and the header settings are only stored, and the box keeps the plain
        ''' GroupBox frame and caption, whereas the Infragistics group box draws its border and
        ''' header in these styles.
        ''' </summary>
        Public Property BorderStyle As GroupBoxBorderStyle
        Public Property HeaderAppearance As Appearance
        Public Property HeaderBorderStyle As UIElementBorderStyle
        Public Property HeaderPosition As GroupBoxHeaderPosition

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.FormattedLinkLabel

    ''' <summary>A multi-line TextBox that shows its Value as text.</summary>
    Public Class UltraFormattedTextEditor
        Inherits TextBox

        Private look As Appearance
        Private content As Object

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub

        Public Property Appearance As Appearance
            Get
                Return look
            End Get
            Set(ByVal value As Appearance)
                look = value
                If value IsNot Nothing Then value.ApplyTo(Me)
            End Set
        End Property

        Public Property Value As Object
            Get
                Return content
            End Get
            Set(ByVal value As Object)
                content = value
                ' Value is shown as plain text in this stub, so any formatting markup appears as
                ' literal tags, while Infragistics' formatted text editor renders that markup.
                Text = If(value Is Nothing, String.Empty, value.ToString())
            End Set
        End Property
    End Class

End Namespace
