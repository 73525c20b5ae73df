' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' Janus.Windows.Ribbon: a strip of tab buttons (with the control-box menu first) over a tool strip
' that shows the selected tab's groups and commands, and a status bar of commands.
Imports System.Windows.Forms

Namespace Janus.Windows.Ribbon

    ''' <summary>
    ''' Each enum here holds only the member the program uses; the Janus enums of these names have
    ''' more.
    ''' </summary>
    Public Enum CommandSizeStyle
        Large
    End Enum

    Public Enum CommandStyle
        TextImage
    End Enum

    Public Enum ControlBoxDoubleClickAction
        Maximize
    End Enum

    Public Class CommandEventArgs
        Inherits EventArgs
        Public Sub New(command As CommandBase)
            Me.Command = command
        End Sub
        Public ReadOnly Property Command As CommandBase
    End Class

    Public Class TabEventArgs
        Inherits EventArgs
        Public Sub New(tab As RibbonTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As RibbonTab
    End Class

    Public Class RibbonFormatStyle
        Public Property FontBold As Boolean
        Public Property FontItalic As Boolean
        Public Property FontUnderline As Boolean
    End Class

    Public Class SuperTipSettings
        Public Property ImageListProvider As Object
    End Class

    ''' <summary>
    ''' Nothing reads these settings or any SuperTipSettings, so no super tip is ever shown, whereas
    ''' the Janus component pops up super tips for commands and groups.
    ''' </summary>
    Public Class SuperTipComponent
        Public Property AutoPopDelay As Integer
        Public Property Font As Font
        Public Property ImageList As ImageList
    End Class

    Public Class RibbonControlBoxMenu
        Public ReadOnly Property LeftCommands As New List(Of CommandBase)
        Public ReadOnly Property SuperTipSettings As New SuperTipSettings
    End Class

    ' A command shows as one tool strip item, made the first time a ribbon or status bar shows it.
    Public MustInherit Class CommandBase
        Private mText As String
        Private mVisible As Boolean = True
        Private mEnabled As Boolean = True
        Private mItem As ToolStripItem
        Friend Owner As Ribbon

        Public Event Click As EventHandler

        Public Property Key As String
        Public Property Name As String
        Public Property Image As Image
        Public ReadOnly Property SuperTipSettings As New SuperTipSettings

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                If mItem IsNot Nothing Then mItem.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If mItem IsNot Nothing Then
                    mItem.Available = value
                    mItem.Owner?.PerformLayout()
                End If
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                If mItem IsNot Nothing Then mItem.Enabled = value
            End Set
        End Property

        Public Sub InvokeOnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend MustOverride Function NewItem(inMenu As Boolean) As ToolStripItem

        Friend Function Item(inMenu As Boolean) As ToolStripItem
            If mItem Is Nothing Then
                mItem = NewItem(inMenu)
                mItem.Text = mText
                mItem.Available = mVisible
                mItem.Enabled = mEnabled
                AddHandler mItem.Click, Sub() If Owner IsNot Nothing Then Owner.OnCommandClicked(Me)
            End If
            Return mItem
        End Function
    End Class

    Public Class ButtonCommand
        Inherits CommandBase

        Public Property Description As String
        Public ReadOnly Property DescriptionForegroundStyle As New RibbonFormatStyle
        Public ReadOnly Property ForegroundStyle As New RibbonFormatStyle
        Public Property Icon As Icon
        ''' <summary>
        ''' SizeStyle, Style, Icon, Description and the format styles are only stored, and Item
        ''' never copies Image, so each command shows as plain text, whereas Janus draws large
        ''' commands with their image and description.
        ''' </summary>
        Public Property SizeStyle As CommandSizeStyle
        Public Property Style As CommandStyle

        Friend Overrides Function NewItem(inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem()
            Return New ToolStripButton()
        End Function
    End Class

    Public Class LabelCommand
        Inherits CommandBase

        Friend Overrides Function NewItem(inMenu As Boolean) As ToolStripItem
            Return New ToolStripStatusLabel()
        End Function
    End Class

    Public Class RibbonGroup
        Friend ReadOnly Label As New ToolStripLabel With {.Font = New Font(Control.DefaultFont, FontStyle.Bold)}

        Public ReadOnly Property Commands As New List(Of CommandBase)
        Public ReadOnly Property DialogButtonSuperTipSettings As New SuperTipSettings
        Public ReadOnly Property ForegroundStyle As New RibbonFormatStyle
        Public ReadOnly Property SuperTipSettings As New SuperTipSettings
        Public Property AllowAddToQuickAccessBar As Boolean
        Public Property ImageKey As String
        Public Property Key As String
        Public Property MergeOrder As Integer
        Public Property Name As String

        Public Property Text As String
            Get
                Return Label.Text
            End Get
            Set(value As String)
                Label.Text = value
            End Set
        End Property
    End Class

    Public Class RibbonTab
        Friend ReadOnly Button As New ToolStripButton
        Friend Owner As Ribbon

        Public ReadOnly Property Groups As New List(Of RibbonGroup)
        Public ReadOnly Property ForegroundStyle As New RibbonFormatStyle
        Public Property Image As Image
        Public Property Key As String
        Public Property MergeOrder As Integer
        Public Property Name As String

        Public Sub New()
            AddHandler Button.Click, Sub() If Owner IsNot Nothing Then Owner.SelectTab(Me)
        End Sub

        Public Property Text As String
            Get
                Return Button.Text
            End Get
            Set(value As String)
                Button.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Button.Available
            End Get
            Set(value As Boolean)
                Button.Available = value
                Button.Owner?.PerformLayout()
                If Not value AndAlso Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me Then Owner.SelectFirstTab()
            End Set
        End Property
    End Class

    Public Class Ribbon
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mTabStrip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top}
        Private ReadOnly mBody As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Fill}
        Private ReadOnly mMenu As New ToolStripDropDownButton("Menu")
        Private mForm As Form
        Private mFocused As CommandBase
        Private mSelected As RibbonTab

        Public Event CommandClick As EventHandler(Of CommandEventArgs)
        Public Event SelectedTabChanged As EventHandler(Of TabEventArgs)

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(mBody)
            Controls.Add(mTabStrip)
        End Sub

        Public ReadOnly Property Tabs As New List(Of RibbonTab)
        Public ReadOnly Property ControlBoxMenu As New RibbonControlBoxMenu
        Public ReadOnly Property SuperTipComponent As New SuperTipComponent
        ''' <summary>
        ''' These settings are only stored: nothing here merges ribbons, draws glass or a customize
        ''' button, sizes tabs or shows tool tips as the Janus ribbon does.
        ''' </summary>
        Public Property AllowMerge As Boolean
        Public Property ControlBoxDoubleClickAction As ControlBoxDoubleClickAction
        Public Property EnableGlassEffect As Boolean
        Public Property ItemRows As Integer
        Public Property ShowCustomizeButton As Boolean
        Public Property ShowToolTips As Boolean
        Public Property TabMinWidth As Integer
        Public Property TabStripHeight As Integer
        Public Property TitleBarFont As Font

        Public ReadOnly Property FocusedCommand As CommandBase
            Get
                Return mFocused
            End Get
        End Property

        Friend ReadOnly Property SelectedTab As RibbonTab
            Get
                Return mSelected
            End Get
        End Property

        Friend Sub OnCommandClicked(command As CommandBase)
            mFocused = command
            RaiseEvent CommandClick(Me, New CommandEventArgs(command))
        End Sub

        ' The first tab is selected when the parent form loads, after the form's own Load handler.
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If mForm IsNot Nothing OrElse FindForm() Is Nothing Then Return
            mForm = FindForm()
            AddHandler mForm.Load, Sub() If SelectedTab Is Nothing AndAlso Not mForm.IsDisposed Then SelectFirstTab()
        End Sub

        Friend Sub SelectFirstTab()
            If mTabStrip.Items.Count = 0 Then Build()
            Dim first = Tabs.FirstOrDefault(Function(t) t.Visible)
            If first IsNot Nothing Then SelectTab(first)
        End Sub

        Private Sub Build()
            mTabStrip.Items.Clear()
            mMenu.DropDownItems.Clear()
            For Each c In ControlBoxMenu.LeftCommands
                c.Owner = Me
                mMenu.DropDownItems.Add(c.Item(True))
            Next
            If mMenu.DropDownItems.Count > 0 Then mTabStrip.Items.Add(mMenu)
            For Each t In Tabs
                t.Owner = Me
                mTabStrip.Items.Add(t.Button)
            Next
        End Sub

        Friend Sub SelectTab(tab As RibbonTab)
            If tab Is mSelected Then Return
            mSelected = tab
            mBody.SuspendLayout()
            mBody.Items.Clear()
            For Each g In tab.Groups
                If mBody.Items.Count > 0 Then mBody.Items.Add(New ToolStripSeparator())
                mBody.Items.Add(g.Label)
                For Each c In g.Commands
                    c.Owner = Me
                    mBody.Items.Add(c.Item(False))
                Next
            Next
            mBody.ResumeLayout()
            For Each t In Tabs
                t.Button.Checked = t Is tab
            Next
            RaiseEvent SelectedTabChanged(Me, New TabEventArgs(tab))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits StatusStrip

        Public ReadOnly Property LeftPanelCommands As New List(Of CommandBase)
        Public ReadOnly Property RightPanelCommands As New List(Of CommandBase)
        Public ReadOnly Property SuperTipComponent As New SuperTipComponent
        ''' <summary>
        ''' ImageSize and Office2007CustomColor are only stored; this status bar keeps the plain
        ''' StatusStrip look instead of the Janus Office colors.
        ''' </summary>
        Public Property ImageSize As Size
        Public Property Office2007CustomColor As Color
        Public Property ShowToolTips As Boolean
        Public Property UseCompatibleTextRendering As Boolean

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Items.Clear()
            For Each c In LeftPanelCommands
                Items.Add(c.Item(False))
            Next
            Items.Add(New ToolStripStatusLabel With {.Spring = True})
            For Each c In RightPanelCommands
                Items.Add(c.Item(False))
            Next
        End Sub
    End Class

    Public Class OfficeFormAdorner
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Form and Office2007CustomColor are only stored and nothing is drawn, whereas the Janus
        ''' adorner gives the form an Office-style frame.
        ''' </summary>
        Public Property Form As Form
        Public Property Office2007CustomColor As Color

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
