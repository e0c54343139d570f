' Stands in for the Infragistics control library (Infragistics.Win.UltraWinDock), built on Windows Forms.
' The forms dock no panes, so the manager only keeps its settings and the dock areas stay hidden.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinDock

    Public Enum CaptionStyle
        [Default]
    End Enum

    Public Class UltraDockManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property CaptionButtonStyle As UIElementButtonStyle
        Public Property CaptionStyle As CaptionStyle
        Public Property HostControl As Control
        Public Property SettingsKey As String
        Public Property ShowCloseButton As Boolean
        Public Property ShowPinButton As Boolean
        Public Property SplitterBarWidth As Integer
        Public Property UnpinnedTabAreaAppearance As Appearance

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Holds the tabs of unpinned panes: there are none, so it stays hidden.</summary>
    Public Class UnpinnedTabArea
        Inherits Control

        Public Sub New()
            Visible = False
        End Sub

        Public Property Owner As UltraDockManager
    End Class

    ''' <summary>Shows an unpinned pane that slides out: there are none, so it stays hidden.</summary>
    Public Class AutoHideControl
        Inherits Control

        Public Sub New()
            Visible = False
        End Sub

        Public Property Owner As UltraDockManager
    End Class

    Public Class BeforeDockChangeEventArgs
        Inherits CancelEventArgs
    End Class

End Namespace
