' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' Janus.Windows.UI.CommandBars: command bars as plain tool strips. A bar's command stands for the
' manager's command with the same Key; a click raises the manager's CommandClick with that command.
Imports System.Collections.ObjectModel
Imports System.Windows.Forms
Imports Janus.Windows.UI

Namespace Janus.Windows.UI.CommandBars

    Public Enum CommandType
        Separator = 1
    End Enum

    Public Class CommandEventArgs
        Inherits EventArgs
        Public Sub New(command As UICommand)
            Me.Command = command
        End Sub
        Public ReadOnly Property Command As UICommand
    End Class

    Public Class UICommand
        Private mEnabled As InheritableBoolean = InheritableBoolean.True
        Private mVisible As InheritableBoolean = InheritableBoolean.True
        Friend Owner As Object
        Friend Item As ToolStripItem

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public Property Key As String
        Public Property Name As String
        Public Property Text As String
        Public Property CommandType As CommandType

        Public Property Enabled As InheritableBoolean
            Get
                Return mEnabled
            End Get
            Set(value As InheritableBoolean)
                mEnabled = value
                Changed()
            End Set
        End Property

        Public Property Visible As InheritableBoolean
            Get
                Return mVisible
            End Get
            Set(value As InheritableBoolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If TypeOf Owner Is UICommandManager Then
                DirectCast(Owner, UICommandManager).ApplyState()
            ElseIf TypeOf Owner Is UICommandBar Then
                DirectCast(Owner, UICommandBar).ApplyState()
            End If
        End Sub
    End Class

    Public Class UICommandCollection
        Inherits Collection(Of UICommand)

        Private ReadOnly mOwner As Object

        Friend Sub New(owner As Object)
            mOwner = owner
        End Sub

        Public Sub AddRange(commands As UICommand())
            For Each c In commands
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As UICommand)
            item.Owner = mOwner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class UICommandManager
        Inherits Component
        Implements ISupportInitialize

        Public Event CommandClick As EventHandler(Of CommandEventArgs)

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
            Commands = New UICommandCollection(Me)
        End Sub

        Public ReadOnly Property Commands As UICommandCollection
        Public ReadOnly Property CommandBars As New List(Of UICommandBar)
        Public ReadOnly Property EditContextMenu As New EditMenu
        Public Property ContainerControl As ContainerControl
        Public Property Id As Guid
        Public Property TopRebar As UIRebar
        Public Property BottomRebar As UIRebar
        Public Property LeftRebar As UIRebar
        Public Property RightRebar As UIRebar
        Public Property VisualStyleManager As Janus.Windows.Common.VisualStyleManager

        Public Class EditMenu
            ''' <summary>
            ''' Does nothing in this stub, so the control keeps its standard edit menu, unlike
            ''' Janus, which gives it the Janus edit context menu.
            ''' </summary>
            Public Sub SetUseJanusEditMenu(control As Control, value As Boolean)
            End Sub
        End Class

        Friend Function Master(command As UICommand) As UICommand
            Return If(Commands.FirstOrDefault(Function(c) c.Key = command.Key), command)
        End Function

        Friend Sub OnCommandClick(command As UICommand)
            RaiseEvent CommandClick(Me, New CommandEventArgs(Master(command)))
        End Sub

        Friend Sub ApplyState()
            For Each bar In CommandBars
                bar.ApplyState()
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UICommandBar
        Inherits ToolStrip
        Implements ISupportInitialize

        Public Sub New()
            MyBase.New()
            Commands = New UICommandCollection(Me)
            GripStyle = ToolStripGripStyle.Hidden
        End Sub

        Public ReadOnly Property Commands As UICommandCollection
        Public Property CommandManager As UICommandManager
        Public Property Key As String
        Public Property RowIndex As Integer

        Friend Sub ApplyState()
            For Each c In Commands
                If c.Item Is Nothing Then Continue For
                Dim m = If(CommandManager Is Nothing, c, CommandManager.Master(c))
                c.Item.Enabled = c.Enabled = InheritableBoolean.True AndAlso m.Enabled = InheritableBoolean.True
                c.Item.Available = c.Visible = InheritableBoolean.True AndAlso m.Visible = InheritableBoolean.True
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Items.Clear()
            For Each c In Commands
                Dim cmd = c
                If c.CommandType = CommandType.Separator Then
                    c.Item = New ToolStripSeparator()
                Else
                    Dim m = If(CommandManager Is Nothing, c, CommandManager.Master(c))
                    c.Item = New ToolStripButton(If(c.Text, If(m.Text, c.Key)))
                    AddHandler c.Item.Click, Sub() If CommandManager IsNot Nothing Then CommandManager.OnCommandClick(cmd)
                End If
                Items.Add(c.Item)
            Next
            ApplyState()
        End Sub
    End Class

    Public Class UIRebar
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>
        ''' The bars listed here are never added to the panel or arranged in rows in this stub,
        ''' unlike a Janus rebar, which docks and lays out its command bars.
        ''' </summary>
        Public ReadOnly Property CommandBars As New List(Of UICommandBar)
        Public Property CommandManager As UICommandManager

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
