Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.SaveMySettingsOnExit = True
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Form()
            Me.MainForm.Controls.Add(New FusionButton With {.Text = "Connect", .Location = New Point(12, 12), .Size = New Size(120, 32)})
        End Sub

    End Class

End Namespace
