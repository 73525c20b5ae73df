' Loads a view class by name from an assembly on disk and shows it as the only content of a
' docking panel container. The constructor loads the assembly once. Each LoadObjectView call first
' runs UnloadObjectView to dispose whatever the container holds, then docks the new view and
' raises LoadedObjectView.
Imports Janus.Windows.UI.Dock
Imports System.Windows.Forms

Public Class CurrentView

    Private myAssembly As Reflection.Assembly
    Private myAssemblyName As String
    Private myCurrentType As Type
    Private myContainer As UIPanelInnerContainer
    Public myView As viewBase
    Public myVisualStyle As Janus.Windows.Common.VisualStyleManager

    Public Event LoadedObjectView(ByVal currObjView As String)
    Public Event UnloadedObjectView()

    Public Sub New(ByRef myContainer As UIPanelInnerContainer, ByVal myAssemblyName As String, ByRef vs As Janus.Windows.Common.VisualStyleManager)
        Try
            Me.myContainer = myContainer
            Me.myVisualStyle = vs
            Me.myAssemblyName = myAssemblyName
            ' LoadFrom takes a file path, and any load failure surfaces from the constructor as
            ' the wrapped exception below.
            Me.myAssembly = System.Reflection.Assembly.LoadFrom(myAssemblyName)
        Catch ex As Exception
            Throw New System.Exception("Errore nella visualizzazione della view.", ex)
        End Try
    End Sub

    Public Sub UnloadObjectView()
        CancellaControlli()
        If Not (myView Is Nothing) Then
            myView = Nothing
            GC.Collect()
        End If
        RaiseEvent UnloadedObjectView()
    End Sub

    Public Function LoadObjectView(ByVal currObjView As String) As Boolean
        Try
            Cursor.Current = Cursors.WaitCursor
            UnloadObjectView()
            ' GetType needs the namespace-qualified type name and returns Nothing, rather than
            ' throwing, when the type is absent, hence the explicit check.
            myCurrentType = myAssembly.GetType(currObjView)
            If myCurrentType Is Nothing Then
                Throw New Exception("Non riesco a caricare l'oggetto " & currObjView)
            End If
            myView = Nothing
            Me.myContainer.Visible = False
            ' CreateInstance needs a public parameterless constructor, and the cast fails unless
            ' the type derives from viewBase. The container stays hidden until the view is added
            ' and docked.
            myView = CType(System.Activator.CreateInstance(myCurrentType), viewBase)
            With Me.myContainer
                .Controls.Add(myView)
                myView.Dock = System.Windows.Forms.DockStyle.Fill
            End With
            Application.DoEvents()
            Me.myContainer.Visible = True
            Application.DoEvents()
            Cursor.Current = Cursors.Default

            RaiseEvent LoadedObjectView(currObjView)
            Return True
        Catch ex As Exception
            currObjView = Nothing
            Throw New System.Exception("LoadObjectView", ex)
        End Try
    End Function

    Private Sub CancellaControlli()
        'cancello altre istanze di controlli
        For i As Integer = Me.myContainer.Controls.Count - 1 To 0 Step -1
            Me.myContainer.Controls(i).Dispose()
            Application.DoEvents()
        Next
    End Sub

End Class
