' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' Janus.Windows.UI: the enums and format holders the UI.* controls share.
Namespace Janus.Windows.UI

    Public Enum BorderStyle
        Sunken
        Flat
    End Enum

    Public Enum InheritableBoolean
        [False]
        [True]
    End Enum

    Public Enum TriState
        [False]
        [True]
    End Enum

    Public Enum VisualStyle
        Office2003
        Office2007
        Office2010
        OfficeXP
        PlainMediaPlayer
        VisualStudio2008
        VS2005
        WindowsVista
    End Enum

    Public Class UIFormatStyle
        Public Property BackColor As Color
        Public Property Font As Font
        Public Property FontBold As TriState
        Public Property FontSize As Single
        Public Property ForeColor As Color
    End Class

    Public Class UIStateStyles
        Public ReadOnly Property FormatStyle As New UIFormatStyle
        Public ReadOnly Property SelectedFormatStyle As New UIFormatStyle
    End Class

End Namespace
