' Forwards a click on the ribbon to whichever ribbon command currently has focus.
Imports System.Data.SqlClient
Imports System.Transactions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form



    Private Sub Ribbon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ribbon1.Click
        ' Clicks with no focused command are ignored.
        If Not Ribbon1.FocusedCommand Is Nothing Then
            Ribbon1.FocusedCommand.InvokeOnClick()
        End If
    End Sub

End Class
