' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' Janus.Windows.UI.Tab: a tab control made of a strip of page buttons over the selected page.
' Pages are found by Key; the strip can be hidden and pages switched from code.
Imports System.Windows.Forms
Imports Janus.Windows.UI

Namespace Janus.Windows.UI.Tab

    Public Enum TabStripAlignment
        Bottom
    End Enum

    Public Enum TabVisualStyle
        Office2003
        Office2007
        Office2010
    End Enum

    Public Class TabEventArgs
        Inherits EventArgs
        Public Sub New(page As UITabPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As UITabPage
    End Class

    Public Class UITabPage
        Inherits Panel

        Private mTabVisible As Boolean = True

        Public Property Key As String
        Public ReadOnly Property StateStyles As New UIStateStyles

        Public Property TabVisible As Boolean
            Get
                Return mTabVisible
            End Get
            Set(value As Boolean)
                mTabVisible = value
                If TypeOf Parent Is UITab Then DirectCast(Parent, UITab).UpdateView()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If TypeOf Parent Is UITab Then DirectCast(Parent, UITab).UpdateView()
        End Sub
    End Class

    Public Class UITabPageCollection
        Implements IEnumerable(Of UITabPage)

        Private ReadOnly mOwner As UITab
        Private ReadOnly mPages As New List(Of UITabPage)

        Friend Sub New(owner As UITab)
            mOwner = owner
        End Sub

        Public Sub AddRange(pages As UITabPage())
            For Each p In pages
                mPages.Add(p)
                mOwner.Controls.Add(p)
            Next
            mOwner.UpdateView()
        End Sub

        Default Public ReadOnly Property Item(key As String) As UITabPage
            Get
                Return mPages.FirstOrDefault(Function(p) p.Key = key)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UITabPage) Implements IEnumerable(Of UITabPage).GetEnumerator
            Return mPages.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mPages.GetEnumerator()
        End Function
    End Class

    Public Class UITab
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mStrip As New PageStrip
        Private mSelected As UITabPage
        Private mShowTabs As Boolean = True
        Private mInit As Boolean

        Public Event SelectedTabChanged As EventHandler(Of TabEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            TabPages = New UITabPageCollection(Me)
            Controls.Add(mStrip)
            AddHandler mStrip.PageClicked, Sub(p) SelectedTab = DirectCast(p, UITabPage)
        End Sub

        Public ReadOnly Property TabPages As UITabPageCollection
        ''' <summary>
        ''' The format and state styles and VisualStyle are only held and never applied to the strip
        ''' or the pages, unlike Janus, which paints with them.
        ''' </summary>
        Public ReadOnly Property PanelFormatStyle As New UIFormatStyle
        Public ReadOnly Property TabsStateStyles As New UIStateStyles
        Public ReadOnly Property TabStripFormatStyle As New UIFormatStyle
        ''' <summary>
        ''' TabStripAlignment is only held: the strip is always laid out at the top in this stub,
        ''' unlike Janus, which places it at the bottom for Bottom.
        ''' </summary>
        Public Property TabStripAlignment As TabStripAlignment
        Public Property VisualStyle As TabVisualStyle
        Public Property VisualStyleManager As Janus.Windows.Common.VisualStyleManager

        Public Property ShowTabs As Boolean
            Get
                Return mShowTabs
            End Get
            Set(value As Boolean)
                mShowTabs = value
                UpdateView()
            End Set
        End Property

        Public Property SelectedTab As UITabPage
            Get
                Return mSelected
            End Get
            Set(value As UITabPage)
                If value Is mSelected Then Return
                mSelected = value
                UpdateView()
                If Not mInit AndAlso value IsNot Nothing Then RaiseEvent SelectedTabChanged(Me, New TabEventArgs(value))
            End Set
        End Property

        Friend Sub UpdateView()
            If mSelected Is Nothing Then mSelected = TabPages.FirstOrDefault()
            mStrip.Visible = mShowTabs
            If mShowTabs Then mStrip.ShowPages(TabPages.Where(Function(p) p.TabVisible), SelectedTab)
            For Each p In TabPages
                p.Visible = p Is SelectedTab
            Next
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim r = DisplayRectangle
            Dim h = If(mShowTabs, mStrip.PreferredSize.Height, 0)
            mStrip.SetBounds(r.Left, r.Top, r.Width, h)
            If SelectedTab IsNot Nothing Then SelectedTab.SetBounds(r.Left, r.Top + h, r.Width, Math.Max(0, r.Height - h))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            UpdateView()
        End Sub
    End Class

End Namespace
