''' <summary>
''' A chain goes through a .tol file and back, with file and message dialogs answered by the timers
''' from Programm; INIDatei is also checked on its own.
''' </summary>
Public Class DateiTests

    <Fact>
    Public Sub Gespeicherte_Kette_kommt_beim_Oeffnen_gleich_zurueck()
        Dim strDatei As String = IO.Path.Combine(IO.Path.GetTempPath(), "statTol_kette.tol")
        Dim f As frmCalc = Starten()

        ' Eine ältere, längere Kette in der Datei wird ganz ersetzt.
        IO.File.WriteAllText(strDatei, "[3]" & vbLf & "0=1" & vbLf)
        Element(f, "40", "0.1", "-0.1", True, 1)
        f.btnAdd.PerformClick()
        Element(f, "25", "0.05", "0", False, 3)
        f.btnAdd.PerformClick()
        Element(f, "10", "0.2", "0", False, 2)
        f.edtTrapQ.Text = "0.5"

        ' Gespeichert wird auch das gezeigte Element, ohne vorher zu berechnen; die Frage nach
        ' dem Überschreiben wird mit OK beantwortet.
        DateiWaehlen(strDatei)
        ImDialog(Sub(dlg) Antworten("OK"))
        f.mniSave.PerformClick()
        f.btnCalc.PerformClick()
        ' Results are taken after saving, to be matched against the reopened chain.
        Dim astrErgebnis() As String = {f.edtAritM.Text, f.edtAritT.Text, f.edtStatM.Text, f.edtStats.Text, f.edtTs.Text}
        Antworten("No")
        f.mniNew.PerformClick()
        Assert.Equal("Maßelement 1 von 1", f.grpElement.Text)

        DateiWaehlen(strDatei)
        f.mniOpen.PerformClick()
        Assert.Equal("stat:tol [" & strDatei & "]", f.Text)
        Assert.Equal("Maßelement 1 von 3", f.grpElement.Text)
        Assert.Equal("40", f.edtNi.Text)
        ' Distribution index 1 comes back as "Dreieck" and index 3 as "Normal", each with its own
        ' element.
        Assert.Equal("Dreieck", f.cmbDist.Text)
        f.btnRight.PerformClick()
        Assert.Equal("25", f.edtNi.Text)
        Assert.Equal("0.05", f.edtGoi.Text)
        Assert.True(f.rbtDirMinus.Checked)
        Assert.Equal("Normal", f.cmbDist.Text)
        f.btnRight.PerformClick()
        Assert.Equal("0.5", f.edtTrapQ.Text)

        f.btnCalc.PerformClick()
        Assert.Equal(astrErgebnis, {f.edtAritM.Text, f.edtAritT.Text, f.edtStatM.Text, f.edtStats.Text, f.edtTs.Text})
    End Sub

    <Fact>
    Public Sub INIDatei_ersetzt_Schluessel_und_liest_sonst_den_Standardwert()
        Dim strDatei As String = IO.Path.Combine(IO.Path.GetTempPath(), "statTol_ini.tol")
        Dim ini As New Ini.INIDatei

        IO.File.Delete(strDatei)
        ' Section and key are passed as numbers and turned into text; with no file, the default 0
        ' comes back as "0" and no section is counted.
        Assert.Equal("0", ini.IniRead(strDatei, 0, 1, 0, 1024))
        Assert.Equal(0, ini.IniSectionCount(strDatei))

        ini.IniWrite(strDatei, 0, 10, "a")
        ini.IniWrite(strDatei, 1, 1, "b")
        ' Key 1 is inserted at the end of section 0, before "[1]", and the next write replaces key
        ' 10 in place, leaving 2 sections.
        ini.IniWrite(strDatei, 0, 1, "c")
        ini.IniWrite(strDatei, 0, 10, "123456")
        Assert.Equal(2, ini.IniSectionCount(strDatei))
        Assert.Equal("c", ini.IniRead(strDatei, 0, 1, 0, 1024))
        Assert.Equal("123456", ini.IniRead(strDatei, 0, 10, 0, 1024))
        ' A size of 5 keeps 5 - 1 = 4 characters.
        Assert.Equal("1234", ini.IniRead(strDatei, 0, 10, 0, 5))
        Assert.Equal("b", ini.IniRead(strDatei, 1, 1, 0, 1024))
        ' A missing key and a missing section both give the default.
        Assert.Equal("x", ini.IniRead(strDatei, 1, 2, "x", 1024))
        Assert.Equal("x", ini.IniRead(strDatei, 2, 1, "x", 1024))
    End Sub

End Class
