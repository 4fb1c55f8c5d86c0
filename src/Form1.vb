' Main browser window: each tab page holds one CustomBrowser, and the two are linked through their
' Tag properties so that every handler reaches the current browser through
' TabControl1.SelectedTab.Tag. Navigation buttons, the address bar, the search box and the
' favourites list act on that browser and then re-enable Timer1. Timer1_Tick is the shared poll:
' it copies the browser's state into the address bar, the title and the loading and encryption
' labels. It also sends blocked, phishing and about:InPrivate addresses to local pages. Text boxes
' carry state between handlers: TextBox21 holds the private tab's index, and TextBox22 and
' TextBox23 carry the unblock handshake that Timer3 watches.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Opened, filled and closed inside Button12_Click_1 and Button13_Click, each of which rewrites
    ''' the whole favourites file.
    ''' </summary>
    Dim w As StreamWriter
    ''' <summary>
    ''' Used only in Form1_Load to read the favourites file.
    ''' </summary>
    Dim r As StreamReader
    Dim Loc As Point

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Application.Exit closes the window again: that close goes through as it is.
        If (e.CloseReason = CloseReason.ApplicationExitCall) Then Exit Sub
        ' With a single tab left, closing the window quits straight away. With more tabs, the user
        ' picks between closing the current tab and quitting.
        If (TabControl1.TabCount = 1) Then
            Application.Exit()
        ElseIf (TabControl1.TabCount >= 1) Then

            Dim i As Integer
            i = MsgBox("Click 'Yes' if you wish to close the current tab And 'No' if you wish to close the program!", MsgBoxStyle.YesNo, "Close Browser?")
            If (i = MsgBoxResult.Yes) Then
                If (TabControl1.TabCount = 1) Then
                    TabControl1.Controls.Remove(TabControl1.SelectedTab)
                    Application.Exit()
                End If
                ' As Delete Tab does, which keeps the private mark on the private tab.
                Button9_Click(Button9, EventArgs.Empty)
                ' Cancelling keeps the window open, so the net effect of Yes is that one tab
                ' closes.
                e.Cancel = True
            Else
                ' Application.Exit raises FormClosing again with ApplicationExitCall, which the
                ' first check lets through.
                Application.Exit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a tab with its browser and cross-links them through Tag, which every other handler
    ''' depends on. Adding a page does not select it, so the caller's current tab stays selected.
    ''' </summary>
    Sub AddTab(ByRef URL As String, ByRef TabControl As TabControl)
        Dim NewBrowser As New CustomBrowser
        Dim NewPage As New TabPage
        NewBrowser.Tag = NewPage
        NewPage.Tag = NewBrowser
        TabControl.TabPages.Add(NewPage)
        NewPage.Controls.Add(NewBrowser)
        NewBrowser.Dock = DockStyle.Fill
        NewBrowser.Navigate(URL)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The tick copies the new address into the address bar, so it is re-enabled after each
        ' navigation.
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)


        Browser.GoBack()
    Timer1.Enabled = True
    End Sub

Private Sub ComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.Click
        ' Selecting all the text lets typing replace the current address in one go.
        ComboBox1.SelectAll()

    End Sub

Private Sub ComboBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)
        If (e.KeyValue = Keys.Enter) Then
            ' The Contains check keeps the history list free of duplicates. Re-enabling Timer1
            ' undoes the pause set when the address bar was clicked.
            Browser.Navigate(ComboBox1.Text, False)
            If Not ComboBox1.Items.Contains(ComboBox1.Text) Then ComboBox1.Items.Add(ComboBox1.Text)
            Timer1.Enabled = True
        End If
    End Sub

Private Sub ComboBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox1.MouseClick, ComboBox1.MouseDown
        ' Stops the tick from copying the browser's Url back into the address bar while the user
        ' is typing. Enter or any navigation button starts it again. (Under Mono a click in the
        ' address bar raises MouseDown but no MouseClick.)
        Timer1.Enabled = False
    End Sub

Private Sub ComboBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox1.MouseDoubleClick
        
    End Sub

Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

   End Sub

Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        ' Picking a recent site goes there at once: the tick rewrites the address bar's text.
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)
        Browser.Navigate(ComboBox1.SelectedItem, False)
        Timer1.Enabled = True
   End Sub

Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)

        Browser.Stop()
        Timer1.Enabled = True
    End Sub

Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)


        Browser.GoForward()
    Timer1.Enabled = True
    End Sub

Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens the history dropdown that ComboBox1_KeyDown fills.
        ComboBox1.DroppedDown = True
   End Sub

Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)


        Browser.Refresh()
    Timer1.Enabled = True
    End Sub

Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


    ' Runs on every tick against the selected tab only, so background tabs are not checked until
    ' they are selected.
    Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)
    Try
      If (Browser.IsBusy = True) Then
            Label2.Visible = True
            ' The label shows while the browser reports busy and hides once it is not. Any
            ' failure, such as Url not yet set, is swallowed so the rest of the tick still runs.
            Label2.Text = "Loading - " & Browser.Url.ToString
        Else
            Label2.Text = "Finished!"
        Label2.Visible = False
      End If
    Catch ex As Exception

    End Try

    Try
      
        ' Mirroring Url here is why a click in the address bar must stop Timer1, or the user's
        ' typing would be overwritten on the next tick.
        ComboBox1.Text = Browser.Url.ToString

            If (ComboBox1.Text = Browser.Url.ToString) Then
                Me.Text = Browser.DocumentTitle & " - Fast Web X2"
            End If
            ' A blocked address is replaced by the Page 1 page, and the login form is shown,
            ' unless TextBox23 already reads "yes". That flag covers every blocked address, not
            ' only the one that was unblocked.
            If (Settings.lbBlocked.Items.Contains(ComboBox1.Text)) Then

                If (TextBox23.Text = "yes") Then

                Else
                    Browser.Navigate("C:\Program Files\Fast Web X2\Page 1\Index.html", False)
                    ' Clearing TextBox22 resets the handshake that Timer3 polls until it reads
                    ' "yes".
                    TextBox22.Text = ""
                    LoginForm1.Show()
                    Timer3.Enabled = True
                End If

            End If

        ' A tab opened by Button14 reaches this point once selected. Its index is recorded as the
        ' private tab, and it moves on to the Page 4 page.
        If (ComboBox1.Text = "about:InPrivate") Then

            TextBox21.Text = TabControl1.SelectedIndex
            Browser.Navigate("C:\Program Files\Fast Web X2\Page 4\Index.html", False)

        End If
        ' TextBox21 holds the private tab's index as text, or nothing.
        If (TextBox21.Text = CStr(TabControl1.SelectedIndex)) Then

            ' PictureBox2 and Label4 show only while the private tab is the selected one.
            PictureBox2.Visible = True
            Label4.Visible = True
        Else
            PictureBox2.Visible = False
            Label4.Visible = False
        End If

            ' A phishing-listed address is sent to the Page 2 page on each tick that sees it.
            If (Settings.lbPhishing.Items.Contains(ComboBox1.Text)) Then
                Browser.Navigate("C:\Program Files\Fast Web X2\Page 2\Index.html", False)
            End If
        Catch ex As Exception

        End Try

    Timer1.Enabled = False
    ' The label is rebuilt from scratch on each tick so the text does not keep growing. For
    ' example, a 128-bit page gives "Encryption - 128 Bit" with PictureBox1 shown.
    TSlabel1.Text = "Encryption -"
    If (Browser.EncryptionLevel = WebBrowserEncryptionLevel.Bit56) Then
        TSlabel1.Text = TSlabel1.Text + " 56 Bit"
        PictureBox1.Visible = True
    End If
    If (Browser.EncryptionLevel = WebBrowserEncryptionLevel.Bit40) Then
        TSlabel1.Text = TSlabel1.Text + " 40 Bit"
        PictureBox1.Visible = True
    End If
    If (Browser.EncryptionLevel = WebBrowserEncryptionLevel.Bit128) Then
        TSlabel1.Text = TSlabel1.Text + " 128 Bit"
        PictureBox1.Visible = True
    End If
    ' Insecure and Unknown are the only levels that hide PictureBox1. Every other level shows it.
    If (Browser.EncryptionLevel = WebBrowserEncryptionLevel.Insecure) Then
        TSlabel1.Text = TSlabel1.Text + " None"
        PictureBox1.Visible = False
    End If
    If (Browser.EncryptionLevel = WebBrowserEncryptionLevel.Fortezza) Then
        TSlabel1.Text = TSlabel1.Text + " Highest"
        PictureBox1.Visible = True
    End If
    If (Browser.EncryptionLevel = WebBrowserEncryptionLevel.Mixed) Then
        TSlabel1.Text = TSlabel1.Text + " Mixed"
        PictureBox1.Visible = True
    End If
    If (Browser.EncryptionLevel = WebBrowserEncryptionLevel.Unknown) Then
        TSlabel1.Text = TSlabel1.Text + " Unknown"
        PictureBox1.Visible = False
    End If
    ' Re-enabling at the end keeps the poll running after each tick.
    Timer1.Enabled = True

End Sub

Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
    Settings.TextBox1.Clear()
    ' Settings.TextBox1 is filled from Homepage.fw before the form opens, and Button11 later reads
    ' the home address from it.
    Settings.TextBox1.Text = My.Computer.FileSystem.ReadAllText("C:\Program Files\Fast Web X2\Homepage.fw")

    Settings.Show()

End Sub

Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        AddTab("C:\Program Files\Fast Web X2\Page 3\Index.html", TabControl1)
    End Sub

Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
    ' Closing the last tab quits the application.
    If (TabControl1.TabCount = 1) Then
        Timer1.Enabled = False
        TabControl1.Controls.Remove(TabControl1.SelectedTab)
        Application.Exit()
    End If
    Try
        ' TextBox21 is text compared with an Integer index. When it is empty the conversion throws
        ' and the Catch skips the adjustment, so tabs close normally when no private tab exists.
        If TabControl1.SelectedIndex = TextBox21.Text Then
            ' Closing the private tab itself clears the mark and its indicators.
            TextBox21.Clear()
            PictureBox2.Visible = False
            Label4.Visible = False
        ElseIf TabControl1.SelectedIndex < TextBox21.Text Then
            ' The private tab moves one place to the left.
            TextBox21.Text = TextBox21.Text - 1
        End If
    Catch ex As Exception

    End Try
        

        ' Removal happens after the index adjustment, which relies on SelectedIndex still naming
        ' the tab being closed. For example, with the private tab at 3, closing tab 1 turns "3"
        ' into 2.
        TabControl1.Controls.Remove(TabControl1.SelectedTab)


    End Sub

Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
    Dim i As Integer
        ' Restart relaunches the application, so the in-memory unblock flag in TextBox23 resets
        ' and blocking applies again.
        i = MsgBox("Are you sure you want to Restart Fast Web X2?", MsgBoxStyle.YesNo, "Restart Browser?")
        If (i = MsgBoxResult.Yes) Then
            Application.Restart()
        End If


    End Sub

Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first tab opens on the Page 3 page, the same page Button8 uses for new tabs.
        AddTab("C:\Program Files\Fast Web X2\Page 3\Index.html", TabControl1)
        ' The favourites that Button12 and Button13 write, one address per line.
        r = New System.IO.StreamReader("c:\Program Files\Fast Web X2\Favourites.fw")
        ' Peek returns -1 at end of file, so the loop reads every line, including blank ones, into
        ' ListBox1.
        Do While r.Peek() >= 0
            ListBox1.Items.Add(r.ReadLine())
        Loop
        r.Close()
        ' Timer1 starts only after the first tab exists, since the tick reads the selected tab's
        ' browser.
        Timer1.Enabled = True
end sub

Private Sub ComboBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.Click
        ' Clicking or hovering clears the "<provider> Search" placeholder, and leaving puts it
        ' back unless the box has focus.
        ComboBox2.Text = ""
    End Sub

Private Sub ComboBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox2.KeyDown
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)
        If (e.KeyValue = Keys.Enter) Then
            If searchprovider.Text = "Google" Then
                ' The query is escaped with Uri.EscapeDataString before going into the provider's
                ' search address. For example, "cats & dogs" becomes "cats%20%26%20dogs".
                Browser.Navigate("http://www.google.co.uk/search?hl=en&q=" + Uri.EscapeDataString(ComboBox2.Text) + "&meta=&aq=f&oq=", False)
                Timer1.Enabled = True
                ComboBox2.Text = ""
                ComboBox2.Text = searchprovider.Text + " Search"
            End If

            ' The provider is chosen by exact text in searchprovider. Text matching none of the
            ' four names means Enter does nothing.
            If searchprovider.Text = "Yahoo" Then
                Browser.Navigate("http://uk.search.yahoo.com/search?rd=r1&p=" + Uri.EscapeDataString(ComboBox2.Text) + "&toggle=1&cop=mss&ei=UTF-8&fr=yfp-t-702", False)
                Timer1.Enabled = True
                ComboBox2.Text = ""
                ComboBox2.Text = searchprovider.Text + " Search"
            End If

            If searchprovider.Text = "Bing" Then

                Browser.Navigate("http://www.bing.com/search?q=" + Uri.EscapeDataString(ComboBox2.Text) + "&form=QBLH&filt=all&qs=n", False)
                Timer1.Enabled = True
                ComboBox2.Text = ""
                ComboBox2.Text = searchprovider.Text + " Search"
            End If

            If searchprovider.Text = "Amazon" Then

                Browser.Navigate("http://www.amazon.co.uk/s/ref=nb_ss?url=search-alias%3Daps&field-keywords=" + Uri.EscapeDataString(ComboBox2.Text), False)
                Timer1.Enabled = True
                ComboBox2.Text = ""
                ComboBox2.Text = searchprovider.Text + " Search"
            End If
        End If

   End Sub

Private Sub ComboBox2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.MouseEnter
        ComboBox2.Text = ""
   End Sub

Private Sub ComboBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.MouseLeave
        If ComboBox2.Focused Then

            Exit Sub
        End If
        ComboBox2.Text = searchprovider.Text + " Search"

    End Sub

Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
   
End Sub

Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
    ' Navigates to whatever Settings.TextBox1 holds, which Button7 loads from Homepage.fw.
    ComboBox1.Text = Settings.TextBox1.Text
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)


        Browser.Navigate(ComboBox1.Text, False)
    Timer1.Enabled = True
End Sub

Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)


        Browser.Navigate("http://www.google.co.uk", False)
    Timer1.Enabled = True
End Sub

Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

   End Sub

Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Shows or hides Panel1 on each click.
        If Panel1.Visible = True Then
            Panel1.Visible = False
        Else
            Panel1.Visible = True
        End If
   End Sub

Private Sub Button12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
    
            ' Adds the current address, then rewrites the whole file from ListBox1, so the file
            ' always matches the list that Form1_Load will read next time.
            ListBox1.Items.Add(ComboBox1.Text)
            w = New System.IO.StreamWriter("c:\Program Files\Fast Web X2\Favourites.fw")

            Dim intX As Integer
            For intX = 0 To ListBox1.Items.Count - 1
                w.WriteLine(ListBox1.Items.Item(intX))
            Next
            w.Close()
  
    End Sub

Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)
        ' Selecting the entry to remove it navigated there through ListBox1_SelectedIndexChanged.
        ' Stop and GoBack undo that navigation once the list and file are updated.
        Browser.Stop()
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        w = New System.IO.StreamWriter("c:\Program Files\Fast Web X2\Favourites.fw")

        Dim intX As Integer
        For intX = 0 To ListBox1.Items.Count - 1
            w.WriteLine(ListBox1.Items.Item(intX))
        Next
        w.Close()
        Browser.GoBack()
    End Sub

Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)
        Try
            ' Removing the selected item can raise this event with no selection. The Try swallows
            ' any failure so the list stays usable.
            Browser.Navigate(ListBox1.SelectedItem, False)

        Catch ex As Exception

        End Try
        Timer1.Enabled = True

  End Sub

Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
    Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)

    If (TextBox22.Text = "yes") Then
            ' Timer1 is paused so that no tick redirects the blocked page again while the modal
            ' message box is up and before TextBox23 is set.
            Timer1.Enabled = False
            ' Going back leaves the Page 1 page for the blocked address the user was sent away
            ' from.
            Browser.GoBack()
            Timer3.Enabled = False
            MsgBox("You will need to restart your browser to re-block the website you just temporarily un-blocked!", MsgBoxStyle.Exclamation)
            ' From here on the tick skips the block check for the rest of the session.
            TextBox23.Text = "yes"

            Timer1.Enabled = True
        End If
    End Sub

Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Dim Browser As CustomBrowser = DirectCast(TabControl1.SelectedTab.Tag, CustomBrowser)
        ' Each listed item opens the matching browser dialog. The last four only point the user to
        ' the page's right-click menu.
        If ComboBox3.SelectedItem = "Print" Then
            Browser.ShowPrintDialog()
        End If
        If ComboBox3.SelectedItem = "Print Preview" Then
            Browser.ShowPrintPreviewDialog()
        End If
        If ComboBox3.SelectedItem = "Save Webpage" Then
            Browser.ShowSaveAsDialog()
        End If
        If ComboBox3.SelectedItem = "Properties" Then
            Browser.ShowPropertiesDialog()
        End If
        If ComboBox3.SelectedItem = "Page Setup" Then
            Browser.ShowPageSetupDialog()
        End If
        If ComboBox3.SelectedItem = "View Source" Then
            MsgBox("Please right click in your web browser window and click View Source!", MsgBoxStyle.Information)
        End If
        If ComboBox3.SelectedItem = "Encoding" Then

            MsgBox("Please right click in your web browser window and click Encoding!", MsgBoxStyle.Information)

        End If
        If ComboBox3.SelectedItem = "Utilize IE Add-ons" Then

            MsgBox("Please right click in your web browser window and click on any IE Add-on!", MsgBoxStyle.Information)


        End If
        If ComboBox3.SelectedItem = "Anything Else" Then

            MsgBox("Please right click in your web browser window and find what you need to use!", MsgBoxStyle.Information)

        End If
    End Sub

Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' The tick turns this address into the private page and records the tab's index once the
        ' tab is selected.
        AddTab("about:InPrivate", TabControl1)
    End Sub

Private Sub Button1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter
        ' Label5 gives hover text for the four navigation buttons, and each MouseLeave hides it
        ' again.
        Label5.Visible = True
        Label5.Text = "Back"
  
    End Sub

Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave
        Label5.Visible = False
  
    End Sub

Private Sub Button2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseEnter
        Label5.Visible = True
        Label5.Text = "Forward"
    End Sub


Private Sub Button2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseLeave
        Label5.Visible = False
    End Sub

Private Sub Button4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.MouseEnter
        Label5.Visible = True
        Label5.Text = "Stop Loading Webpage"
    End Sub

    Private Sub Button4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.MouseLeave
        Label5.Visible = False
    End Sub

Private Sub Button5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.MouseEnter
        Label5.Visible = True
        Label5.Text = "Reload"
    End Sub

    Private Sub Button5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.MouseLeave
        Label5.Visible = False
    End Sub
End Class
