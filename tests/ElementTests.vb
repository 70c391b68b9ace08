''' <summary>
''' Checks the entry of one element: free deviations, ISO 286 fits and default settings taken over
''' by new elements.
''' </summary>
Public Class ElementTests

    <Fact>
    Public Sub Freie_Abmasse_geben_T_und_Grenzmasse()
        Dim f As frmCalc = Starten()

        Element(f, "10", "0.1", "-0.2", True, 0)
        ' T = 0.1 - (-0.2) = 0.3, compared as a number to 10 places; the limits are 10 + 0.1 and
        ' 10 - 0.2.
        Assert.Equal(0.3, CDbl(f.edtTi.Text), 10)
        Assert.Equal("10.1", f.edtGo.Text)
        Assert.Equal("9.8", f.edtGu.Text)

        ' Ein nicht numerisches N zählt als 0.
        f.edtNi.Text = "x"
        Assert.Equal("0.1", f.edtGo.Text)
        Assert.Equal("-0.2", f.edtGu.Text)

        ' Ein leeres Abmaß zählt beim Berechnen als 0.
        f.edtGoi.Text = ""
        f.btnCalc.PerformClick()
        ' With Go empty as 0, T = 0 - (-0.2) = 0.2.
        Assert.Equal("0.2", f.edtAritT.Text)
    End Sub

    <Fact>
    Public Sub ISO286_Passung_gibt_Abmasse_und_Berechnen_nutzt_sie()
        Dim f As frmCalc = Starten()

        f.rbtTolChar.PerformClick()
        f.rbtHole.PerformClick()
        ' Class and grade are chosen by looking up their entries in the combo boxes; 25 H7 is
        ' 0/+21 µm, so T = 0.021.
        f.cmbTolChar.SelectedIndex = f.cmbTolChar.Items.IndexOf("H")
        f.cmbTolCharValue.SelectedIndex = f.cmbTolCharValue.Items.IndexOf("7")
        f.edtNi.Text = "25"
        Assert.Equal(0.021, CDbl(f.edtGoi.Text), 10)
        Assert.Equal(0, CDbl(f.edtGui.Text), 10)
        Assert.Equal(0.021, CDbl(f.edtTi.Text), 10)

        f.btnCalc.PerformClick()
        Assert.Equal("25.0", f.edtAritM.Text)
        Assert.Equal("0.021", f.edtAritGo.Text)
        Assert.Equal("0.021", f.edtAritT.Text)

        ' Für eine Welle kommt das obere Abmaß aus ES: 25 g6 ist -7/-20 µm.
        f.rbtShaft.PerformClick()
        f.cmbTolChar.SelectedIndex = f.cmbTolChar.Items.IndexOf("g")
        f.cmbTolCharValue.SelectedIndex = f.cmbTolCharValue.Items.IndexOf("6")
        Assert.Equal(-0.007, CDbl(f.edtGoi.Text), 10)
        Assert.Equal(-0.02, CDbl(f.edtGui.Text), 10)
        ' T = -0.007 - (-0.020) = 0.013.
        Assert.Equal(0.013, CDbl(f.edtTi.Text), 10)
    End Sub

    <Fact>
    Public Sub Standardwerte_setzen_Haken_und_gelten_fuer_neue_Elemente()
        Dim f As frmCalc = Starten()

        f.mniSetDef_FormShaft.PerformClick()
        f.mniSetDef_Tol286.PerformClick()
        f.mniSetDef_DirMinus.PerformClick()
        f.mniSetDef_DistNorm.PerformClick()
        ' Each default menu pair acts as one choice: checking one entry unchecks the other.
        Assert.True(f.mniSetDef_FormShaft.Checked)
        Assert.False(f.mniSetDef_FormHole.Checked)
        Assert.True(f.mniSetDef_Tol286.Checked)
        Assert.False(f.mniSetDef_Tol14405.Checked)
        Assert.True(f.mniSetDef_DirMinus.Checked)
        Assert.False(f.mniSetDef_DirPlus.Checked)
        Assert.True(f.mniSetDef_DistNorm.Checked)
        Assert.False(f.mniSetDef_DistRec.Checked)

        ' The element added next takes over all four defaults.
        f.btnAdd.PerformClick()
        Assert.True(f.rbtShaft.Checked)
        Assert.True(f.rbtTolChar.Checked)
        Assert.True(f.rbtDirMinus.Checked)
        Assert.Equal("Normal", f.cmbDist.Text)
    End Sub

End Class
