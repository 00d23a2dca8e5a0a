Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Runs the Gravitation4 entry point in-process, closes its first open form on the first idle tick,
''' then checks that the shown form's caption equals the assembly title and that settings were saved
''' exactly once.
''' </summary>
Public Class ApplicationTests

    <Fact>
    Public Sub MainShowsTitledFormAndSavesSettingsOnceAtShutdown()
        Dim program = GetType(Global.Gravitation4.My.MySettings).Assembly
        Dim saves = 0
        AddHandler Global.Gravitation4.My.Settings.SettingsSaving, Sub(sender, e) saves += 1
        Assert.Same(Global.Gravitation4.My.MySettings.Default, Global.Gravitation4.My.Settings)
        Dim title As String = Nothing
        Dim onIdle As EventHandler =
            Sub(sender, e)
                ' Unhooking first limits this handler to one run, so later idle events never touch
                ' OpenForms(0).
                RemoveHandler Application.Idle, onIdle
                Dim form = Application.OpenForms(0)
                If form.Visible Then title = form.Text
                form.Close()
            End Sub
        AddHandler Application.Idle, onIdle
        ' Invoke returns only after the program's message loop ends, so the asserts below see the
        ' final state.
        program.EntryPoint.Invoke(Nothing, {New String() {}})
        Assert.Equal(program.GetCustomAttribute(Of AssemblyTitleAttribute)().Title, title)
        Assert.Equal(1, saves)
    End Sub
End Class
