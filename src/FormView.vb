''' <summary>
''' Remembers this window's size between openings: the load handler restores the height and width
''' saved on FormMain, and the closing handler saves them back.
''' </summary>
Public Class FormView

    Private Sub FormView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The saved size is used only when both values exceed 100, so zero or tiny values keep the
        ' designer size.
        If FormMain.ViewH > 100 And FormMain.ViewW > 100 Then
            Me.Height = FormMain.ViewH
            Me.Width = FormMain.ViewW
        End If
    End Sub

    Private Sub FormView_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        FormMain.ViewH = Me.Height
        FormMain.ViewW = Me.Width
    End Sub
End Class
