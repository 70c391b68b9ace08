Namespace My

    ' Startet das Programm mit frmCalc als Hauptformular; die Einstellungen werden beim Beenden
    ' gespeichert.
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.statTol.frmCalc
        End Sub

    End Class

End Namespace
