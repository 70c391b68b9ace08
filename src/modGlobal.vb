Module modGlobal

    Public Const gintCol As Integer = 19 ' Zeilen 0 bis 18 von adblValue
    Public Const gintIDMin As Integer = 1 ' ID des ersten Maßelements, Array-Index ist ID - gintIDMin
    Public title As String = "stat:tol" ' Fenstertitel
    Public gblnSave As Boolean = False ' ungespeicherte Änderungen
    Public gblnErw As Boolean = False ' Einzelmaß-Erweiterung eingeschaltet

    ''' <summary>
    ''' Setzt die Einstellungen auf eine neue Maßkette mit einem Element.
    ''' </summary>
    Public Sub InitSettings()
        My.Settings.ID = gintIDMin
        My.Settings.IDMax = 1
    End Sub

End Module
