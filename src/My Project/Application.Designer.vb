' Starts the program: My.Application opens MainMenu as the main form.
Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Color_Table_Creator_for_GRX_WSV3.MainMenu
        End Sub

    End Class

End Namespace
