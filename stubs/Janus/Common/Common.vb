' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' Janus.Windows.Common: the visual-style components (looks only, accepted and ignored), and the
' lookup of a bound object's member by name, as the program spells it in any case.
Imports System.Windows.Forms

Namespace Janus.Windows.Common

    Public Enum VisualStyle
        Office2003
        Office2007
        Office2010
        Office2010Beta1Black
        OfficeSilver2007
    End Enum

    Public Class JanusColorScheme
        Public Property HighlightTextColor As Color
        Public Property InfoColor As Color
        Public Property Name As String
        Public Property Office2007CustomColor As Color
        Public Property VisualStyle As VisualStyle
    End Class

    Public Class VisualStyleManager
        Inherits Component

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property ColorSchemes As New List(Of JanusColorScheme)
        Public Property DefaultColorScheme As String

        Public Sub AddControl(control As Control, includeChildren As Boolean)
        End Sub
    End Class

    Friend Module BoundMember

        Private Function Find(item As Object, name As String) As PropertyDescriptor
            If item Is Nothing OrElse String.IsNullOrEmpty(name) Then Return Nothing
            Return TypeDescriptor.GetProperties(item).Find(name, True)
        End Function

        Public Function GetValue(item As Object, name As String) As Object
            Dim p = Find(item, name)
            If p Is Nothing Then Return Nothing
            Dim v = p.GetValue(item)
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Function

        Public Sub SetValue(item As Object, name As String, value As Object)
            Dim p = Find(item, name)
            If p IsNot Nothing Then p.SetValue(item, If(value Is Nothing AndAlso TypeOf item Is DataRowView, DBNull.Value, value))
        End Sub

    End Module

End Namespace
