' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' The strip of page buttons shown by UITab and by tabbed UIPanelGroups.
Imports System.Windows.Forms

Namespace Janus.Windows.UI

    Friend Class PageStrip
        Inherits ToolStrip

        Public Event PageClicked(page As Control)

        Public Sub New()
            MyBase.New()
            GripStyle = ToolStripGripStyle.Hidden
            CanOverflow = False
            Dock = DockStyle.None
        End Sub

        Public Sub ShowPages(pages As IEnumerable(Of Control), selected As Control)
            Items.Clear()
            For Each page In pages
                Dim p = page
                Dim b As New ToolStripButton(p.Text) With {.Checked = p Is selected}
                AddHandler b.Click, Sub() RaiseEvent PageClicked(p)
                Items.Add(b)
            Next
        End Sub

    End Class

End Namespace
