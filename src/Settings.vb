Imports System.IO

Public Class Settings

    ' Form1's tick reads the lists through the default instance, which comes back new after the window
    ' is closed, so the saved homepage and lists are read whenever the window is made.
    Public Sub New()
        InitializeComponent()
        TextBox1.Text = My.Computer.FileSystem.ReadAllText("C:\Program Files\Fast Web X2\Homepage.fw")
        lbBlocked.Items.AddRange(File.ReadAllLines("C:\Program Files\Fast Web X2\Blocked.fw"))
        lbPhishing.Items.AddRange(File.ReadAllLines("C:\Program Files\Fast Web X2\Phishing.fw"))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        File.WriteAllText("C:\Program Files\Fast Web X2\Homepage.fw", TextBox1.Text)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Form1.searchprovider.Text = ComboBox1.SelectedItem
        Form1.ComboBox2.Text = ComboBox1.SelectedItem + " Search"
    End Sub

    ' TextBox3 says "Yes" once the blocker password was given in LoginForm1, which is shown
    ' until then (as the tick shows it, so that its restarts end the program under Mono too).
    Private Function Unlocked() As Boolean
        If (TextBox3.Text <> "Yes") Then
            LoginForm1.Show()
        End If
        Return TextBox3.Text = "Yes"
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Unlocked() Then
            lbBlocked.Items.Add(TextBox2.Text)
            File.WriteAllLines("C:\Program Files\Fast Web X2\Blocked.fw", lbBlocked.Items.Cast(Of String))
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Unlocked() Then
            lbBlocked.Items.Remove(lbBlocked.SelectedItem)
            File.WriteAllLines("C:\Program Files\Fast Web X2\Blocked.fw", lbBlocked.Items.Cast(Of String))
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        lbPhishing.Items.Add(TextBox2.Text)
        File.WriteAllLines("C:\Program Files\Fast Web X2\Phishing.fw", lbPhishing.Items.Cast(Of String))
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        lbPhishing.Items.Remove(lbPhishing.SelectedItem)
        File.WriteAllLines("C:\Program Files\Fast Web X2\Phishing.fw", lbPhishing.Items.Cast(Of String))
    End Sub
End Class
