' Part of the replacement for the Janus GridEX controls, written from the program's calls:
' GridEXExporter writes a grid as tab-separated text (UTF-8): the captions of the visible
' columns, then every row's cells as the grid shows them (after LoadingRow/FormattingRow),
' with each parent's child rows after it when IncludeChildTables is set.

Imports System.IO
Imports System.Text

Namespace Janus.Windows.GridEX.Export

    Public Class GridEXExporter
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property GridEX As Janus.Windows.GridEX.GridEX
        Public Property SheetName As String
        Public Property IncludeChildTables As Boolean

        ' Writes to the stream and leaves it open.
        Public Sub Export(stream As Stream)
            Using w As New StreamWriter(stream, New UTF8Encoding(True), 4096, True)
                WriteLine(w, GridEX.RootTable.VisibleColumns.Select(Function(c) c.Caption))
                For Each row In GridEX.GetDataRows()
                    WriteRow(w, row)
                Next
            End Using
        End Sub

        Private Sub WriteRow(w As StreamWriter, row As GridEXRow)
            GridEX.FormatRow(row)
            WriteLine(w, row.Table.VisibleColumns.Select(Function(c) row.Cells(c.Key).Text))
            If IncludeChildTables Then row.Children.ForEach(Sub(child) WriteRow(w, child))
        End Sub

        Private Shared Sub WriteLine(w As StreamWriter, cells As IEnumerable(Of String))
            w.Write(String.Join(vbTab, cells.Select(Function(t) t.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " "))))
            w.Write(vbCrLf)
        End Sub
    End Class

End Namespace
