''' <summary>
''' Guards access with a password kept in two files: the password substituted character by
''' character, and the substitution table. With no password file the form runs in setup mode: it
''' builds the substituted text as the user types, then OK saves both files and restarts. Once the
''' files exist, Load decodes the stored password into TextBox2, and OK compares the typed text
''' against it and sets or clears flags on Settings and Form1. Button1 deletes both files after a
''' correct entry, so the next Load enters setup mode again.
''' </summary>
Public Class LoginForm1

    Dim TextLength As Integer = 0
    ''' <summary>
    ''' Maps each character code 0 to 255 to its random substitute. Chr(0) marks an unassigned code,
    ''' and every assigned substitute is distinct, which lets Load reverse the mapping by position.
    ''' </summary>
    Dim CodeKeyArray(0 To 255) As Char

    Private Sub UsernameTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UsernameTextBox.KeyDown
        ' Any backspace resets both the typed text and the substituted text, so the two cannot
        ' drift apart.
        If e.KeyValue = Keys.Back Then
            MsgBox("You cannot press backspace! All Fields will be Reset!", MsgBoxStyle.Exclamation)
            UsernameTextBox.Clear()
            TextBox1.Clear()
        Else
        End If
    End Sub

    Private Sub UsernameTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UsernameTextBox.KeyPress

        ' Typed input is substituted only during setup; at login the typed text is compared in
        ' plain form.
        If My.Computer.FileSystem.FileExists("C:\Windows\System32\fwlgp.dll") Then
            'do nothing
        Else

            If e.KeyChar = ControlChars.Back Then
                Try
                    ' Drops the last substituted character. On an empty TextBox1 the length
                    ' becomes -1, Left throws, and both boxes are cleared.
                    TextBox1.Text = Microsoft.VisualBasic.Left(TextBox1.Text, Len(TextBox1.Text) - 1)
                Catch ex As Exception
                    MsgBox("Please be careful in typing your password!", MsgBoxStyle.Information)
                    TextBox1.Clear()
                    UsernameTextBox.Clear()
                End Try
            Else

                ' Control and non-ASCII characters become a space, so only codes 32 to 126 reach
                ' Encrypt from here.
                If Asc(e.KeyChar) > 126 Or Asc(e.KeyChar) < 32 Then 'switch non-ascii symbols
                    e.KeyChar = " "c
                End If

                ' TextChanged then rebuilds TextBox1 from the whole text, using the same cached
                ' substitutes.
                TextBox1.Text += Encrypt(e.KeyChar)

            End If
        End If

    End Sub

    Private Function Encrypt(ByVal InChar As Char) As Char

        ' A code seen before reuses its stored substitute, so "aa" yields the same substitute
        ' twice.
        If CodeKeyArray(Asc(InChar)) = Nothing Then 'if there is no charkey
            Dim NewCharKey As Char
            Dim RandomByte(0) As Byte
            Using Generator As New System.Security.Cryptography.RNGCryptoServiceProvider
                ' Redraws until the byte's character appears nowhere in the table (InStr returns
                ' 0). Chr(0) is never chosen while any slot still holds Chr(0).
                Do
                    Generator.GetBytes(RandomByte)
                    NewCharKey = Chr(RandomByte(0))
                Loop Until InStr(CodeKeyArray, NewCharKey) = Nothing
            End Using
            CodeKeyArray(Asc(InChar)) = NewCharKey
            Return NewCharKey
        Else
            Return CodeKeyArray(Asc(InChar))
        End If

    End Function

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        If My.Computer.FileSystem.FileExists("C:\Windows\System32\fwlgp.dll") Then

            ' TextBox2 holds the password decoded in Load. A match marks success on Settings and
            ' Form1; a mismatch clears both flags.
            If TextBox2.Text = UsernameTextBox.Text Then
                Settings.TextBox3.Text = "Yes" 'Login Successful
                Form1.TextBox22.Text = "yes"
                UsernameTextBox.Clear()
                Me.Close()
            Else
                MsgBox("You have got the password wrong!", MsgBoxStyle.Exclamation)
                UsernameTextBox.Clear()
                Settings.TextBox3.Clear() '(Not Storing Password Anymore)
                Form1.TextBox22.Clear()
                Me.Close()
            End If

        Else
            MsgBox("The program will now Encrypt and save your Password", MsgBoxStyle.Exclamation)
            Try
                ' The table is written whole, unassigned slots included, so each substitute's
                ' position stays aligned with its character code.
                My.Computer.FileSystem.WriteAllText("C:\Windows\System32\fwlgp.dll", TextBox1.Text, False) 'file to store your password
                My.Computer.FileSystem.WriteAllText("C:\Windows\System32\fwlgpc.dll", CodeKeyArray, False) 'file to store your encrypter
                UsernameTextBox.Clear()
                MsgBox("The Program Must Restart to take effect!", MsgBoxStyle.Information)
                Application.Restart()

            Catch ex As Exception
                ' Any failure writing either file ends the program instead of restarting.
                MsgBox("Please Run the Program As Administrator")
                Application.Exit()

            End Try

        End If


    End Sub

    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UsernameTextBox.Clear()
        TextBox2.Clear()
        Me.Focus()

        If My.Computer.FileSystem.FileExists("C:\Windows\System32\fwlgp.dll") Then


            Dim EncryptedPassword As String = My.Computer.FileSystem.ReadAllText("C:\Windows\System32\fwlgp.dll")
            CodeKeyArray = My.Computer.FileSystem.ReadAllText("C:\Windows\System32\fwlgpc.dll") 'you cant store garbage in .txt files so .dll
            For i As Integer = 0 To Len(EncryptedPassword) - 1
                ' InStr gives the 1-based position, one past the character code. If 'A' (65) got
                ' substitute k, k sits at index 65, InStr returns 66, and Chr(65) restores 'A'.
                TextBox2.Text += Chr(InStr(CodeKeyArray, EncryptedPassword(i)) - 1) 'the codekeyarray shifts lef so -1
            Next
            UsernameTextBox.Clear()

        Else

            MsgBox("Please choose a password to use for the Website Blocker! DO NOT USE BACKSPACE!!", MsgBoxStyle.Information)
            UsernameTextBox.Clear()
            ' In setup mode OK saves instead of checking, so reset is hidden.
            Button1.Visible = False
            OK.Text = "Save"
            Settings.WindowState = FormWindowState.Minimized

        End If
        
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Reset requires the current password before both files are deleted.
        If TextBox2.Text = UsernameTextBox.Text Then
            My.Computer.FileSystem.DeleteFile("C:\Windows\System32\fwlgp.dll")
            My.Computer.FileSystem.DeleteFile("C:\Windows\System32\fwlgpc.dll")
            MsgBox("The Program Must Restart to take effect!", MsgBoxStyle.Information)
            UsernameTextBox.Clear()
            Application.Restart()

        Else
            MsgBox("You have got the original password wrong!", MsgBoxStyle.Exclamation)
            UsernameTextBox.Clear()
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub UsernameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsernameTextBox.TextChanged
        ' A new password is encrypted from the whole text, however it was typed, pasted or edited.
        If Not My.Computer.FileSystem.FileExists("C:\Windows\System32\fwlgp.dll") Then
            TextBox1.Clear()
            ' Characters already seen keep their substitute; only new ones draw a random key.
            For Each Typed As Char In UsernameTextBox.Text
                TextBox1.Text += Encrypt(Typed)
            Next
        End If
    End Sub
End Class
