Namespace My
    ' Startet das Programm mit der Standardinstanz von Form1 als Hauptfenster.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BoFlut.Form1
        End Sub
    End Class
End Namespace
