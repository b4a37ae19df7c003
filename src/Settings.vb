''' <summary>
''' Holds the buttons that change Webby's user settings: Homepage and NewTab come either from a
''' typed URL or from the page open in Form1's selected tab, Colour comes from a colour dialog, and
''' another button links .html and .htm files to the program. Every button writes to My.Settings and
''' nothing more, so the values are saved only when this window closes.
''' </summary>
Public Class Settings

    Private Sub btnChangeHomepage_Click(sender As Object, e As EventArgs) Handles btnChangeHomepage.Click
        ' InputBox gives an empty string on Cancel, and that empty string is also stored as the
        ' homepage.
        Dim NewUrl As String = InputBox("Please type the URL below:", "Changing Homepage", My.Settings.Homepage)
        My.Settings.Homepage = NewUrl
    End Sub

    Private Sub btnCurrentHomepage_Click(sender As Object, e As EventArgs) Handles btnCurrentHomepage.Click
        ' Takes the first control of the selected tab's panel to be its WebBrowser, and CType
        ' throws InvalidCastException if that control is anything else.
        My.Settings.Homepage = CType(Form1.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Url.ToString
    End Sub

    Private Sub btnCurrentNewTab_Click(sender As Object, e As EventArgs) Handles btnCurrentNewTab.Click
        My.Settings.NewTab = CType(Form1.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Url.ToString
    End Sub

    Private Sub btnChangeNewTab_Click(sender As Object, e As EventArgs) Handles btnChangeNewTab.Click
        Dim NewUrl As String = InputBox("Please type the URL below:", "Changing New Tab page", My.Settings.NewTab)
        My.Settings.NewTab = NewUrl
    End Sub

    Private Sub btnAssociate_Click(sender As Object, e As EventArgs) Handles btnAssociate.Click
        ' Builds the executable path from the install folder and the assembly title, so the file's
        ' name has to match that title.
        Dim app As String = My.Application.Info.DirectoryPath & "\" & My.Application.Info.Title & ".exe"
        Form1.associate(".html", "HTMLFile", app)
        Form1.associate(".htm", "HTMFile", app)
    End Sub

    Private Sub btnColour_Click(sender As Object, e As EventArgs) Handles btnColour.Click
        ' The dialog opens on the current colour, and only OK stores a new one, so Cancel leaves
        ' the setting as it was.
        ColorDialog1.Color = My.Settings.Colour
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            My.Settings.Colour = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' The tray menu's Exit ends Webby with End, which skips the save on exit, so the settings are
    ''' saved here. Form1 reads them at its next start.
    ''' </summary>
    Private Sub Settings_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.Save()
    End Sub
End Class
