''' <summary>
''' Checks the start state and closing, with the save question answered by the Programm timers.
''' </summary>
Public Class ProgrammTests

    <Fact>
    Public Sub Start_zeigt_ein_Element_und_den_Titel()
        Dim f As frmCalc = Starten()

        Assert.Equal("Maßelement 1 von 1", f.grpElement.Text)
        Assert.Equal("stat:tol", f.Text)
    End Sub

    <Fact>
    Public Sub Beenden_schliesst_ohne_Frage_und_setzt_die_Kette_zurueck()
        Dim f As frmCalc = Starten()

        f.btnAdd.PerformClick()
        f.mniCalc1_save.PerformClick()
        f.mniClose.PerformClick()
        Application.DoEvents()

        Assert.True(f.IsDisposed)
        ' After closing, IDMax is back to 1 although two elements existed.
        Assert.Equal(1, App.Settings.IDMax)
    End Sub

    <Fact>
    Public Sub Speicherfrage_Abbrechen_laesst_offen_und_Nein_setzt_zurueck()
        Dim f As frmCalc = Starten()

        f.btnAdd.PerformClick()
        Antworten("Cancel")
        f.mniClose.PerformClick()
        Assert.False(f.IsDisposed)
        Assert.Equal("Maßelement 2 von 2", f.grpElement.Text)

        ' Ja, dann den Speicherdialog abbrechen: nichts ist gespeichert, also bleibt es offen.
        Antworten("Yes")
        ' The outer timer fires while the question is open and only starts the inner one, which
        ' 300 ms later cancels the save dialog opened by Yes.
        ImDialog(Sub(dlg) ImDialog(Sub(d) CType(d.CancelButton, Button).PerformClick()))
        f.mniClose.PerformClick()
        Assert.False(f.IsDisposed)
        ' The title still carries no file name.
        Assert.Equal("stat:tol", f.Text)

        Antworten("No")
        f.mniNew.PerformClick()
        Assert.Equal("Maßelement 1 von 1", f.grpElement.Text)
    End Sub

End Class
