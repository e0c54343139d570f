' Stands in for the Infragistics control library (Infragistics.Win.UltraWinTabControl), built on the
' Windows Forms TabControl. Only the types and members the program uses.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabs

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum ViewStyle
        [Default]
        Office2007
    End Enum

    ''' <summary>A TabControl whose pages come from its Tabs, in the order of the Tabs.</summary>
    Public Class UltraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private orientation As TabOrientation

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property ActiveTabAppearance As Appearance
        Public Shadows Property Appearance As Appearance
        Public Property ClientAreaAppearance As Appearance
        Public Property HotTrackAppearance As Appearance
        Public Property HotTrackCloseButtonAppearance As Appearance
        Public Property SelectedTabAppearance As Appearance
        Public Property TabHeaderAreaAppearance As Appearance
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property SpaceAfterTabs As DefaultableInteger
        Public Property SpaceBeforeTabs As DefaultableInteger
        Public Property TextOrientation As TextOrientation
        Public Property ViewStyle As ViewStyle

        Public Property TabOrientation As TabOrientation
            Get
                Return orientation
            End Get
            Set(ByVal value As TabOrientation)
                orientation = value
                ' Only LeftTop moves the tabs, to the left edge; every other orientation, bottom
                ' and right ones included, shows them on top here, while Infragistics places them
                ' on the named edge.
                Alignment = If(value = TabOrientation.LeftTop, TabAlignment.Left, TabAlignment.Top)
            End Set
        End Property

        Public Event SelectedTabChanged As EventHandler(Of SelectedTabChangedEventArgs)

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            For Each t As UltraTab In Tabs
                If t.TabPage Is SelectedTab Then RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(t))
            Next
        End Sub

        ' The shared controls page is handed to Controls.Add like a page; it holds nothing, so it is left out.
        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New PageCollection(Me)
        End Function

        Private Class PageCollection
            Inherits TabControl.ControlCollection

            Public Sub New(ByVal owner As TabControl)
                MyBase.New(owner)
            End Sub

            Public Overrides Sub Add(ByVal value As Control)
                If TypeOf value Is TabPage Then MyBase.Add(value)
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Only adding a tab is mirrored onto the pages: removing, replacing or clearing tabs leaves
    ''' their pages in the control, unlike Infragistics, where the tab then disappears.
    ''' </summary>
    Public Class UltraTabsCollection
        Inherits Collection(Of UltraTab)

        Private ReadOnly owner As UltraTabControl

        Friend Sub New(ByVal owner As UltraTabControl)
            Me.owner = owner
        End Sub

        Public Sub AddRange(ByVal tabs() As UltraTab)
            For Each t As UltraTab In tabs
                Add(t)
            Next
        End Sub

        ' Each added tab's page moves to the end, so the pages follow the order of the tabs, and takes the client area colours.
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraTab)
            MyBase.InsertItem(index, item)
            If item.TabPage Is Nothing Then item.TabPage = New UltraTabPageControl
            If owner.ClientAreaAppearance IsNot Nothing Then owner.ClientAreaAppearance.ApplyTo(item.TabPage)
            If owner.TabPages.Contains(item.TabPage) Then owner.TabPages.Remove(item.TabPage)
            owner.TabPages.Add(item.TabPage)
        End Sub
    End Class

    Public Class UltraTab
        Private page As UltraTabPageControl
        Private caption As String = String.Empty

        Public Sub New()
        End Sub

        Public Sub New(ByVal createTabPage As Boolean)
            If createTabPage Then TabPage = New UltraTabPageControl
        End Sub

        Public Property ActiveAppearance As Appearance
        Public Property Appearance As Appearance
        Public Property ClientAreaAppearance As Appearance

        Public Property TabPage As UltraTabPageControl
            Get
                Return page
            End Get
            Set(ByVal value As UltraTabPageControl)
                page = value
                If page IsNot Nothing Then page.Text = caption
            End Set
        End Property

        Public Property Text As String
            Get
                Return caption
            End Get
            Set(ByVal value As String)
                caption = value
                If page IsNot Nothing Then page.Text = value
            End Set
        End Property
    End Class

    Public Class UltraTabPageControl
        Inherits TabPage
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal tab As UltraTab)
            Me.Tab = tab
        End Sub

        Public ReadOnly Property Tab As UltraTab
    End Class

End Namespace
