''' <summary>
''' Each test gets a fresh frmCalc from Starten, fills elements through Element, appends them with
''' btnAdd and then computes by button or menu, comparing the formatted text of the result boxes.
''' The element still shown when calculating counts without a final btnAdd: in the first test six
''' elements give the mean 50 - 20 - 10 + 5 - 0 + 0 = 25.0. Since results are compared as text, the
''' assertions also fix the rounding of each box.
''' </summary>
Public Class BerechnungTests

    <Fact>
    Public Sub Schliessmass_ueber_alle_Verteilungen()
        Dim f As frmCalc = Starten()

        Element(f, "50", "0.1", "-0.1", True, 0)
        f.btnAdd.PerformClick()
        Element(f, "20", "0.1", "0", False, 1)
        f.btnAdd.PerformClick()
        Element(f, "10", "0.2", "0", False, 2)
        ' edtTrapQ is set while the third element is shown, before btnAdd, so q = 0.5 belongs to
        ' that element.
        f.edtTrapQ.Text = "0.5"
        f.btnAdd.PerformClick()
        Element(f, "5", "0.05", "-0.05", True, 3)
        f.btnAdd.PerformClick()
        Element(f, "0", "0.1", "0", False, 4)
        f.btnAdd.PerformClick()
        Element(f, "0", "0.1", "0", True, 5)
        f.mniCalc_Schliess.PerformClick()

        ' Plus elements add Go and Gu, minus elements add -Gu and -Go: Go = 0.1 + 0.05 + 0.1 =
        ' 0.25, Gu = -0.1 - 0.05 - 0.1 - 0.2 - 0.1 = -0.55, and T = 0.2 + 0.1 + 0.2 + 0.1 + 0.1 +
        ' 0.1 = 0.8.
        Assert.Equal("25.0", f.edtAritM.Text)
        Assert.Equal("0.25", f.edtAritGo.Text)
        Assert.Equal("-0.55", f.edtAritGu.Text)
        Assert.Equal("0.8", f.edtAritT.Text)
        ' k: 12, 18, (1 + q²)·24 = 30, 6² = 36, BNV 24.767, BNV2 20.969
        Assert.Equal("0.07987896", f.edtStats.Text)
        Assert.Equal("0.47927", f.edtTs.Text)
        Assert.Equal("1.6692", f.edtState.Text)
        Assert.Equal("24.88185", f.edtStatM.Text)
        Assert.Equal(Chr(177) & "0.2396", f.edtStatG.Text)

        ' Der Maßplan ist gezeichnet: schwarze Linien auf Weiß.
        Application.DoEvents()
        ' DoEvents lets the pending paint run first; the bitmap is copied from the screen, so the
        ' form must be shown, and the pixel at x = 50 on the middle row must lie on a drawn line.
        Dim bmp As New Bitmap(f.picPlan.Width, f.picPlan.Height)
        Graphics.FromImage(bmp).CopyFromScreen(f.picPlan.PointToScreen(Point.Empty), Point.Empty, f.picPlan.Size)
        Assert.Equal(Color.Black.ToArgb(), bmp.GetPixel(50, f.picPlan.Height \ 2).ToArgb())
    End Sub

    <Fact>
    Public Sub Zwei_Rechteckelemente_nutzen_die_Normalverteilung()
        Dim f As frmCalc = Starten()

        Element(f, "10", "0.1", "-0.1", True, 0)
        f.btnAdd.PerformClick()
        Element(f, "5", "0.05", "-0.05", False, 0)
        ' Traced: Ta = 0.3, 1 - Φ(3) ≈ 0.00135, 2·0.2·0.1·0.00135 = 0.000054, whose root is
        ' 0.00735, so Ts = 0.3 - 0.0147 = 0.2853.
        f.btnCalc.PerformClick()

        ' Ts = Ta - 2·√(2·T1·T2·(1 - Φ(3)))
        Assert.Equal("0.2853", f.edtTs.Text)
    End Sub

    <Fact>
    Public Sub Einzelmass_Erweiterung_weitet_alle_ausser_dem_Normteil()
        Dim f As frmCalc = Starten()

        Element(f, "30", "0.1", "-0.1", True, 0)
        f.btnAdd.PerformClick()
        Element(f, "10", "0.1", "-0.1", False, 0)
        ' chbNorm is checked while the second element (N = 10) is shown, so only that element is
        ' marked.
        f.chbNorm.Checked = True
        f.btnAdd.PerformClick()
        Element(f, "5", "0.1", "-0.1", False, 0)
        f.btnAdd.PerformClick()
        Element(f, "5", "0.1", "-0.1", False, 0)
        f.btnCalc.PerformClick()
        f.mniCalc_EErw.PerformClick()

        ' e = Ta / Ts = 0.8 / (6·0.2/√12·2) = 1.1547: T' = e·T, Go' und Gu' je (e - 1)·T/2 weiter.
        Assert.Equal("5.11547", f.edtGoneu.Text)
        Assert.Equal("4.88453", f.edtGuneu.Text)
        Assert.Equal("0.23094", f.edtTneu.Text)
        ' Widened chain: mean 30 - 10 - 5 - 5 = 10.0, s = 0.8/6 = 0.13333333 and ±3s = ±0.4000,
        ' which is Ta/2.
        Assert.Equal("10.0", f.edtStatMneu.Text)
        Assert.Equal("0.13333333", f.edtStatsneu.Text)
        Assert.Equal(Chr(177) & "0.4000", f.edtStatTneu.Text)

        ' Two steps left from the fourth element reach the checked second one, whose limits stay
        ' 10.1 and 9.9.
        f.btnLeft.PerformClick()
        f.btnLeft.PerformClick()
        Assert.Equal("10.1", f.edtGoneu.Text)
        Assert.Equal("9.9", f.edtGuneu.Text)
    End Sub

    <Fact>
    Public Sub Toleranzsynthese_verteilt_T_nach_k_und_u()
        Dim f As frmCalc = Starten()

        f.mniCalc_Synth.PerformClick()
        Dim s As frmTolSynthese = App.Forms.frmTolSynthese
        s.edtT.Text = "0.6"
        s.edtu.Text = "3"
        s.edtk1.Text = "1"
        s.edtu1.Text = "3"
        s.edtk2.Text = "1"
        s.edtu2.Text = "3"
        s.edtk3.Text = "1"
        s.edtu3.Text = "x"
        ' With u3 not numeric, T3 is 0 and the total is shared by two equal elements: 0.6/√2 =
        ' 0.4243 each.
        s.btnSynth.PerformClick()
        Assert.Equal(0.4243, CDbl(s.edtT1.Text), 4)
        Assert.Equal(0.4243, CDbl(s.edtT2.Text), 4)
        Assert.Equal("0", s.edtT3.Text)

        s.edtT.Text = "x"
        s.edtk2.Text = "2"
        s.btnSynth.PerformClick()
        Assert.Equal(0.4243, CDbl(s.edtT2.Text), 4)
    End Sub

    <Fact>
    Public Sub Toleranzweite_zeigt_Faktor_und_Anteil()
        Dim f As frmCalc = Starten()

        f.mniTolWidth.PerformClick()
        Dim w As frmTolWidth = App.Forms.frmTolWidth
        ' Aktivieren runs OnActivated so the window fills its boxes; k = 6 pairs with 99.73002 %,
        ' the share of a normal distribution within ±3σ.
        Aktivieren(w)
        Assert.Equal("6", w.edtTolWidth.Text)
        Assert.Equal("99.73002", w.edtTolArea.Text)

        w.edtTolArea.Focus()
        w.edtTolArea.Text = "95"
        Assert.Equal("3.91993", w.edtTolWidth.Text)

        w.edtTolWidth.Text = "k"
        Assert.Equal("s = " & Chr(177) & "k*s", w.lblTolWidth2.Text)
    End Sub

    <Fact>
    Public Sub Neue_Toleranzweite_gilt_fuer_alle_Normalelemente()
        Dim f As frmCalc = Starten()

        Element(f, "10", "0.05", "-0.05", True, 3)
        f.btnAdd.PerformClick()
        Element(f, "5", "0.05", "-0.05", False, 3)
        f.btnCalc.PerformClick()
        ' Each element has T = 0.1, so Ts = √(0.1² + 0.1²) = 0.14142.
        Assert.Equal("0.14142", f.edtTs.Text)

        f.mniTolWidth.PerformClick()
        Dim w As frmTolWidth = App.Forms.frmTolWidth
        Aktivieren(w)
        w.edtTolWidth.Focus()
        w.edtTolWidth.Text = "4"
        w.btnTolWidth.PerformClick()

        ' Ts = k·s0 hängt nicht von k ab, wenn jedes s = T/k ist.
        Assert.Equal(4.0, App.Settings.TolWidth)
        Assert.Equal("0.14142", f.edtTs.Text)
    End Sub

End Class
