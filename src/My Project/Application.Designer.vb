Namespace My

    'The program starts on the database screen, with the splash shown first.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PELBELIO.frmSelectDatabase
        End Sub

        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.PELBELIO.frmSplash
        End Sub
    End Class
End Namespace
