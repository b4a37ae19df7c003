Imports Microsoft.Win32

Public Class SettingsWindowTests
    Inherits FormsTest

    Private Function ShowSettings() As Global.Webby.Settings
        ShowForm1().btnSettings.PerformClick()
        Return Global.Webby.My.MyProject.Forms.Settings
    End Function

    Private Sub TypeIntoInputBox(button As Button, text As String)
        Answer(Sub() button.PerformClick(),
               Sub(box)
                   ' InputBox's window should hold exactly one text box; Single fails the test if
                   ' there are none or several.
                   box.Controls.OfType(Of TextBox).Single().Text = text
                   Click(box, "OK")
               End Sub)
    End Sub

    <Fact>
    Public Sub InputBoxesChangeTheHomepageAndTheNewTabPage()
        Dim settings = ShowSettings()
        TypeIntoInputBox(settings.btnChangeHomepage, "http://home.example/")
        TypeIntoInputBox(settings.btnChangeNewTab, "http://newtab.example/")
        Assert.Equal("http://home.example/", WebbySettings.Homepage)
        Assert.Equal("http://newtab.example/", WebbySettings.NewTab)
    End Sub

    <Fact>
    Public Sub CheckBoxesAndColourAreSavedWhenTheWindowCloses()
        Dim settings = ShowSettings()
        settings.chkSES.Checked = True
        settings.chkSldClr.Checked = True
        Answer(Sub() settings.btnColour.PerformClick(),
               Sub(dialog)
                   ' btnColour_Click reads ColorDialog1.Color only after ShowDialog returns OK, so
                   ' the colour set while the dialog is open is the one stored.
                   settings.ColorDialog1.Color = Color.Red
                   Click(dialog, "OK")
               End Sub)
        settings.Close()
        ' Close raises FormClosed, which saves the settings. Reload then rereads them, so the
        ' asserts see what was written rather than what was held in memory.
        WebbySettings.Reload()
        Assert.True(WebbySettings.SES)
        Assert.True(WebbySettings.SldClr)
        ' Color equality also compares whether a colour is a named one, so only the ARGB values
        ' are compared.
        Assert.Equal(Color.Red.ToArgb(), WebbySettings.Colour.ToArgb())
    End Sub

    <Fact>
    Public Sub AssociationMakesWebbyOpenHtmlFiles()
        Dim info = Global.Webby.My.MyProject.Application.Info
        ShowSettings().btnAssociate.PerformClick()
        Assert.Equal("HTMLFile", Registry.ClassesRoot.OpenSubKey(".html").GetValue(""))
        ' The expected command starts with the same path that btnAssociate_Click builds from the
        ' application directory and the assembly title.
        Assert.Equal(info.DirectoryPath & "\" & info.Title & ".exe %L", Registry.ClassesRoot.OpenSubKey("HTMLFile\shell\open\command").GetValue(""))
    End Sub
End Class
