' A plain stand-in for Internet Explorer's WebBrowser control, which has no engine under Mono. The build
' compiles it in place of System.Windows.Forms.WebBrowser when it is not on Windows, with only the members
' that the program calls. It loads pages for real (files from disk, http and https from their servers) and
' shows their text; it draws no layout and runs no script.
Imports System.IO
Imports System.Net
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks

Public Class WebBrowser
    Inherits TextBox

    Public Event DocumentCompleted As WebBrowserDocumentCompletedEventHandler
    Public Property ScriptErrorsSuppressed As Boolean
    Public ReadOnly Property Url As Uri
    Public ReadOnly Property IsBusy As Boolean
    Public ReadOnly Property DocumentTitle As String = ""
    Public ReadOnly Property EncryptionLevel As WebBrowserEncryptionLevel = WebBrowserEncryptionLevel.Unknown

    Private ReadOnly history As New List(Of Uri)
    Private place As Integer = -1
    Private loads As Integer
    Private source As String = ""
    Private printing As String
    Private WithEvents document As New PrintDocument

    Public Sub New()
        Multiline = True
        Me.ReadOnly = True
        ScrollBars = Windows.Forms.ScrollBars.Both
    End Sub

    Public Sub Navigate(ByVal address As String)
        Navigate(address, False)
    End Sub

    ''' <summary>
    ''' The newWindow argument is ignored in this stub, and the address always loads in this
    ''' control, unlike the library's WebBrowser, which opens it in a new Internet Explorer window
    ''' when newWindow is True.
    ''' </summary>
    Public Sub Navigate(ByVal address As String, ByVal newWindow As Boolean)
        Dim target As Uri = Nothing
        If Not Uri.TryCreate(address, UriKind.Absolute, target) Then target = New Uri("http://" & address)
        history.RemoveRange(place + 1, history.Count - place - 1)
        history.Add(target)
        place = history.Count - 1
        Go()
    End Sub

    Public Sub GoBack()
        If place > 0 Then place -= 1 : Go()
    End Sub

    Public Sub GoForward()
        If place < history.Count - 1 Then place += 1 : Go()
    End Sub

    Public Sub [Stop]()
        loads += 1
        _IsBusy = False
    End Sub

    Public Shadows Sub Refresh()
        If place >= 0 Then Go()
    End Sub

    ' Url is the new address at once; the page is read on another thread and shown when it has come.
    Private Async Sub Go()
        loads += 1
        Dim load As Integer = loads
        Dim address As Uri = history(place)
        _Url = address
        _IsBusy = True
        Dim page As String()
        Try
            page = Await Task.Run(Function() Fetch(address))
        Catch ex As Exception
            page = {"<title>Cannot display the webpage</title>" & WebUtility.HtmlEncode(ex.Message), ""}
        End Try
        If load <> loads Then Return
        source = page(0)
        _DocumentTitle = WebUtility.HtmlDecode(Regex.Match(source, "<title>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Groups(1).Value.Trim())
        Dim shown As String = Regex.Replace(source, "<(script|style|title)[\s\S]*?</\1>", "", RegexOptions.IgnoreCase)
        shown = Regex.Replace(shown, "<(br|/p|/h\d|/div|/li|/tr)\b[^>]*>", vbCrLf, RegexOptions.IgnoreCase)
        Text = WebUtility.HtmlDecode(Regex.Replace(shown, "<[^>]*>", "")).Trim()
        ' Any https page is reported as Bit128 in this stub, unlike the library's WebBrowser,
        ' which reports the level actually negotiated with the server.
        _EncryptionLevel = If(page(1) = "https", WebBrowserEncryptionLevel.Bit128, WebBrowserEncryptionLevel.Insecure)
        _IsBusy = False
        RaiseEvent DocumentCompleted(Me, New WebBrowserDocumentCompletedEventArgs(address))
    End Sub

    ' Gives the page's source and the scheme that it came by.
    Private Shared Function Fetch(ByVal address As Uri) As String()
        If address.IsFile Then Return {File.ReadAllText(address.LocalPath), address.Scheme}
        If address.Scheme = "about" Then Return {"", address.Scheme}
        Using response As WebResponse = WebRequest.Create(address).GetResponse(), reader As New StreamReader(response.GetResponseStream())
            Return {reader.ReadToEnd(), response.ResponseUri.Scheme}
        End Using
    End Function

    Public Sub ShowPrintDialog()
        document.DocumentName = DocumentTitle
        Using dialog As New PrintDialog With {.Document = document, .UseEXDialog = True}
            If dialog.ShowDialog() = DialogResult.OK Then document.Print()
        End Using
    End Sub

    Public Sub ShowPrintPreviewDialog()
        Using dialog As New PrintPreviewDialog With {.Document = document, .Text = "Print Preview"}
            dialog.ShowDialog()
        End Using
    End Sub

    Public Sub ShowPageSetupDialog()
        Using dialog As New PageSetupDialog With {.Document = document}
            dialog.ShowDialog()
        End Using
    End Sub

    Public Sub ShowPropertiesDialog()
        ' This stub shows a plain message box with the address, title and source size, unlike the
        ' library's WebBrowser, which opens Internet Explorer's page properties dialog.
        MsgBox("Address: " & Url.ToString & vbCrLf & "Title: " & DocumentTitle & vbCrLf & "Size: " & System.Text.Encoding.UTF8.GetByteCount(source) & " bytes", MsgBoxStyle.Information, "Properties")
    End Sub

    Public Sub ShowSaveAsDialog()
        Using dialog As New SaveFileDialog With {.Filter = "Webpage, HTML only (*.htm;*.html)|*.htm;*.html"}
            If dialog.ShowDialog() = DialogResult.OK Then File.WriteAllText(dialog.FileName, source)
        End Using
    End Sub

    Private Sub document_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles document.BeginPrint
        printing = Text
    End Sub

    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles document.PrintPage
        Dim chars, lines As Integer
        e.Graphics.MeasureString(printing, Font, e.MarginBounds.Size, StringFormat.GenericDefault, chars, lines)
        e.Graphics.DrawString(printing, Font, Brushes.Black, e.MarginBounds, StringFormat.GenericDefault)
        printing = printing.Substring(chars)
        e.HasMorePages = printing.Length > 0
    End Sub
End Class
