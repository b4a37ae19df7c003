<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens Webby's forms as the program does, through their default instances, and closes them and
''' resets the settings after each test.
''' </summary>
Public MustInherit Class FormsTest
    Implements IDisposable

    Friend ReadOnly Property WebbySettings As Global.Webby.My.MySettings = Global.Webby.My.MySettings.Default

    Protected Function ShowForm1() As Global.Webby.Form1
        Dim form = Global.Webby.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Runs act, and answer on the first modal window that opens while act runs.
    ''' </summary>
    Protected Sub Answer(act As Action, answer As Action(Of Form))
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                       If dialog IsNot Nothing Then
                                           timer.Stop()
                                           answer(dialog)
                                       End If
                                   End Sub
            timer.Start()
            act()
        End Using
    End Sub

    Protected Shared Sub Click(dialog As Form, text As String)
        dialog.Controls.OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
        WebbySettings.Reset()
    End Sub
End Class
