''' <summary>
''' Startet frmCalc für jeden Test neu, wie das Programm es startet: als Standardinstanz, mit den
''' Standardwerten der Einstellungen.
''' </summary>
Module Programm

    Function Starten() As frmCalc
        gblnSave = False
        App.Forms.frmCalc = Nothing
        App.Forms.frmTolWidth = Nothing
        App.Forms.frmTolSynthese = Nothing
        App.Settings.Reload()
        gblnErw = False

        App.Forms.frmCalc.Show()
        Application.DoEvents()

        Return App.Forms.frmCalc
    End Function

    ''' <summary>
    ''' Gibt das gezeigte Element frei (ISO 14405) ein.
    ''' </summary>
    Sub Element(ByVal f As frmCalc, ByVal N As String, ByVal Go As String, ByVal Gu As String, ByVal plus As Boolean, ByVal Verteilung As Integer)
        f.edtNi.Text = N
        f.edtGoi.Text = Go
        f.edtGui.Text = Gu
        f.rbtDirPlus.Checked = plus
        f.rbtDirMinus.Checked = Not plus
        f.cmbDist.SelectedIndex = Verteilung
    End Sub

    ''' <summary>
    ''' Aktiviert das Formular, wie es ein Fenstermanager beim Anzeigen tut: unter Xvfb ohne
    ''' Fenstermanager meldet Mono das Aktivieren nicht.
    ''' </summary>
    Sub Aktivieren(ByVal frm As Form)
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Führt aktion mit dem nächsten modalen Dialog aus, sobald er offen ist.
    ''' </summary>
    Sub ImDialog(ByVal aktion As Action(Of Form))
        Dim tmr As New Timer With {.Interval = 300}

        AddHandler tmr.Tick, Sub()
                                 tmr.Stop()
                                 aktion(Application.OpenForms(Application.OpenForms.Count - 1))
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>
    ''' Beantwortet den nächsten Dateidialog mit der Datei strPfad.
    ''' </summary>
    Sub DateiWaehlen(ByVal strPfad As String)
        ImDialog(Sub(dlg)
                     dlg.ActiveControl.Text = strPfad
                     CType(dlg.AcceptButton, Button).PerformClick()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Beantwortet die nächste Frage mit der Schaltfläche strText ("Yes", "No", "Cancel").
    ''' </summary>
    Sub Antworten(ByVal strText As String)
        ImDialog(Sub(dlg) dlg.Controls.OfType(Of Button)().First(Function(b) b.Text = strText).PerformClick())
    End Sub

End Module
