Imports System.Windows.Forms

Public Class CustomBrowser
    Inherits WebBrowser

    Private Sub DocCompleted() Handles Me.DocumentCompleted
        ' Tag must hold the TabPage whose caption mirrors this page's title.
        Dim parentTab As TabPage = Me.Tag
        ' A 15-character title shows as its first nine characters plus "...", 12 in all.
        If Me.DocumentTitle.Length > 10 Then
            parentTab.Text = Me.DocumentTitle.Substring(0, 9) & "..."
        Else
            parentTab.Text = Me.DocumentTitle
        End If
        Me.ScriptErrorsSuppressed = True
    End Sub
End Class
