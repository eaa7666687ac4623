Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Convertisseur_Modelisme.FormConvertir
        End Sub

    End Class

End Namespace
