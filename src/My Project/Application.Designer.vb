Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.USB_Utilities.USB_Utilites
        End Sub

    End Class

End Namespace
