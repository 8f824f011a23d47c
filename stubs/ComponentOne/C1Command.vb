' Stand-in for ComponentOne's C1.Win.C1Command (C1DockingTab, C1DockingTabPage, C1CommandDock, C1CommandHolder).
Imports System.ComponentModel

Namespace C1.Win.C1Command

    Public Enum VisualStyle
        Custom
        System
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2010Blue
        Office2010Silver
        Office2010Black
    End Enum

    Public Enum TabStyleEnum
        [Default]
        Office2003
        Office2007
    End Enum

    <Flags>
    Public Enum ButtonLookFlags
        [Default] = 0
        Text = 1
        Image = 2
    End Enum

    Public Class UIStrings
        Public Property Content As String()
    End Class

    ' A TabControl: its pages are C1DockingTabPages; SelectedIndex shows that page.
    Public Class C1DockingTab
        Inherits TabControl
        Implements ISupportInitialize

        ''' <summary>
        ''' AutoHiding, the tab look and the visual styles are only stored here and change nothing
        ''' shown, while the ComponentOne control applies them to its layout and drawing.
        ''' </summary>
        Public Property AutoHiding As Boolean
        Public Property CanAutoHide As Boolean
        Public Property SelectedTabBold As Boolean
        Public Property TabAreaSpacing As Integer
        Public Property TabsSpacing As Integer
        Public Property TabLook As ButtonLookFlags
        Public Property TabStyle As TabStyleEnum
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle
        Public ReadOnly Property UIStrings As New UIStrings

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1DockingTabPage
        Inherits TabPage
    End Class

    Public Class C1CommandDock
        Inherits Panel
        Implements ISupportInitialize

        Public Property Id As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1CommandHolder
        Inherits Component
        Implements ISupportInitialize

        Public Property Owner As Form

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
