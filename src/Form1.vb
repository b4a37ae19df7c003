' A tabbed web browser window built on the DotNetBar TabControl, where each tab's panel holds one
' WebBrowser as its first child control. Every toolbar button reaches the browser of the selected
' tab through that Controls(0) lookup. Load picks the first page: a command-line address, an
' offline notice page when no network is available, or else the homepage, which HmpgeTMR loads
' when it ticks unless one of those branches has stopped it. DocumentCompleted copies the loaded
' address into txtURL and fetches the site's favicon for the tab and picIcon, while Navigating and
' Navigated set the window and tab titles. The tray icon and its menu hide, show and end the
' application.
Imports DevComponents.DotNetBar
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents
Imports System.Net
Imports System.IO
Imports System.Runtime.InteropServices


Imports System.Net.NetworkInformation
Imports Microsoft.Win32


Public Class Form1
    ''' <summary>
    ''' Untyped, so it holds an Object; it is set and read only in Load.
    ''' </summary>
    Dim ClnArgs
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        If My.Application.CommandLineArgs.Count > 0 Then
            'Take command line argument 0 and navigate to it.
            HmpgeTMR.Stop()
            ' The second branch runs when the first argument starts with "/OPENURL", with the address
            ' after it in the same argument or in the next one.
            If My.Application.CommandLineArgs.Item(0).StartsWith("/OPENURL") = False Then
                ' Quotes are stripped, so an argument passed as "C:\page.html" with its quotes
                ' navigates to C:\page.html.
                ClnArgs = My.Application.CommandLineArgs.Item(0).Replace("""", "")
                CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Navigate(ClnArgs)
            Else
                ClnArgs = String.Join(" ", My.Application.CommandLineArgs).Replace("/OPENURL ", "")
                CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Navigate(ClnArgs)
            End If

        End If
        ' The connection check runs after the command-line navigation, so when offline the notice
        ' page replaces the requested address.
        If IsConnected() = False Then
            HmpgeTMR.Stop()
            MsgBox("You are not connected to the internet. Webby has loaded some information in the browser screen for you.", MsgBoxStyle.Exclamation, "Internet Connection")
            CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Navigate(Application.StartupPath + "\NotConnected.html")
            Me.sbtnConnection.Value = False
        Else
            sbtnConnection.Value = True
        End If
        ' This applies to WebBrowser1. Tabs created later take the setting when New Tab makes them.
        If My.Settings.SES = True Then
            WebBrowser1.ScriptErrorsSuppressed = True
        Else
            WebBrowser1.ScriptErrorsSuppressed = False
        End If
        ' SldClr False shows the bundled background image; True paints the panel with the Colour
        ' setting instead.
        If My.Settings.SldClr = False Then
            Panel1.BackgroundImage = My.Resources.WebbyBackground

        Else
            Panel1.BackColor = My.Settings.Colour
        End If


    End Sub
    ''' <summary>
    ''' Points EXT at FileType in HKCR and gives FileType an icon and an open command of FileName
    ''' plus %L. It then resets the per-user Explorer choice for EXT so FileName becomes both the
    ''' Application and the first OpenWithList entry. A trailing backslash makes RegWrite set the
    ''' key's default value. On Error Resume Next lets any failing write or delete, such as deleting
    ''' a key that does not exist or lacking rights to HKCR, pass silently to the next line.
    ''' </summary>
    Sub associate(ByVal EXT As String, ByVal FileType As String, ByVal FileName As String)
        On Error Resume Next
        Dim wso
        wso = CreateObject("wscript.shell")
        wso.regwrite("HKCR\" & EXT & "\", FileType)
        wso.regwrite("HKCR\" & FileType & "\", "MY file")
        wso.regwrite("HKCR\" & FileType & "\DefaultIcon\", FileName)
        wso.regwrite("HKCR\" & FileType & "\shell\open\command\", FileName & " %L")
        wso.regdelete("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & EXT & "\Application")
        wso.regwrite("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & EXT & "\Application", FileName)
        wso.regdelete("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & EXT & "\OpenWithList\")
        wso.regwrite("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & EXT & "\OpenWithList\a", FileName)

    End Sub

    ''' <summary>
    ''' Go, and Enter in txtURL through txtURL_KeyDown, navigate the selected tab to whatever the
    ''' box holds.
    ''' </summary>
    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Navigate(txtURL.Text)
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).GoBack()
    End Sub

    Private Sub btnForward_Click(sender As Object, e As EventArgs) Handles btnForward.Click
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).GoForward()
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Stop()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Refresh()
    End Sub

    Private Sub btnNTab_Click(sender As Object, e As EventArgs) Handles btnNTab.Click
        ' Create a new tab...  
        btnCTab.Enabled = True
        ' The NewTab setting is both the tab's first caption and its first address, until
        ' Navigated replaces the caption with the page title.
        Dim tab As TabItem = Me.TabControl1.CreateTab(My.Settings.NewTab)
        Dim panel As TabControlPanel = CType(tab.AttachedControl, TabControlPanel)

        Dim browser As New WebBrowser()
        browser.Dock = DockStyle.Fill
        browser.ScriptErrorsSuppressed = My.Settings.SES
        panel.Controls.Add(browser)
        ' The tab is selected before Navigate, so the shared handlers, which read SelectedTab,
        ' find this browser when its first page completes.
        Me.TabControl1.SelectedTab = tab
        ' Every tab shares these handlers. They read the selected tab, except that Navigated names
        ' the sender's own tab.
        ' Navigating is not hooked here, so only WebBrowser1 sets the "Loading..." title.
        AddHandler browser.DocumentCompleted, AddressOf WebBrowser1_DocumentCompleted
        AddHandler browser.Navigated, AddressOf WebBrowser1_Navigated
        browser.Navigate(My.Settings.NewTab)

        ' The address box stays empty until DocumentCompleted fills it with the loaded URL.
        txtURL.Text = ""


    End Sub

    Private Sub btnCTab_Click(sender As Object, e As EventArgs) Handles btnCTab.Click
        Dim t As TabItem = Me.TabControl1.SelectedTab
        Me.TabControl1.Tabs.Remove(t)
        ' The panel is taken out of the control and then disposed, which disposes the WebBrowser
        ' inside it.
        Me.TabControl1.Controls.Remove(t.AttachedControl)
        t.AttachedControl.Dispose()
        Me.TabControl1.RecalcLayout()
        ' The last tab stays, since every handler reaches the browser through the selected tab.
        btnCTab.Enabled = Me.TabControl1.Tabs.Count > 1



    End Sub
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Try

            ' The address and icon come from the selected tab's browser, not from sender, so they
            ' reflect whichever tab is shown when any browser completes.
            txtURL.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Url.ToString()

            Dim SiteItem As Uri = New Uri(txtURL.Text)
            If SiteItem.HostNameType = UriHostNameType.Dns Then

                Dim ImgLnk As String = "http://" & SiteItem.Host & "/favicon.ico"
                Dim wb_request As WebRequest = WebRequest.Create(ImgLnk)

                ' GetResponse blocks the UI thread until the server answers. A non-success status
                ' throws a WebException, which lands in the Catch below.
                Using wb_response As HttpWebResponse = wb_request.GetResponse()
                    Dim str_stream As Stream = wb_response.GetResponseStream()

                    ' The copy keeps the icon once the response and its stream are closed.
                    Dim str_image As Image = New Bitmap(Image.FromStream(str_stream))

                    Me.TabControl1.SelectedTab.Image = str_image
                    Me.picIcon.Image = str_image
                End Using
            End If

        Catch ex As Exception
            ' Any other failure, including a relative address that Uri cannot parse, is dropped
            ' silently. Either way the previous site's icon is cleared.
            Me.TabControl1.SelectedTab.Image = Nothing
            Me.picIcon.Image = Nothing
            ' wb_error is Nothing unless the exception is a WebException carrying an HTTP
            ' response. Using accepts Nothing, and the ?. comparison then yields Nothing, which If
            ' treats as False.
            Using wb_error As HttpWebResponse = TryCast(TryCast(ex, WebException)?.Response, HttpWebResponse)
                If wb_error?.StatusCode = HttpStatusCode.NotFound Then
                    MsgBox("No Icon For this page.")
                End If
            End Using
        End Try

    End Sub
    Private Sub WebBrowser1_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).DocumentTitle & " - Webby"
        ' The window title follows the selected tab, while the caption goes to the tab that owns
        ' the sender's panel.
        CType(CType(sender, WebBrowser).Parent, TabControlPanel).TabItem.Text = CType(sender, WebBrowser).DocumentTitle

    End Sub
    ''' <summary>
    ''' Runs only for WebBrowser1, so the title reads "Loading..." just for the designer's first
    ''' tab.
    ''' </summary>
    Private Sub WebBrowser1_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        Me.Text = "Loading... - Webby"

    End Sub


    Private Sub btnHome_Click(sender As Object, e As EventArgs) Handles btnHome.Click
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Navigate(My.Settings.Homepage)
    End Sub

    Private Sub txtURL_Click(sender As Object, e As EventArgs) Handles txtURL.Click

    End Sub



    ''' <summary>
    ''' Stopping after the first tick makes the homepage load once, not on every interval.
    ''' </summary>
    Private Sub HmpgeTMR_Tick(sender As Object, e As EventArgs) Handles HmpgeTMR.Tick
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Navigate(My.Settings.Homepage)

        HmpgeTMR.Stop()
    End Sub

    ''' <summary>
    ''' IsAvailable reports whether a network connection exists, not whether the internet can
    ''' actually be reached.
    ''' </summary>
    Public Function IsConnected() As Boolean
        Return My.Computer.Network.IsAvailable
    End Function

    Private Sub sbtnConnection_Click(sender As Object, e As EventArgs) Handles sbtnConnection.Click

    End Sub

    ''' <summary>
    ''' Repeats the offline handling from Load on demand, and also stops HmpgeTMR so the homepage
    ''' does not replace the notice page.
    ''' </summary>
    Private Sub btnCheckConnection_Click(sender As Object, e As EventArgs) Handles btnCheckConnection.Click
        If IsConnected() = False Then
            MsgBox("You are not connected to the internet. Webby has loaded some information in the browser screen for you.", MsgBoxStyle.Exclamation, "Internet Connection")
            CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Navigate(Application.StartupPath + "\NotConnected.html")
            HmpgeTMR.Stop()
            sbtnConnection.Value = False
        Else
            sbtnConnection.Value = True
        End If

    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' End stops the process at once, without FormClosing events. The tray icon is hidden first,
    ''' since under Mono End never returns while it shows.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        NotifyIcon1.Visible = False
        End
    End Sub

    ''' <summary>
    ''' Brings back a window hidden by btnSysTray; the tray double-click below does the same and
    ''' also maximizes it.
    ''' </summary>
    Private Sub ShowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowToolStripMenuItem.Click
        Me.Show()
    End Sub

    Private Sub NotifyIcon1_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.DoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        ' Settings and Feedback go through their default form instances, so repeated clicks show
        ' the same window each time.
        Settings.Show()
    End Sub

    Private Sub btnSysTray_Click(sender As Object, e As EventArgs) Handles btnSysTray.Click
        Me.Hide()
    End Sub

    Private Sub btnFeedback_Click(sender As Object, e As EventArgs) Handles btnFeedback.Click
        Feedback.Show()
    End Sub

    ''' <summary>
    ''' Enter submits the address like Go.
    ''' </summary>
    Private Sub txtURL_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtURL.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            btnGo.PerformClick()
        End If
    End Sub

End Class
