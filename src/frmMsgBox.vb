' Shows a modal message dialog with either one OK button or a yes/no pair, and returns whether the
' user confirmed. MostraMessaggio builds the form, chooses which buttons are visible, shows it
' modally and then reads ret. The click handlers set ret and close the form. The Shown handler
' gives focus to the default button.
Imports System.Windows.Forms
Imports Janus.Windows.UI


Public Class frmMsgBox
    ''' <summary>
    ''' Stays False if the window is closed without a button, so closing it counts as no.
    ''' </summary>
    Dim ret As Boolean
    Public defaultButton As defaultposition
    Public tipo As tipoFinestra
    Public Enum tipoFinestra
        Ok
        SiNo
    End Enum
    Public Enum defaultposition
        Si
        No
    End Enum
    Public Shared Function MostraMessaggio(ByVal msg As String, Optional ByVal tipo As tipoFinestra = tipoFinestra.Ok, Optional ByVal defaultButton As defaultposition = defaultposition.Si) As Boolean


        Dim f As New frmMsgBox
        f.defaultButton = defaultButton
        f.tipo = tipo
        f.ret = False
        f.lblMsg.Text = msg
        If tipo = tipoFinestra.Ok Then
            f.btnNo.Visible = False
            f.btnSi.Visible = False
            f.btnOK.Visible = True
        Else
            f.btnNo.Visible = True
            f.btnSi.Visible = True
            f.btnOK.Visible = False
        End If
        f.CenterToParent()
        Try
            ' ShowDialog blocks until a handler calls Close. The Finally block disposes the form
            ' after ret has been read, even on an exception.
            f.ShowDialog()
            Return f.ret
        Finally
            f.Dispose()
        End Try
    End Function

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ret = True
        Me.Close()
    End Sub

    Private Sub btnSi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSi.Click
        ret = True
        Me.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        ret = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Focus is set here because controls cannot take focus before the form is visible.
    ''' defaultButton only matters for the yes/no layout.
    ''' </summary>
    Private Sub frmMsgBox_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If tipo = tipoFinestra.Ok Then
            btnOK.Focus()
        Else
            If defaultButton = defaultposition.No Then
                btnNo.Focus()
            Else
                btnSi.Focus()
            End If
        End If
    End Sub
End Class
