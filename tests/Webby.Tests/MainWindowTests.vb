''' <summary>
''' Drives Form1 through its default instance. Each test starts with fresh settings and no open
''' forms, because FormsTest.Dispose disposes the forms and resets the settings after every test.
''' Settings are changed before ShowForm1 is called, since the checks expect Form1 to apply them as
''' it opens. The tab checks depend on the stub TabControl, whose RecalcLayout leaves only the
''' selected tab's panel visible.
''' </summary>
Public Class MainWindowTests
    Inherits FormsTest

    <Fact>
    Public Sub StartsWithOneTabHoldingWebBrowser1AndShowsConnected()
        Dim form = ShowForm1()
        Assert.Equal(1, form.TabControl1.Tabs.Count)
        Assert.Same(form.WebBrowser1, form.TabControl1.SelectedTab.AttachedControl.Controls(0))
        Assert.True(form.sbtnConnection.Value)
        Assert.Equal("Connected", form.sbtnConnection.Text)
    End Sub

    <Fact>
    Public Sub CheckConnectionSetsTheSwitchToConnected()
        Dim form = ShowForm1()
        form.sbtnConnection.Value = False
        form.btnCheckConnection.PerformClick()
        Assert.Equal("Connected", form.sbtnConnection.Text)
    End Sub

    <Fact>
    Public Sub NewTabAddsAndSelectsABrowserTabNamedByTheSetting()
        Dim form = ShowForm1()
        form.txtURL.Text = "http://example.com/"
        form.btnNTab.PerformClick()
        Dim tab = form.TabControl1.SelectedTab
        Assert.Equal(2, form.TabControl1.Tabs.Count)
        Assert.Equal(WebbySettings.NewTab, tab.Text)
        Assert.IsType(Of WebBrowser)(tab.AttachedControl.Controls(0))
        Assert.True(tab.AttachedControl.Visible)
        ' The first tab's panel is hidden once the new tab is selected.
        Assert.False(form.TabControlPanel1.Visible)
        Assert.Equal("", form.txtURL.Text)
    End Sub

    <Fact>
    Public Sub CloseCurrentTabRemovesTheSelectedTabButNeverTheLast()
        Dim form = ShowForm1()
        Assert.False(form.btnCTab.Enabled)
        form.btnNTab.PerformClick()
        Dim added = form.TabControl1.SelectedTab
        form.btnCTab.PerformClick()
        Assert.DoesNotContain(added, form.TabControl1.Tabs)
        Assert.False(form.TabControl1.Controls.Contains(added.AttachedControl))
        ' The selected second tab is removed, and SelectedTabIndex 1 now equals the new Count of
        ' 1. TabCollection.RemoveItem therefore steps the selection back to index 0, which is
        ' TabItem1.
        Assert.Same(form.TabItem1, form.TabControl1.SelectedTab)
        Assert.True(form.TabControlPanel1.Visible)
        Assert.False(form.btnCTab.Enabled)
    End Sub

    <Fact>
    Public Sub TrayButtonHidesTheWindowAndTheTrayMenuShowsIt()
        Dim form = ShowForm1()
        form.btnSysTray.PerformClick()
        Assert.False(form.Visible)
        form.ShowToolStripMenuItem.PerformClick()
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub SolidColourSettingChoosesTheColourOrTheBackgroundImage()
        WebbySettings.SldClr = True
        WebbySettings.Colour = Color.Red
        Dim form = ShowForm1()
        Assert.Equal(Color.Red, form.Panel1.BackColor)
        Assert.Null(form.Panel1.BackgroundImage)
        ' After disposal, the next default-instance access builds a new Form1, which reads SldClr
        ' as False.
        form.Dispose()

        WebbySettings.SldClr = False
        Assert.NotNull(ShowForm1().Panel1.BackgroundImage)
    End Sub

    <Fact>
    Public Sub SuppressScriptErrorsSettingReachesWebBrowser1()
        WebbySettings.SES = True
        Assert.True(ShowForm1().WebBrowser1.ScriptErrorsSuppressed)
    End Sub
End Class
