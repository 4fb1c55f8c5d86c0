Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

' One test a job of the browser, through Form1 as the program makes it.
Public Class JobTests
    ''' <summary>
    ''' Form1 shows this address in its address bar once a new tab has loaded the start page, so
    ''' tests compare ComboBox1.Text with it.
    ''' </summary>
    Const StartPage As String = "file:///C:/Program Files/Fast Web X2/Page 3/Index.html"
    ''' <summary>
    ''' Form1 shows this address in place of an address from Blocked.fw until the blocker password
    ''' is given.
    ''' </summary>
    Const BlockedPage As String = "file:///C:/Program Files/Fast Web X2/Page 1/Index.html"

    ' The hint (Label5) shows while the mouse is over the button.
    Private Sub ShowsHint(ByVal form As Form1, ByVal button As Button, ByVal hint As String)
        ' Raise calls the protected OnMouseEnter by reflection, so Form1's handlers run as they
        ' would for a real mouse hover, and OnMouseLeave must hide the hint again.
        Raise(button, "OnMouseEnter", EventArgs.Empty)
        Assert.True(form.Label5.Visible AndAlso form.Label5.Text = hint)
        Raise(button, "OnMouseLeave", EventArgs.Empty)
        Assert.False(form.Label5.Visible)
    End Sub

    <Fact>
    Sub StartOpensOneTabWithTheStartPage()
        Run(Sub()
                Dim form As Form1 = Started()
                ' Tab titles longer than the limit keep nine characters and gain "...", so "Fast
                ' Web X2" becomes "Fast Web ..." and "Longer_than_ten" becomes "Longer_th...",
                ' while "One" and "First" stay whole.
                Assert.Equal("Fast Web ...", form.TabControl1.SelectedTab.Text)
                Assert.Equal(StartPage, form.ComboBox1.Text)
                Assert.Equal("Fast Web X2 - Fast Web X2", form.Text)
            End Sub)
    End Sub

    <Fact>
    Sub AnAddressLoadsAndTheWindowFollows()
        Run(Sub()
                Using server As New Server
                    Dim form As Form1 = Started()
                    ' With Held reset, the server keeps the request open without answering, so the
                    ' Loading label can be checked while the page is still pending.
                    server.Held.Reset()
                    ' A click in the address bar (Mono raises MouseDown and Click) keeps the tick off what is typed.
                    Raise(form.ComboBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                    Raise(form.ComboBox1, "OnClick", EventArgs.Empty)
                    form.ComboBox1.Text = server.Address("Longer_than_ten")
                    ' The 200 ms pause lets Form1's timer run while the typed address is in the
                    ' bar; the check at the end shows the timer did not replace it.
                    Dim typed As Date = Date.Now.AddMilliseconds(200)
                    WaitFor(Function() Date.Now > typed)
                    Raise(form.ComboBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                    ' While the page is held, the status label reads "Loading - " followed by the
                    ' full address.
                    WaitFor(Function() form.Label2.Visible AndAlso form.Label2.Text = "Loading - " & server.Address("Longer_than_ten"))
                    server.Held.Set()
                    ' Once the page arrives, the window title is its title plus " - Fast Web X2",
                    ' and the tab shows the shortened title.
                    WaitFor(Function() form.Text = "Longer_than_ten - Fast Web X2")
                    Assert.Equal(server.Address("Longer_than_ten"), form.ComboBox1.Text)
                    Assert.Equal("Longer_th...", form.TabControl1.SelectedTab.Text)
                    WaitFor(Function() Not form.Label2.Visible)
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub BackAndForwardWithTheirHints()
        Run(Sub()
                Using server As New Server
                    Dim form As Form1 = Started()
                    Visit(form, server.Address("One"))
                    WaitFor(Function() form.Text = "One - Fast Web X2")
                    Visit(form, server.Address("Two"))
                    WaitFor(Function() form.Text = "Two - Fast Web X2")
                    ' Button1 goes back and Button2 goes forward, as their hints below show; both
                    ' walk the selected tab's own history.
                    form.Button1.PerformClick()
                    WaitFor(Function() form.Text = "One - Fast Web X2" AndAlso form.TabControl1.SelectedTab.Text = "One")
                    form.Button2.PerformClick()
                    WaitFor(Function() form.Text = "Two - Fast Web X2" AndAlso form.ComboBox1.Text = server.Address("Two"))
                    ShowsHint(form, form.Button1, "Back")
                    ShowsHint(form, form.Button2, "Forward")
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub StopAndReloadWithTheirHints()
        Run(Sub()
                Using server As New Server
                    Dim form As Form1 = Started()
                    server.Held.Reset()
                    Visit(form, server.Address("Slow"))
                    ' Label2 shows only while the held request is pending.
                    WaitFor(Function() form.Label2.Visible)
                    ' Button4 (Stop) must hide the label even though the server has not answered
                    ' yet.
                    form.Button4.PerformClick()
                    WaitFor(Function() Not form.Label2.Visible)
                    ' Held is set before Reload, so the second request is answered at once.
                    server.Held.Set()
                    form.Button5.PerformClick()
                    WaitFor(Function() form.Text = "Slow - Fast Web X2")
                    ' The start page is a file, so the server sees only the two requests for
                    ' /Slow: the stopped one and the reload.
                    Assert.Equal(2, server.Asked.Count)
                    ShowsHint(form, form.Button4, "Stop Loading Webpage")
                    ShowsHint(form, form.Button5, "Reload")
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub RecentSitesListAndOpenAddressesGoneTo()
        Run(Sub()
                Using server As New Server
                    Dim form As Form1 = Started()
                    ' Visiting A, B, then A again leaves the recent list as A and B, once each, in
                    ' order of first visit, so a repeat is not added again.
                    For Each name In {"A", "B", "A"}
                        Visit(form, server.Address(name))
                        WaitFor(Function() form.Text = name & " - Fast Web X2")
                    Next
                    Assert.Equal({server.Address("A"), server.Address("B")}, form.ComboBox1.Items.Cast(Of String))
                    ' Button3 only drops the list down; the address changes only after a choice is
                    ' committed.
                    form.Button3.PerformClick()
                    Assert.True(form.ComboBox1.DroppedDown)
                    form.ComboBox1.DroppedDown = False
                    form.ComboBox1.SelectedItem = server.Address("B")
                    ' Setting SelectedItem alone raises no SelectionChangeCommitted, so the test
                    ' raises it as a user's choice would.
                    Raise(form.ComboBox1, "OnSelectionChangeCommitted", EventArgs.Empty)
                    WaitFor(Function() form.Text = "B - Fast Web X2")
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub HomeGoesToTheSavedHomepage()
        Run(Sub()
                Using server As New Server
                    ' The homepage file is written before Form1 is made, so Home (Button11) goes
                    ' to this address rather than the start page.
                    File.WriteAllText("C:\Program Files\Fast Web X2\Homepage.fw", server.Address("Home"))
                    Dim form As Form1 = Started()
                    form.Button11.PerformClick()
                    WaitFor(Function() form.Text = "Home - Fast Web X2")
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub TabsAreAddedAndClosedAndTheLastEndsTheProgram()
        Run(Sub()
                Using server As New Server
                    Dim form As Form1 = Started()
                    Visit(form, server.Address("First"))
                    WaitFor(Function() form.TabControl1.TabPages(0).Text = "First")
                    ' Button8 adds a tab that loads the start page, and selecting it switches the
                    ' address bar to that tab's address.
                    form.Button8.PerformClick()
                    form.TabControl1.SelectedIndex = 1
                    WaitFor(Function() form.TabControl1.TabPages(1).Text = "Fast Web ..." AndAlso form.ComboBox1.Text = StartPage)
                    ' Button9 closes the selected tab, and the remaining first tab becomes
                    ' selected; closing the last tab disposes Form1.
                    form.Button9.PerformClick()
                    Assert.Equal(1, form.TabControl1.TabCount)
                    Assert.Equal("First", form.TabControl1.SelectedTab.Text)
                    form.Button9.PerformClick()
                    Assert.True(form.IsDisposed)
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub APrivateTabTurnsPrivateAndIsMarked()
        Run(Sub()
                Dim form As Form1 = Started()
                ' Button14 adds a private tab that loads the Page 4 address; PictureBox2 and
                ' Label4 show only while that tab is selected.
                form.Button14.PerformClick()
                form.TabControl1.SelectedIndex = 1
                WaitFor(Function() form.ComboBox1.Text = "file:///C:/Program Files/Fast Web X2/Page 4/Index.html" AndAlso form.PictureBox2.Visible AndAlso form.Label4.Visible)
                form.TabControl1.SelectedIndex = 0
                WaitFor(Function() Not form.PictureBox2.Visible AndAlso Not form.Label4.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub WebSearchGoesToTheProvidersAddress()
        Run(Sub()
                ' The default proxy is saved and restored in the Finally block, so the later tests
                ' reach the server directly.
                Dim before As IWebProxy = WebRequest.DefaultWebProxy
                Using server As New Server
                    ' The test's server answers for every address.
                    WebRequest.DefaultWebProxy = New WebProxy(server.Address(""))
                    Try
                        Dim form As Form1 = Started()
                        ' Each pair is a provider and the exact address its search must request;
                        ' "cats & dogs" is encoded as cats%20%26%20dogs, with the space as %20 and
                        ' the ampersand as %26.
                        For Each search In {({"Google", "http://www.google.co.uk/search?hl=en&q=cats%20%26%20dogs&meta=&aq=f&oq="}),
                                            ({"Yahoo", "http://uk.search.yahoo.com/search?rd=r1&p=cats%20%26%20dogs&toggle=1&cop=mss&ei=UTF-8&fr=yfp-t-702"}),
                                            ({"Bing", "http://www.bing.com/search?q=cats%20%26%20dogs&form=QBLH&filt=all&qs=n"}),
                                            ({"Amazon", "http://www.amazon.co.uk/s/ref=nb_ss?url=search-alias%3Daps&field-keywords=cats%20%26%20dogs"})}
                            ' Google is the starting provider, so the first pass changes nothing;
                            ' for each other pass, Settings' SelectedIndexChanged handler copies
                            ' the name into Form1.searchprovider and the search box's hint text.
                            If search(0) <> "Google" Then My.Forms.Settings.ComboBox1.SelectedItem = search(0)
                            Assert.Equal(search(0) & " Search", form.ComboBox2.Text)
                            ' Clicking the search box clears its hint text, so the query can be
                            ' typed into an empty box.
                            Raise(form.ComboBox2, "OnClick", EventArgs.Empty)
                            Assert.Equal("", form.ComboBox2.Text)
                            form.ComboBox2.Text = "cats & dogs"
                            Raise(form.ComboBox2, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                            ' Through an HTTP proxy the request line carries the full address, so
                            ' Asked holds the whole search address and not only its path.
                            WaitFor(Function() server.Asked.Contains(search(1)))
                            ' After a search is sent, the box shows the provider hint again.
                            Assert.Equal(search(0) & " Search", form.ComboBox2.Text)
                        Next
                        ' Hovering clears the hint and leaving restores it with the last provider
                        ' chosen, which is Amazon after the loop.
                        Raise(form.ComboBox2, "OnMouseEnter", EventArgs.Empty)
                        Assert.Equal("", form.ComboBox2.Text)
                        Raise(form.ComboBox2, "OnMouseLeave", EventArgs.Empty)
                        Assert.Equal("Amazon Search", form.ComboBox2.Text)
                    Finally
                        WebRequest.DefaultWebProxy = before
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub FavouritesAreKeptAcrossARestart()
        Run(Sub()
                Using server As New Server
                    Dim form As Form1 = Started()
                    ' Button6 shows the favourites panel, and the second press near the end hides
                    ' it again.
                    form.Button6.PerformClick()
                    Assert.True(form.Panel1.Visible)
                    For Each name In {"Kept", "Removed"}
                        Visit(form, server.Address(name))
                        WaitFor(Function() form.ComboBox1.Text = server.Address(name))
                        ' Button12 adds the address currently in the address bar to the
                        ' favourites.
                        form.Button12.PerformClick()
                    Next
                    ' Clearing the default instance makes Started build a new Form1, whose
                    ' favourites can come only from Favourites.fw.
                    My.Forms.Form1 = Nothing
                    form = Started()
                    form.Button6.PerformClick()
                    Assert.Equal({server.Address("Kept"), server.Address("Removed")}, form.ListBox1.Items.Cast(Of String))
                    ' Selecting a favourite goes to its address.
                    form.ListBox1.SelectedIndex = 1
                    WaitFor(Function() form.Text = "Removed - Fast Web X2")
                    ' Button13 removes the selected favourite and writes the shorter list back to
                    ' the file.
                    form.Button13.PerformClick()
                    Assert.Equal({server.Address("Kept")}, File.ReadAllLines("c:\Program Files\Fast Web X2\Favourites.fw"))
                    form.ListBox1.SelectedIndex = 0
                    WaitFor(Function() form.Text = "Kept - Fast Web X2")
                    form.Button6.PerformClick()
                    Assert.False(form.Panel1.Visible)
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub SettingsSaveTheHomepageProviderAndSiteLists()
        Run(Sub()
                Using server As New Server
                    ' The blocker password files are written first, so LoginForm1 checks typed
                    ' text against "secret".
                    MakePassword("secret")
                    Dim form As Form1 = Started()
                    form.Button7.PerformClick()
                    Dim settings As Settings = My.Forms.Settings
                    Assert.True(settings.Visible)
                    ' Settings' constructor fills TextBox1 from Homepage.fw, which the laid-out
                    ' folder gives as a Windows path to Page 3.
                    Assert.Equal("C:\Program Files\Fast Web X2\Page 3\Index.html", settings.TextBox1.Text)
                    settings.TextBox1.Text = server.Address("Saved")
                    ' Button1 writes the homepage to the file at once.
                    settings.Button1.PerformClick()
                    Assert.Equal(server.Address("Saved"), File.ReadAllText("C:\Program Files\Fast Web X2\Homepage.fw"))
                    settings.ComboBox1.SelectedItem = "Bing"
                    Assert.Equal("Bing", form.searchprovider.Text)
                    Assert.Equal("Bing Search", form.ComboBox2.Text)

                    ' The phishing list needs no password: Button4 adds TextBox2's text and
                    ' Button5 removes the selected entry, and each rewrites Phishing.fw.
                    For Each site In {"http://phish.test/", "http://other.test/"}
                        settings.TextBox2.Text = site
                        settings.Button4.PerformClick()
                    Next
                    settings.lbPhishing.SelectedItem = "http://other.test/"
                    settings.Button5.PerformClick()
                    Assert.Equal({"http://phish.test/"}, File.ReadAllLines("C:\Program Files\Fast Web X2\Phishing.fw"))

                    settings.TextBox2.Text = "http://blocked.test/"
                    ' Settings is still locked, so Button2 only shows LoginForm1 and adds nothing.
                    settings.Button2.PerformClick()
                    My.Forms.LoginForm1.UsernameTextBox.Text = "wrong"
                    ' A wrong password shows the message, and the next Button2 click still adds
                    ' nothing because TextBox3 never became "Yes".
                    Assert.Equal({"You have got the password wrong!"}, Answering(DialogResult.OK, Sub() My.Forms.LoginForm1.OK.PerformClick()))
                    settings.Button2.PerformClick()
                    Assert.Empty(settings.lbBlocked.Items)
                    My.Forms.LoginForm1.UsernameTextBox.Text = "secret"
                    ' The right password unlocks Settings, so Button2 adds the site and Button3
                    ' removes it, each rewriting Blocked.fw.
                    My.Forms.LoginForm1.OK.PerformClick()
                    settings.Button2.PerformClick()
                    Assert.Equal({"http://blocked.test/"}, File.ReadAllLines("C:\Program Files\Fast Web X2\Blocked.fw"))
                    settings.lbBlocked.SelectedIndex = 0
                    settings.Button3.PerformClick()
                    Assert.Empty(File.ReadAllLines("C:\Program Files\Fast Web X2\Blocked.fw"))

                    settings.Close()
                    ' After Settings is closed, Home follows the saved homepage from Button1
                    ' above.
                    form.Button11.PerformClick()
                    WaitFor(Function() form.Text = "Saved - Fast Web X2")
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub ABlockedSiteOpensOnlyWithThePassword()
        Run(Sub()
                Using server As New Server
                    MakePassword("secret")
                    File.WriteAllText("C:\Program Files\Fast Web X2\Blocked.fw", server.Address("Blocked"))
                    Dim form As Form1 = Started()
                    ' The password given once in Settings does not open a blocked site.
                    form.Button7.PerformClick()
                    My.Forms.Settings.Button3.PerformClick()
                    My.Forms.LoginForm1.UsernameTextBox.Text = "secret"
                    My.Forms.LoginForm1.OK.PerformClick()
                    ' Unlocking Settings marks TextBox22, yet the visit below still ends at the
                    ' blocked page, so that unlock does not cover browsing.
                    Assert.Equal("yes", form.TextBox22.Text)
                    Visit(form, server.Address("Blocked"))
                    Dim asked As Date = Date.Now.AddSeconds(1)
                    ' For one second no message box may appear; only BlockedPage and LoginForm1
                    ' are expected.
                    Assert.Empty(Answering(DialogResult.OK, Sub() WaitFor(Function() Date.Now > asked)))
                    Assert.True(form.ComboBox1.Text = BlockedPage AndAlso My.Forms.LoginForm1.Visible)
                    My.Forms.LoginForm1.UsernameTextBox.Text = "wrong"
                    Assert.Equal({"You have got the password wrong!"}, Answering(DialogResult.OK, Sub() My.Forms.LoginForm1.OK.PerformClick()))
                    ' After a wrong password, the selected tab's browser (Browser reads it from
                    ' the tab's Tag) stays on the blocked page.
                    Assert.Equal(BlockedPage, Browser(form).Url.ToString)

                    Visit(form, server.Address("Blocked"))
                    WaitFor(Function() form.ComboBox1.Text = BlockedPage AndAlso My.Forms.LoginForm1.Visible)
                    My.Forms.LoginForm1.UsernameTextBox.Text = "secret"
                    ' The right password loads the blocked site, shows this notice, and marks
                    ' TextBox23.
                    Assert.Equal({"You will need to restart your browser to re-block the website you just temporarily un-blocked!"},
                                 Answering(DialogResult.OK, Sub()
                                                                My.Forms.LoginForm1.OK.PerformClick()
                                                                WaitFor(Function() form.Text = "Blocked - Fast Web X2" AndAlso form.TextBox23.Text = "yes")
                                                            End Sub))
                    ' Once unblocked, the site opens again later without asking, as the notice
                    ' says it will until a restart.
                    Visit(form, server.Address("Other"))
                    WaitFor(Function() form.Text = "Other - Fast Web X2")
                    Visit(form, server.Address("Blocked"))
                    WaitFor(Function() form.Text = "Blocked - Fast Web X2")
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub TheBlockerPasswordIsChosenAndChecked()
        Run(Sub()
                Dim login As LoginForm1 = My.Forms.LoginForm1
                ' With no password files, showing LoginForm1 asks for a new password, labels OK as
                ' "Save", and hides Button1.
                Assert.Equal({"Please choose a password to use for the Website Blocker! DO NOT USE BACKSPACE!!"}, Answering(DialogResult.OK, Sub() login.Show()))
                Assert.Equal("Save", login.OK.Text)
                Assert.False(login.Button1.Visible)
                ' Each key press adds one encrypted character to TextBox1, so "aa!" gives three
                ' characters: the two "a"s match, "!" differs, and the result is not the plain
                ' text.
                For Each typed In "aa!"
                    Raise(login.UsernameTextBox, "OnKeyPress", New KeyPressEventArgs(typed))
                Next
                Assert.Equal(3, login.TextBox1.Text.Length)
                Assert.Equal(login.TextBox1.Text(0), login.TextBox1.Text(1))
                Assert.NotEqual(login.TextBox1.Text(1), login.TextBox1.Text(2))
                Assert.NotEqual("aa!", login.TextBox1.Text)
                Dim encrypted As String = login.TextBox1.Text
                ' Backspace is refused with this message and clears TextBox1.
                Assert.Equal({"You cannot press backspace! All Fields will be Reset!"}, Answering(DialogResult.OK, Sub() Raise(login.UsernameTextBox, "OnKeyDown", New KeyEventArgs(Keys.Back))))
                Assert.Equal("", login.TextBox1.Text)
                ' Pasted, or edited with Delete or the cursor moved back: the whole text is encrypted.
                login.UsernameTextBox.Text = "!a"
                ' Setting the text directly encrypts all of it, so "!a" gives the third then the
                ' first character of the earlier result for "aa!".
                Assert.Equal(encrypted(2) & encrypted(0), login.TextBox1.Text)
                login.Close()

                MakePassword("secret")
                login = My.Forms.LoginForm1
                login.Show()
                ' With the files in place, TextBox2 holds the stored password read back from them.
                Assert.Equal("secret", login.TextBox2.Text)
                login.UsernameTextBox.Text = "wrong"
                ' Button1 checks the typed text against the stored password and refuses "wrong"
                ' with this message; the password file is still there afterwards.
                Assert.Equal({"You have got the original password wrong!"}, Answering(DialogResult.OK, Sub() login.Button1.PerformClick()))
                Assert.True(File.Exists("C:\Windows\System32\fwlgp.dll"))
            End Sub)
    End Sub

    <Fact>
    Sub APhishingAddressShowsTheWarning()
        Run(Sub()
                Using server As New Server
                    ' A page listed in Phishing.fw is replaced by the warning page at the Page 2
                    ' address.
                    File.WriteAllText("C:\Program Files\Fast Web X2\Phishing.fw", server.Address("Phish"))
                    Dim form As Form1 = Started()
                    Visit(form, server.Address("Phish"))
                    WaitFor(Function() form.ComboBox1.Text = "file:///C:/Program Files/Fast Web X2/Page 2/Index.html" AndAlso form.Text = "Phishing Warning - Fast Web X2")
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub PageToolsOpenTheBrowsersDialogs()
        Run(Sub()
                Dim form As Form1 = Started()
                Dim seen As New List(Of String)
                For Each tool In form.ComboBox3.Items.Cast(Of String).ToList()
                    ' Each tool opens one dialog or message, and Answering cancels it; it records
                    ' a dialog's title or a message box's text.
                    seen.AddRange(Answering(DialogResult.Cancel, Sub() form.ComboBox3.SelectedItem = tool))
                Next
                ' Print, Print Preview and Page Setup are dialog titles, and Save As is the save
                ' dialog's title; the properties line gives the start page's address and title,
                ' and its source is 181 bytes in UTF-8.
                Assert.Equal({"Print", "Print Preview", "Page Setup",
                              "Address: " & StartPage & vbCrLf & "Title: Fast Web X2" & vbCrLf & "Size: 181 bytes", "Save As",
                              "Please right click in your web browser window and click View Source!",
                              "Please right click in your web browser window and click Encoding!",
                              "Please right click in your web browser window and click on any IE Add-on!",
                              "Please right click in your web browser window and find what you need to use!"}, seen)
            End Sub)
    End Sub

    <Fact>
    Sub StatusShowsTheEncryption()
        Run(Sub()
                Dim before As RemoteCertificateValidationCallback = ServicePointManager.ServerCertificateValidationCallback
                ' The certificate file is read from the test output folder, so the server answers
                ' over TLS.
                Using server As New Server(New X509Certificate2(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "localhost.pfx"), ""))
                    ' The test's own certificate is trusted here.
                    ServicePointManager.ServerCertificateValidationCallback = Function() True
                    Try
                        Dim form As Form1 = Started()
                        ' The start page is a local file, so the status reads None and the padlock
                        ' PictureBox1 is hidden.
                        WaitFor(Function() form.TSlabel1.Text = "Encryption - None")
                        Assert.False(form.PictureBox1.Visible)
                        Visit(form, server.Address("Secure"))
                        ' An https page gives "128 Bit" and shows the padlock.
                        WaitFor(Function() form.Text = "Secure - Fast Web X2" AndAlso form.TSlabel1.Text = "Encryption - 128 Bit" AndAlso form.PictureBox1.Visible)
                    Finally
                        ServicePointManager.ServerCertificateValidationCallback = before
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub RestartAsksFirst()
        Run(Sub()
                Dim form As Form1 = Started()
                ' Answering No to the restart question leaves Form1 open.
                Assert.Equal({"Are you sure you want to Restart Fast Web X2?"}, Answering(DialogResult.No, Sub() form.Button10.PerformClick()))
                Assert.True(form.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub ClosingTheWindowClosesATabOrEndsTheProgram()
        Run(Sub()
                Dim form As Form1 = Started()
                form.Button8.PerformClick()
                ' With two tabs, closing the window asks; Yes closes only the current tab and
                ' keeps the window.
                Assert.Equal({"Click 'Yes' if you wish to close the current tab And 'No' if you wish to close the program!"}, Answering(DialogResult.Yes, Sub() form.Close()))
                Assert.Equal(1, form.TabControl1.TabCount)
                Assert.True(form.Visible)
                ' With one tab left, Close ends the program without asking, since no dialog is
                ' answered here.
                form.Close()
                Assert.True(form.IsDisposed)
            End Sub)
        Run(Sub()
                Dim form As Form1 = Started()
                form.Button8.PerformClick()
                ' With two tabs, answering No closes the whole program instead of a tab.
                Answering(DialogResult.No, Sub() form.Close())
                Assert.True(form.IsDisposed)
            End Sub)
    End Sub
End Class
