' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' Janus.Windows.UI.Dock: docked panels on plain panels. The manager places top-level panels by
' Id (dock style, size); groups show their panels as tabs or stack them as tiles.
Imports System.Collections.ObjectModel
Imports System.Windows.Forms
Imports Janus.Windows.UI

Namespace Janus.Windows.UI.Dock

    Public Enum ActiveCaptionMode
        ActiveCaption
        Custom
        Never
        Selected
        WhenGroupSelected
    End Enum

    Public Enum CaptionDoubleClickAction
        None
        AlternateDock
        Maximize
        MaximizeFloatingPanel
        MaximizeWindow
        Redock
        SwitchAutoHide
    End Enum

    Public Enum PanelCaptionDisplayMode
        TextOnly
    End Enum

    Public Enum PanelCaptionStyle
        Dark
        Dialog
        Dotted
        Flat
        Integrated
        Light
        None
        NotHighlighted
        Panel
    End Enum

    Public Enum PanelDockStyle
        Fill
        Top
        Bottom
        Left
    End Enum

    Public Enum PanelGroupStyle
        [Default]
        HorizontalTiles
        Office
        Standard
        Tab
        Tabbed
        TabGroup
    End Enum

    Public Enum PanelInnerAreaStyle
        [Default]
        ClientArea
        ContainerPanel
        Control
        ControlArea
        ControlClientArea
        ControlContainer
        Dialog
        Flat
        GroupBoxStyle
        SinglePanel
        Standard
        ToolbarStyle
        UseControlStyle
        UseFormatStyle
        UseFormBorder
        UseInnerControlBackColor
        UseTabForeColor
        UseTabForm
        VisualStyleManager
        Window
    End Enum

    Public Enum PanelVisualStyle
        Office2003
        Office2007
        Office2010
        VisualStudio2005
    End Enum

    Public Enum TabAlignment
        Top
        Bottom
    End Enum

    Public Class PanelActionEventArgs
        Inherits EventArgs
        Public Sub New(panel As UIPanelBase)
            Me.Panel = panel
        End Sub
        Public ReadOnly Property Panel As UIPanelBase
    End Class

    Public Class UIPanelSettings
        Public Property ActiveCaptionMode As ActiveCaptionMode
        Public Property AutoHideButtonVisible As Boolean
        Public Property BorderCaption As Boolean
        Public Property BorderPanel As Boolean
        Public Property CaptionDoubleClickAction As CaptionDoubleClickAction
        Public ReadOnly Property CaptionFormatStyle As New UIFormatStyle
        Public Property CaptionStyle As PanelCaptionStyle
        Public Property CaptionVisible As Boolean = True
        Public Property CloseButtonVisible As Boolean
        Public Property InnerAreaStyle As PanelInnerAreaStyle
        Public ReadOnly Property TabStateStyles As New UIStateStyles
    End Class

    ' Panels of a group become its child controls; the manager's own list only records them.
    Public Class UIPanelCollection
        Inherits Collection(Of UIPanelBase)

        Private ReadOnly mOwner As UIPanelGroup

        Friend Sub New(owner As UIPanelGroup)
            mOwner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As UIPanelBase)
            MyBase.InsertItem(index, item)
            If mOwner IsNot Nothing Then
                mOwner.Controls.Add(item)
                mOwner.UpdateView()
            End If
        End Sub
    End Class

    Public MustInherit Class UIPanelBase
        Inherits Panel
        Implements ISupportInitialize

        Friend Manager As UIPanelManager
        Friend TileSize As Integer = -1
        Friend FixedHeight As Integer = -1
        Private mClosed As Boolean

        Public Property Id As Guid
        Public Property CaptionVisible As InheritableBoolean = InheritableBoolean.True
        Public Property AllowResize As InheritableBoolean
        Public Property AutoHideButtonVisible As InheritableBoolean
        Public Property CloseButtonVisible As InheritableBoolean

        Friend ReadOnly Property Group As UIPanelGroup
            Get
                Return TryCast(Parent, UIPanelGroup)
            End Get
        End Property

        ' A height set from code holds inside a tiled group; the other tiles share the rest.
        Public Shadows Property Height As Integer
            Get
                Return MyBase.Height
            End Get
            Set(value As Integer)
                MyBase.Height = value
                FixedHeight = value
                If Group IsNot Nothing Then Group.PerformLayout()
            End Set
        End Property

        Public Property Closed As Boolean
            Get
                Return mClosed
            End Get
            Set(value As Boolean)
                mClosed = value
                If Group IsNot Nothing Then Group.UpdateView() Else Visible = Not value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Group IsNot Nothing Then Group.UpdateView()
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UIPanelInnerContainer
        Inherits Panel
    End Class

    Public Class UIPanel
        Inherits UIPanelBase

        Private mInner As UIPanelInnerContainer

        Public Property AutoHide As Boolean
        Public Property CaptionDisplayMode As PanelCaptionDisplayMode
        Public Property CaptionDoubleClickAction As CaptionDoubleClickAction
        Public ReadOnly Property CaptionFormatStyle As New UIFormatStyle
        Public Property InnerAreaStyle As PanelInnerAreaStyle
        Public ReadOnly Property TabStateStyles As New UIStateStyles

        Public Property InnerContainer As UIPanelInnerContainer
            Get
                Return mInner
            End Get
            Set(value As UIPanelInnerContainer)
                If mInner IsNot Nothing Then Controls.Remove(mInner)
                mInner = value
                If value IsNot Nothing Then
                    value.Dock = DockStyle.Fill
                    Controls.Add(value)
                End If
            End Set
        End Property
    End Class

    Public Class UIPanelGroup
        Inherits UIPanelBase

        Private ReadOnly mStrip As New PageStrip
        Private mSelected As UIPanelBase
        Private mStyle As PanelGroupStyle
        Private mInit As Boolean

        Public Event SelectedPanelChanged As EventHandler(Of PanelActionEventArgs)

        Public Sub New()
            Panels = New UIPanelCollection(Me)
            mStrip.Visible = False
            Controls.Add(mStrip)
            AddHandler mStrip.PageClicked, Sub(p) SelectPanel(DirectCast(p, UIPanelBase), True)
        End Sub

        Public ReadOnly Property Panels As UIPanelCollection
        Public Property AllowPanelDrag As InheritableBoolean
        Public Property AllowPanelDrop As InheritableBoolean
        Public Property SplitterSize As Integer
        Public Property StaticGroup As Boolean
        Public Property TabAlignment As TabAlignment

        Public Property GroupStyle As PanelGroupStyle
            Get
                Return mStyle
            End Get
            Set(value As PanelGroupStyle)
                mStyle = value
                UpdateView()
            End Set
        End Property

        Private ReadOnly Property Tabbed As Boolean
            Get
                Return mStyle = PanelGroupStyle.Tab OrElse mStyle = PanelGroupStyle.Tabbed OrElse mStyle = PanelGroupStyle.TabGroup
            End Get
        End Property

        Public Property SelectedPanel As UIPanelBase
            Get
                Return mSelected
            End Get
            Set(value As UIPanelBase)
                SelectPanel(value, False)
            End Set
        End Property

        ''' <summary>Activating the panel already selected raises SelectedPanelChanged again (viewStatistica loads its first tab so).</summary>
        Public Sub SelectPanel(panel As UIPanelBase, activate As Boolean)
            If panel Is mSelected AndAlso Not activate Then Return
            mSelected = panel
            UpdateView()
            If mInit OrElse panel Is Nothing Then Return
            Dim e As New PanelActionEventArgs(panel)
            RaiseEvent SelectedPanelChanged(Me, e)
            If Manager IsNot Nothing Then Manager.OnPanelActivated(e)
        End Sub

        Public Overrides Sub BeginInit()
            mInit = True
        End Sub

        Public Overrides Sub EndInit()
            mInit = False
            UpdateView()
        End Sub

        Friend Sub UpdateView()
            If mSelected Is Nothing AndAlso Panels.Count > 0 Then mSelected = Panels(0)
            Dim open = Panels.Where(Function(p) Not p.Closed).ToList()
            mStrip.Visible = Tabbed
            If Tabbed Then mStrip.ShowPages(open, SelectedPanel)
            For Each p In Panels
                p.Visible = Not p.Closed AndAlso (Not Tabbed OrElse p Is SelectedPanel)
            Next
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim r = DisplayRectangle
            Dim open = Panels.Where(Function(p) Not p.Closed).ToList()
            If Tabbed Then
                Dim h = mStrip.PreferredSize.Height
                mStrip.SetBounds(r.Left, r.Top, r.Width, h)
                If SelectedPanel IsNot Nothing Then SelectedPanel.SetBounds(r.Left, r.Top + h, r.Width, Math.Max(0, r.Height - h))
                Return
            End If
            ' Tiles stack from top to bottom; sizes are shares of the height unless fixed from code.
            Dim fixedSum = open.Where(Function(p) p.FixedHeight >= 0).Sum(Function(p) p.FixedHeight)
            Dim weights = open.Where(Function(p) p.FixedHeight < 0).Sum(Function(p) Math.Max(p.TileSize, 1))
            Dim rest = Math.Max(0, r.Height - fixedSum)
            Dim y = r.Top
            For i = 0 To open.Count - 1
                Dim p = open(i)
                Dim h = If(p.FixedHeight >= 0, p.FixedHeight, CInt(rest * Math.Max(p.TileSize, 1) / weights))
                If i = open.Count - 1 Then h = Math.Max(0, r.Bottom - y)
                p.SetBounds(r.Left, y, r.Width, h)
                y += h
            Next
        End Sub
    End Class

    Public Class UIPanelManager
        Inherits Component
        Implements ISupportInitialize

        Private Class DockInfo
            Public Id, ParentId As Guid
            Public Dock As PanelDockStyle
            Public Size As Size
            Public TileSize As Integer
            Public Style As PanelGroupStyle?
        End Class

        Private ReadOnly mInfos As New List(Of DockInfo)

        Public Event PanelActivated As EventHandler(Of PanelActionEventArgs)

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Panels As New UIPanelCollection(Nothing)
        Public Property ContainerControl As ContainerControl
        Public ReadOnly Property DefaultPanelSettings As New UIPanelSettings
        Public ReadOnly Property TabStripFormatStyle As New UIFormatStyle
        Public Property AllowAutoHideAnimation As Boolean
        Public Property AllowPanelDrag As Boolean
        Public Property AllowPanelDrop As Boolean
        Public Property AllowPanelResize As Boolean
        Public Property SplitterSize As Integer
        Public Property TabbedMdi As Boolean
        Public Property VisualStyle As PanelVisualStyle
        Public Property VisualStyleManager As Janus.Windows.Common.VisualStyleManager

        Friend Sub OnPanelActivated(e As PanelActionEventArgs)
            RaiseEvent PanelActivated(Me, e)
        End Sub

        Public Sub BeginPanelInfo()
            mInfos.Clear()
        End Sub

        Public Sub AddDockPanelInfo(id As Guid, dock As PanelDockStyle, size As Size, visible As Boolean)
            mInfos.Add(New DockInfo With {.Id = id, .Dock = dock, .Size = size})
        End Sub

        Public Sub AddDockPanelInfo(id As Guid, parentId As Guid, size As Integer, visible As Boolean)
            mInfos.Add(New DockInfo With {.Id = id, .ParentId = parentId, .TileSize = size})
        End Sub

        Public Sub AddDockPanelInfo(id As Guid, style As PanelGroupStyle, dock As PanelDockStyle, visible As Boolean, size As Size, selected As Boolean)
            mInfos.Add(New DockInfo With {.Id = id, .Style = style, .Dock = dock, .Size = size})
        End Sub

        Public Sub AddDockPanelInfo(id As Guid, parentId As Guid, style As PanelGroupStyle, visible As Boolean, size As Integer, selected As Boolean)
            mInfos.Add(New DockInfo With {.Id = id, .ParentId = parentId, .Style = style, .TileSize = size})
        End Sub

        Public Sub AddFloatingPanelInfo(id As Guid, location As Point, size As Size, visible As Boolean)
        End Sub

        Public Sub AddFloatingPanelInfo(id As Guid, style As PanelGroupStyle, visible As Boolean, location As Point, size As Size, selected As Boolean)
        End Sub

        Public Sub EndPanelInfo()
            Dim byId As New Dictionary(Of Guid, UIPanelBase)
            Collect(Panels, byId)
            For Each info In mInfos
                Dim p As UIPanelBase = Nothing
                If Not byId.TryGetValue(info.Id, p) Then Continue For
                If info.Style.HasValue AndAlso TypeOf p Is UIPanelGroup Then DirectCast(p, UIPanelGroup).GroupStyle = info.Style.Value
                If info.ParentId = Guid.Empty Then
                    p.Size = info.Size
                    p.Dock = DirectCast([Enum].Parse(GetType(DockStyle), info.Dock.ToString()), DockStyle)
                Else
                    p.TileSize = info.TileSize
                End If
            Next
        End Sub

        Private Sub Collect(list As IEnumerable(Of UIPanelBase), byId As Dictionary(Of Guid, UIPanelBase))
            For Each p In list
                p.Manager = Me
                byId(p.Id) = p
                If TypeOf p Is UIPanelGroup Then Collect(DirectCast(p, UIPanelGroup).Panels, byId)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' By now the designer has added its panels to the container: add the ones it left out and
        ' bring the filling panels to the front so that WinForms docks them last.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If ContainerControl Is Nothing Then Return
            For Each p In Panels
                If p.Parent Is Nothing Then ContainerControl.Controls.Add(p)
            Next
            For Each p In Panels
                If p.Dock = DockStyle.Fill Then p.BringToFront()
            Next
        End Sub
    End Class

End Namespace
