<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnChangeHomepage = New System.Windows.Forms.Button()
        Me.btnCurrentHomepage = New System.Windows.Forms.Button()
        Me.btnChangeNewTab = New System.Windows.Forms.Button()
        Me.btnCurrentNewTab = New System.Windows.Forms.Button()
        Me.btnAssociate = New System.Windows.Forms.Button()
        Me.chkSES = New System.Windows.Forms.CheckBox()
        Me.chkSldClr = New System.Windows.Forms.CheckBox()
        Me.btnColour = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        '
        'btnChangeHomepage
        '
        Me.btnChangeHomepage.Location = New System.Drawing.Point(12, 12)
        Me.btnChangeHomepage.Name = "btnChangeHomepage"
        Me.btnChangeHomepage.Size = New System.Drawing.Size(300, 23)
        Me.btnChangeHomepage.TabIndex = 0
        Me.btnChangeHomepage.Text = "Change Homepage..."
        Me.btnChangeHomepage.UseVisualStyleBackColor = True
        '
        'btnCurrentHomepage
        '
        Me.btnCurrentHomepage.Location = New System.Drawing.Point(12, 41)
        Me.btnCurrentHomepage.Name = "btnCurrentHomepage"
        Me.btnCurrentHomepage.Size = New System.Drawing.Size(300, 23)
        Me.btnCurrentHomepage.TabIndex = 1
        Me.btnCurrentHomepage.Text = "Use Current Page as Homepage"
        Me.btnCurrentHomepage.UseVisualStyleBackColor = True
        '
        'btnChangeNewTab
        '
        Me.btnChangeNewTab.Location = New System.Drawing.Point(12, 70)
        Me.btnChangeNewTab.Name = "btnChangeNewTab"
        Me.btnChangeNewTab.Size = New System.Drawing.Size(300, 23)
        Me.btnChangeNewTab.TabIndex = 2
        Me.btnChangeNewTab.Text = "Change New Tab Page..."
        Me.btnChangeNewTab.UseVisualStyleBackColor = True
        '
        'btnCurrentNewTab
        '
        Me.btnCurrentNewTab.Location = New System.Drawing.Point(12, 99)
        Me.btnCurrentNewTab.Name = "btnCurrentNewTab"
        Me.btnCurrentNewTab.Size = New System.Drawing.Size(300, 23)
        Me.btnCurrentNewTab.TabIndex = 3
        Me.btnCurrentNewTab.Text = "Use Current Page as New Tab Page"
        Me.btnCurrentNewTab.UseVisualStyleBackColor = True
        '
        'btnAssociate
        '
        Me.btnAssociate.Location = New System.Drawing.Point(12, 128)
        Me.btnAssociate.Name = "btnAssociate"
        Me.btnAssociate.Size = New System.Drawing.Size(300, 23)
        Me.btnAssociate.TabIndex = 4
        Me.btnAssociate.Text = "Make Webby Open .html and .htm Files"
        Me.btnAssociate.UseVisualStyleBackColor = True
        '
        'chkSES
        '
        Me.chkSES.AutoSize = True
        Me.chkSES.Checked = Global.Webby.My.MySettings.Default.SES
        Me.chkSES.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.Webby.My.MySettings.Default, "SES", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSES.Location = New System.Drawing.Point(12, 157)
        Me.chkSES.Name = "chkSES"
        Me.chkSES.TabIndex = 5
        Me.chkSES.Text = "Suppress script errors"
        Me.chkSES.UseVisualStyleBackColor = True
        '
        'chkSldClr
        '
        Me.chkSldClr.AutoSize = True
        Me.chkSldClr.Checked = Global.Webby.My.MySettings.Default.SldClr
        Me.chkSldClr.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.Webby.My.MySettings.Default, "SldClr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSldClr.Location = New System.Drawing.Point(12, 182)
        Me.chkSldClr.Name = "chkSldClr"
        Me.chkSldClr.TabIndex = 6
        Me.chkSldClr.Text = "Use a solid colour instead of the background image"
        Me.chkSldClr.UseVisualStyleBackColor = True
        '
        'btnColour
        '
        Me.btnColour.Location = New System.Drawing.Point(12, 207)
        Me.btnColour.Name = "btnColour"
        Me.btnColour.Size = New System.Drawing.Size(300, 23)
        Me.btnColour.TabIndex = 7
        Me.btnColour.Text = "Choose Colour..."
        Me.btnColour.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 232)
        Me.Controls.Add(Me.btnChangeHomepage)
        Me.Controls.Add(Me.btnCurrentHomepage)
        Me.Controls.Add(Me.btnChangeNewTab)
        Me.Controls.Add(Me.btnCurrentNewTab)
        Me.Controls.Add(Me.btnAssociate)
        Me.Controls.Add(Me.chkSES)
        Me.Controls.Add(Me.chkSldClr)
        Me.Controls.Add(Me.btnColour)
        Me.Name = "Settings"
        Me.Text = "Settings - Webby"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnChangeHomepage As System.Windows.Forms.Button
    Friend WithEvents btnCurrentHomepage As System.Windows.Forms.Button
    Friend WithEvents btnChangeNewTab As System.Windows.Forms.Button
    Friend WithEvents btnCurrentNewTab As System.Windows.Forms.Button
    Friend WithEvents btnAssociate As System.Windows.Forms.Button
    Friend WithEvents chkSES As System.Windows.Forms.CheckBox
    Friend WithEvents chkSldClr As System.Windows.Forms.CheckBox
    Friend WithEvents btnColour As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

End Class
