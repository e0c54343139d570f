' Stands in for the Infragistics control library (Infragistics.Win and Infragistics.Win.UltraWinTabs),
' built on Windows Forms. Only the types and members the program uses.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win

    ''' <summary>Look of a control part. The stand-ins apply BackColor and ForeColor where the part is a whole control.</summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackHatchStyle As BackHatchStyle
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property ForeColor As Color
        Public ReadOnly Property FontData As New FontData
        Public Property TextHAlignAsString As String
        Public Property TextTrimming As TextTrimming

        Friend Sub ApplyTo(ByVal c As Control)
            If Not BackColor.IsEmpty Then c.BackColor = BackColor
            If Not ForeColor.IsEmpty Then c.ForeColor = ForeColor
        End Sub
    End Class

    Public Class FontData
        Public Property Name As String
        Public Property SizeInPoints As Single
        Public Property BoldAsString As String
        Public Property ItalicAsString As String
        Public Property StrikeoutAsString As String
        Public Property UnderlineAsString As String
    End Class

    Public Structure DefaultableInteger
        Private ReadOnly number As Integer
        Public Sub New(ByVal value As Integer)
            number = value
        End Sub
    End Structure

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Vertical
        ForwardDiagonal
        GlassTop37Bright
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
    End Enum

    Public Enum BackHatchStyle
        [Default]
        None
    End Enum

    Public Enum TextTrimming
        [Default]
        EllipsisCharacter
    End Enum

    Public Enum HeaderStyle
        [Default]
        WindowsXPCommand
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabOrientation
        [Default]
        LeftTop
    End Enum

    Public Enum TextOrientation
        [Default]
        Horizontal
    End Enum

End Namespace
