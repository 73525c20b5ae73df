Imports System.Windows.Forms

''' <summary>
''' Runs a piece of the program that opens modal windows (dialogs, message boxes) and answers each one
''' as it opens: a Windows Forms timer on the test's thread ticks inside the dialog's own message loop.
''' </summary>
Friend Module Finestre
    Friend Sub ConRisposte(ByVal azione As Action, ByVal rispondi As Action(Of Form))
        Dim viste As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Visible AndAlso Not viste.Contains(f) Then
                                       viste.Add(f)
                                       rispondi(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            azione()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Clicks the button of the window whose text is testo.</summary>
    Friend Sub Premi(ByVal f As Form, ByVal testo As String)
        Dim b = Trova(Of Button)(f).First(Function(c) c.Text.Replace("&", "") = testo)
        b.PerformClick()
    End Sub

    ''' <summary>Clicks a ribbon tab or command, or a menu item, by its text, as the user does.</summary>
    Friend Sub Clicca(ByVal radice As Control, ByVal testo As String)
        For Each s As ToolStrip In Trova(Of ToolStrip)(radice)
            ' Commands a narrow window moves to the overflow still count; the ribbon's application
            ' menu (Menu) holds its commands in a drop-down.
            Dim voci = s.Items.Cast(Of ToolStripItem).Where(Function(i) i.Available).ToList()
            voci.AddRange(voci.OfType(Of ToolStripDropDownItem).SelectMany(Function(d) d.DropDownItems.Cast(Of ToolStripItem)).Where(Function(i) i.Available))
            For Each i As ToolStripItem In voci
                If i.Text = testo Then
                    i.PerformClick()
                    Application.DoEvents()
                    Return
                End If
            Next
        Next
        Throw New ArgumentException("Nessun comando " & testo)
    End Sub

    Friend Function Trova(Of T As Control)(ByVal radice As Control) As IEnumerable(Of T)
        Dim tutti As New List(Of T)
        For Each c As Control In radice.Controls
            If TypeOf c Is T Then tutti.Add(DirectCast(c, T))
            tutti.AddRange(Trova(Of T)(c))
        Next
        Return tutti
    End Function
End Module
