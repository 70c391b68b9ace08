''' <summary>
''' Covers adding, paging, saving and deleting elements of the chain held in the form.
''' </summary>
Public Class KetteTests

    <Fact>
    Public Sub Elemente_hinzufuegen_blaettern_festlegen_und_loeschen()
        Dim f As frmCalc = Starten()

        f.edtNi.Text = "1"
        f.btnAdd.PerformClick()
        f.edtNi.Text = "2"
        ' mniCalc1_add appends like btnAdd.
        f.mniCalc1_add.PerformClick()
        f.edtNi.Text = "3"
        Assert.Equal("Maßelement 3 von 3", f.grpElement.Text)

        ' Weiter und zurück laufen über die Enden hinaus im Kreis.
        f.btnRight.PerformClick()
        Assert.Equal("Maßelement 1 von 3", f.grpElement.Text)
        Assert.Equal("1", f.edtNi.Text)
        f.btnLeft.PerformClick()
        Assert.Equal("3", f.edtNi.Text)
        f.mniCalc1_bck.PerformClick()
        Assert.Equal("2", f.edtNi.Text)
        f.mniCalc1_nxt.PerformClick()
        f.mniCalc1_bck.PerformClick()

        ' Paging ends on element 2, held at column 2 - gintIDMin = 1 of adblValue, and row 2 there
        ' takes the saved upper deviation.
        f.edtGoi.Text = "0.5"
        f.mniCalc1_save.PerformClick()
        Assert.Equal(0.5, f.adblValue(2, 1))

        ' Löschen rückt die späteren Elemente nach; das letzte zu löschen zeigt das neue letzte.
        f.mniCalc1_del.PerformClick()
        ' After element 2 is deleted, the former third one (N = 3) is second of two.
        Assert.Equal("Maßelement 2 von 2", f.grpElement.Text)
        Assert.Equal("3", f.edtNi.Text)
        f.btnDel.PerformClick()
        Assert.Equal("Maßelement 1 von 1", f.grpElement.Text)
        Assert.Equal("1", f.edtNi.Text)

        ' Das einzige Element zu löschen leert es ganz.
        f.chbNorm.Checked = True
        f.btnDel.PerformClick()
        Assert.Equal("0", f.edtNi.Text)
        Assert.False(f.chbNorm.Checked)

        f.btnAdd.PerformClick()
        ' Deleting all leaves one element whose first value is 0.
        f.mniCalc1_delall.PerformClick()
        Assert.Equal("Maßelement 1 von 1", f.grpElement.Text)
        Assert.Equal(0, f.adblValue(0, 0))
    End Sub

    <Fact>
    Public Sub Loeschen_zeigt_das_folgende_Element_mit_seinen_Werten()
        Dim f As frmCalc = Starten()

        Element(f, "10", "0.1", "-0.1", True, 0)
        f.btnAdd.PerformClick()
        Element(f, "5", "0.1", "-0.1", False, 3)
        f.btnLeft.PerformClick()
        ' Deleting the first of two shows the following element with its own direction and
        ' distribution; being a minus element, it alone gives -5.0.
        f.btnDel.PerformClick()

        Assert.True(f.rbtDirMinus.Checked)
        Assert.Equal("Normal", f.cmbDist.Text)
        f.btnCalc.PerformClick()
        Assert.Equal("-5.0", f.edtAritM.Text)
    End Sub

    <Fact>
    Public Sub Neu_ohne_ungespeicherte_Aenderung_setzt_die_Kette_zurueck()
        Dim f As frmCalc = Starten()

        f.btnAdd.PerformClick()
        f.edtNi.Text = "4"
        ' After mniCalc1_save, mniNew needs no answer and resets chain and title.
        f.mniCalc1_save.PerformClick()
        f.mniNew.PerformClick()

        Assert.Equal("Maßelement 1 von 1", f.grpElement.Text)
        Assert.Equal("0", f.edtNi.Text)
        Assert.Equal("stat:tol", f.Text)
    End Sub

End Class
