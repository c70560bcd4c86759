' Windows Forms and its drawing library under Mono are not safe to use from two threads at once,
' so the test classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ApplicationTests

    ' Reaches the start's protected form factory, as the application framework does when it runs.
    Private Class Start : Inherits My.MyApplication
        Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Sub StartsWithAFormHoldingTheConnectButton()
        Dim start As New Start
        Assert.True(start.SaveMySettingsOnExit)
        Using form = start.CreateMainForm()
            Dim button = Assert.IsType(Of FusionButton)(Assert.Single(form.Controls))
            Assert.Equal("Connect", button.Text)
        End Using
    End Sub

    <Fact>
    Sub SavesTheSettingsWhenTheApplicationShutsDown()
        Dim saved = False
        AddHandler My.Settings.Default.SettingsSaving, Sub() saved = True
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnShutdown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(My.Application, Nothing)
        Assert.True(saved)
    End Sub

    <Fact>
    Sub LoadsEveryImageResource()
        For Each image In {My.Resources.Actions_network_connect_icon__1_, My.Resources.alprox, My.Resources.alprox1, My.Resources.Apps_system_software_update_icon,
                           My.Resources.disconnect_icon, My.Resources.proxy_server_icon, My.Resources.radio_online, My.Resources.Zoom_icon}
            Assert.IsType(Of Bitmap)(image)
        Next
    End Sub

End Class
