''' <summary>
''' Holds a chain of dimension elements in adblValue, one slot per element, lets the user page
''' through them and edit one at a time, and computes the closing dimension both arithmetically and
''' statistically. Values move from the controls into the array only through SetValues, and back out
''' only through frmCalc_Refresh, so paging, adding, deleting and calculating each call SetValues
''' first. CalcValues sums the stored elements and returns a width that DrawValues uses to scale its
''' sketch of the chain; CalcErw then derives widened limits from the ratio erw. Chains are read
''' from and written to .tol INI files with one section per element and one key per column, and
''' gblnSave marks unsaved edits for the save prompts.
''' </summary>
Public Class frmCalc
    ''' <summary>
    ''' Row index is a column code, second index is the element slot (ID - gintIDMin): 0 nominal, 1
    ''' free-tolerance flag, 2/3 upper/lower deviation, 4/5 tolerance letter and grade indices, 6
    ''' direction, 7 distribution code, 8 shaft flag, 9/10 signed largest/smallest size, 11 divisor
    ''' k, 12 standard deviation, 13 norm flag, 14/15 widened limits, 18 widened standard deviation.
    ''' Booleans are stored as -1 for True and 0 for False.
    ''' </summary>
    Public adblValue(gintCol, My.Settings.IDMax) As Double ' globales Array
    ''' <summary>
    ''' Set in rbt_CheckedChanged to whichever radio button a click left checked.
    ''' </summary>
    Private selrbt As RadioButton
    ''' <summary>
    ''' The order fixes the codes 0 to 5 used in column 7, in cmbDist and in
    ''' My.Settings.Distribution; SetValues maps each code to its divisor k.
    ''' </summary>
    Public astrDist() As String = {"Rechteck", "Dreieck", "Trapez", "Normal", "BNV", "BNV2"}
    ''' <summary>
    ''' Ratio Ta / Ts from the last CalcValues; starting at 1 means CalcErw widens nothing before a
    ''' first calculation.
    ''' </summary>
    Public erw As Double = 1
    ''' <summary>
    ''' Arithmetic (Ta) and statistical (Ts) closing tolerance, both written by CalcValues.
    ''' </summary>
    Public Ta As Double = 0
    Public Ts As Double = 0

    Private Sub frmCalc_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Runs before InitConst, which reads the My.Settings defaults for hole, ISO mode,
        ' direction and distribution.
        InitSettings()

        Me.Text = title

        InitConst()
        G_Refresh()

        ' InitConst and G_Refresh both leave gblnSave True, so it is cleared last; the freshly
        ' loaded form then counts as having nothing to save.
        gblnSave = False
    End Sub

    Private Sub frmCalc_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Abfrage returns False only on Cancel (in the question or in the save dialog), and
        ' e.Cancel then keeps the form open.
        If Abfrage("Sollen die aktuellen Werte vor dem Beenden gespeichert werden?") = False Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    Private Sub frmCalc_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Puts the array and My.Settings.ID/IDMax back to a single empty element once the form has
        ' closed.
        ResetValues()
    End Sub

    Private Sub frmCalc_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Escape goes through Me.Close, so the FormClosing save prompt still applies.
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' With init True the radio buttons and distribution come from the My.Settings defaults and the
    ''' widened fields are hidden; with init False they come from the stored element and the widened
    ''' fields follow gblnErw. Either way the text and combo values are then loaded from the
    ''' element's array slot.
    ''' </summary>
    Private Sub frmCalc_Refresh(ByVal init As Boolean)
        ' Shows the 1-based position, e.g. "Maßelement 2 von 3" when ID is one above gintIDMin and
        ' IDMax is 3.
        grpElement.Text = "Maßelement " & My.Settings.ID - gintIDMin + 1 & " von " & My.Settings.IDMax

        If init = True Then ' Initialisierung der Form
            ' Hole and ISO are 0/1 settings; Hole = 1 gives shaft False, and CBool turns 0 into
            ' False.
            My.Settings.shaft = Not CBool(My.Settings.Hole)
            My.Settings.TolFree = My.Settings.ISO
            rbtDirPlus.Checked = My.Settings.Direction
            cmbDist.SelectedIndex = My.Settings.Distribution

            ErwVis(False)
        Else
            ' Comparing with 0 turns the stored -1/0 back into True/False.
            My.Settings.shaft = Not adblValue(8, My.Settings.ID - gintIDMin) = 0
            My.Settings.TolFree = Not adblValue(1, My.Settings.ID - gintIDMin) = 0
            rbtDirPlus.Checked = Not adblValue(6, My.Settings.ID - gintIDMin) = 0
            ' Column 7 holds the distribution code, which is also the cmbDist index.
            cmbDist.SelectedIndex = adblValue(7, My.Settings.ID - gintIDMin)

            ErwVis(gblnErw)
        End If

        ' The radio handler is wired to Click, and setting Checked in code raises no Click, so
        ' My.Settings.shaft and TolFree are set above and the buttons are only mirrored from them
        ' here.
        rbtShaft.Checked = My.Settings.shaft
        rbtHole.Checked = Not My.Settings.shaft

        rbtTolFree.Checked = My.Settings.TolFree
        rbtTolChar.Checked = Not My.Settings.TolFree
        cmbTolChar.Enabled = Not My.Settings.TolFree
        cmbTolCharValue.Enabled = Not My.Settings.TolFree
        rbtHole.Enabled = Not My.Settings.TolFree
        rbtShaft.Enabled = Not My.Settings.TolFree

        edtGoi.Enabled = My.Settings.TolFree
        edtGui.Enabled = My.Settings.TolFree

        ' Refills the letter list for shaft or hole before the stored index in column 4 is
        ' selected, so that index picks from the matching list.
        TolCharInit()

        If Not IsNothing(adblValue(0, My.Settings.ID - gintIDMin)) Then
            edtNi.Text = adblValue(0, My.Settings.ID - gintIDMin)
        End If

        ' Each assignment raises a change event that runs G_Refresh, so in ISO 286 mode the
        ' deviation boxes end up recomputed from the selected letter and grade.
        edtGoi.Text = adblValue(2, My.Settings.ID - gintIDMin)
        edtGui.Text = adblValue(3, My.Settings.ID - gintIDMin)
        cmbTolChar.SelectedIndex = adblValue(4, My.Settings.ID - gintIDMin)
        cmbTolCharValue.SelectedIndex = adblValue(5, My.Settings.ID - gintIDMin)
        rbtDirMinus.Checked = Not rbtDirPlus.Checked

        If cmbDist.SelectedIndex = 2 Then
            ' Inverse of the trapezoid divisor in SetValues, k = (1 + q²) · 24: k = 30 gives q =
            ' √(30/24 − 1) = 0.5.
            edtTrapQ.Text = Math.Sqrt(adblValue(11, My.Settings.ID - gintIDMin) / 24 - 1)
        End If

        ' Column 13 decides in CalcErw whether the element's limits are widened.
        chbNorm.Checked = Not adblValue(13, My.Settings.ID - gintIDMin) = 0

        mniCalc_EErw.Checked = gblnErw

        If gblnErw = True Then
            ShowErw()
        End If

        ' Leaves gblnSave set, so closing, New or Open will ask about saving.
        gblnSave = True

        ' Puts the cursor in the nominal size box with its text selected, ready for overtyping.
        edtNi.Focus()
        edtNi.SelectAll()
    End Sub

    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRight.Click
        ' True steps to the next element, wrapping from IDMax back to gintIDMin.
        ShowValues(True)
    End Sub

    Private Sub btnLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLeft.Click
        ShowValues(False)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalc.Click
        Calc()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        Calc_AddItem()
    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDel.Click
        Calc_DelItem()
    End Sub

    Private Sub mniNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniNew.Click
        Me.Text = title
        ' Abfrage returns False only on Cancel, which leaves the current chain untouched.
        If Abfrage("Sollen die aktuellen Werte gespeichert werden?") = False Then Exit Sub
        ResetValues()
        ' frmCalc_Refresh sets gblnSave, so it is cleared afterwards to mark the empty chain as
        ' having nothing to save.
        frmCalc_Refresh(True)

        gblnSave = False
    End Sub

    Private Sub mniOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniOpen.Click
        Oeffnen()
    End Sub

    Private Sub mniSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSave.Click
        Speichern()
    End Sub

    Private Sub mniClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniClose.Click
        Me.Close()
    End Sub

    Private Sub mniCalc1_nxt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniCalc1_nxt.Click
        ShowValues(True)
    End Sub

    Private Sub mniCalc1_bck_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniCalc1_bck.Click
        ShowValues(False)
    End Sub

    Private Sub mniCalc1_add_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniCalc1_add.Click
        Calc_AddItem()
    End Sub

    Private Sub mniCalc1_delall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniCalc1_delall.Click
        ' Discards every element without asking, then blanks the drawing.
        ResetValues()
        frmCalc_Refresh(True)
        ' CreateGraphics draws straight onto picPlan; Using disposes the Graphics object
        ' afterwards.
        Using graficx As Graphics = picPlan.CreateGraphics
            ClearDrawValues(graficx)
        End Using
        gblnSave = False
    End Sub

    Private Sub mniCalc1_save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniCalc1_save.Click
        ' Stores the shown element into the array only; nothing is written to a file.
        SetValues()
        gblnSave = False
    End Sub

    Private Sub mniCalc1_del_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniCalc1_del.Click
        Calc_DelItem()
    End Sub

    Private Sub mniCalc_Schliess_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniCalc_Schliess.Click
        Calc()
    End Sub

    Private Sub mniCalc_EErw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniCalc_EErw.Click
        ' Order matters: the flag is toggled, SetValues stores the shown element, CalcErw widens
        ' using erw from the previous calculation, frmCalc_Refresh shows or hides the widened
        ' fields by the new flag, and Calc recomputes erw last.
        gblnErw = Not gblnErw

        SetValues()
        CalcErw()

        If gblnErw = True Then
            ShowErw()
        End If

        frmCalc_Refresh(False)

        Calc()
    End Sub

    Private Sub mniCalc_Synth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniCalc_Synth.Click
        frmTolSynthese.Show()
    End Sub

    Private Sub mniSetDef_FormHole_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_FormHole.Click
        ' The SetDef handlers only change the defaults and the menu ticks; the defaults reach an
        ' element when Calc_AddItem, New or delete-all runs frmCalc_Refresh(True).
        My.Settings.Hole = 1
        SetDef()
    End Sub

    Private Sub mniSetDef_FormShaft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_FormShaft.Click
        My.Settings.Hole = 0
        SetDef()
    End Sub

    Private Sub mniSetDef_Tol14405_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_Tol14405.Click
        My.Settings.ISO = 1
        SetDef()
    End Sub

    Private Sub mniSetDef_Tol286_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_Tol286.Click
        My.Settings.ISO = 0
        SetDef()
    End Sub

    Private Sub mniSetDef_DirPlus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_DirPlus.Click
        My.Settings.Direction = 1
        SetDef()
    End Sub

    Private Sub mniSetDef_DirMinus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_DirMinus.Click
        My.Settings.Direction = 0
        SetDef()
    End Sub

    Private Sub mniSetDef_DistRec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_DistRec.Click
        My.Settings.Distribution = 0
        SetDef()
    End Sub

    Private Sub mniSetDef_DistTri_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_DistTri.Click
        My.Settings.Distribution = 1
        SetDef()
    End Sub

    Private Sub mniSetDef_DistTrap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_DistTrap.Click
        My.Settings.Distribution = 2
        SetDef()
    End Sub

    Private Sub mniSetDef_DistNorm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_DistNorm.Click
        My.Settings.Distribution = 3
        SetDef()
    End Sub

    Private Sub mniSetDef_DistBNV1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_DistBNV1.Click
        My.Settings.Distribution = 4
        SetDef()
    End Sub

    Private Sub mniSetDef_DistBNV2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniSetDef_DistBNV2.Click
        My.Settings.Distribution = 5
        SetDef()
    End Sub

    Private Sub mniTolWidth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mniTolWidth.Click
        frmTolWidth.Show()
    End Sub

    Private Sub edtNi_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles edtNi.TextChanged
        ' Every keystroke re-parses the nominal size and recomputes the limits.
        G_Refresh()
    End Sub

    Private Sub edtGoi_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles edtGoi.TextChanged
        G_Refresh()
    End Sub

    Private Sub edtGui_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles edtGui.TextChanged
        G_Refresh()
    End Sub

    ''' <summary>
    ''' Wired to the Click events of the four radio buttons in InitConst, so it runs on user clicks
    ''' only.
    ''' </summary>
    Private Sub rbt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim rbt As RadioButton

        ' The sender is always one of those four buttons, so the cast does not fail here.
        rbt = TryCast(sender, RadioButton)

        If rbt.Checked = True Then
            selrbt = rbt
        End If

        ' Compares window handles to tell which of the four buttons was clicked.
        If rbt.Handle = rbtShaft.Handle Then
            My.Settings.shaft = True
            TolCharInit()
            cmbTolChar.Focus()
            ' Switching between shaft and hole refills the letter list with upper or lower case
            ' and selects its first letter.
            cmbTolChar.SelectedIndex = 0
        ElseIf rbt.Handle = rbtHole.Handle Then
            My.Settings.shaft = False
            TolCharInit()
            cmbTolChar.Focus()
            cmbTolChar.SelectedIndex = 0
        End If
        If rbt.Handle = rbtTolFree.Handle Then
            My.Settings.TolFree = True
        ElseIf rbt.Handle = rbtTolChar.Handle Then
            My.Settings.TolFree = False
        End If

        ' Re-applies the enabled state and, in ISO 286 mode, recomputes the deviations from the
        ' new choice.
        G_Refresh()
    End Sub

    Private Sub cmbTolChar_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTolChar.SelectedIndexChanged
        G_Refresh()
    End Sub

    Private Sub cmbTolCharValue_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTolCharValue.SelectedIndexChanged
        G_Refresh()
    End Sub

    Private Sub cmbDist_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDist.SelectedIndexChanged
        ' Code 2 (Trapez) is the only distribution that needs the ratio entered in edtTrapQ.
        If cmbDist.SelectedIndex = 2 Then 'Trapez
            edtTrapQ.Visible = True
            edtTrapQ.Enabled = True
        Else
            edtTrapQ.Visible = False
            edtTrapQ.Enabled = False
        End If

        ' Changing the distribution counts as an unsaved edit.
        gblnSave = True
    End Sub

    ''' <summary>
    ''' Sets tooltips, default menu ticks and radio states, fills the grade and distribution lists,
    ''' selects the first element and shows it, and attaches the radio handlers last.
    ''' </summary>
    Private Sub InitConst()
        tipBtnAdd.SetToolTip(btnAdd, "Element hinzufügen   (Strg+N)")
        tipBtnDel.SetToolTip(btnDel, "Element löschen   (Strg+Entf)")
        tipBtnLeft.SetToolTip(btnLeft, "Vorheriges Element   (Strg+Links)")
        tipBtnRight.SetToolTip(btnRight, "Nächstes Element   (Strg+Rechts)")
        tipBtnCalc.SetToolTip(btnCalc, "Schließmaß berechnen   (Enter)")

        SetDef()

        rbtHole.Checked = My.Settings.Hole
        rbtShaft.Checked = Not CBool(My.Settings.Hole)
        rbtTolFree.Checked = My.Settings.ISO
        rbtTolChar.Checked = Not CBool(My.Settings.ISO)
        rbtDirPlus.Checked = My.Settings.Direction

        My.Settings.shaft = Not CBool(My.Settings.Hole)
        My.Settings.TolFree = My.Settings.ISO

        grpElement.Text = "Maßelement " & My.Settings.ID - gintIDMin + 1 & " von " & My.Settings.IDMax
        cmbTolChar.Enabled = Not My.Settings.TolFree
        cmbTolCharValue.Enabled = Not My.Settings.TolFree
        rbtHole.Enabled = Not My.Settings.TolFree
        rbtShaft.Enabled = Not My.Settings.TolFree
        mniSetDef_FormHole.Checked = My.Settings.Hole
        mniSetDef_FormShaft.Checked = Not CBool(My.Settings.Hole)
        mniSetDef_Tol14405.Checked = My.Settings.ISO
        mniSetDef_Tol286.Checked = Not CBool(My.Settings.ISO)
        edtGoi.Enabled = My.Settings.TolFree
        edtGui.Enabled = My.Settings.TolFree

        TolCharInit()

        ' Index 0 is "01" and index i is i − 1, giving 20 grades "01", "0", "1" … "18"; index 8
        ' shows "7", which G_Refresh sends as "IT7".
        For i As Integer = 0 To 19
            If i = 0 Then
                cmbTolCharValue.Items.Add("01")
            Else
                cmbTolCharValue.Items.Add(CStr(i - 1))
            End If
        Next i

        ' Filled in astrDist order so each SelectedIndex equals the distribution code.
        For i As Integer = 0 To 5
            cmbDist.Items.Add(astrDist(i))
        Next i

        cmbDist.SelectedIndex = My.Settings.Distribution

        ' The first element must be selected before frmCalc_Refresh reads its slot.
        My.Settings.ID = gintIDMin

        frmCalc_Refresh(True)

        ' Attached to Click rather than CheckedChanged, so the Checked assignments made in code
        ' bypass rbt_CheckedChanged.
        AddHandler rbtHole.Click, AddressOf rbt_CheckedChanged
        AddHandler rbtShaft.Click, AddressOf rbt_CheckedChanged
        AddHandler rbtTolChar.Click, AddressOf rbt_CheckedChanged
        AddHandler rbtTolFree.Click, AddressOf rbt_CheckedChanged
    End Sub

    ''' <summary>
    ''' Both lists hold 28 letters in the same order, so a stored index in column 4 names the
    ''' matching letter whether the element is a hole or a shaft.
    ''' </summary>
    Private Sub TolCharInit()
        Dim strHole As String() = {"A", "B", "C", "CD", "D", "E", "EF", "F", "FG", "G", "H", "JS", "J", "K", "M", "N", "P", "R", "S", "T", "U", "V", "X", "Y", "Z" _
                                , "ZA", "ZB", "CZ"}
        Dim strShaft As String() = {"a", "b", "c", "cd", "d", "e", "ef", "f", "fg", "g", "h", "js", "j", "k", "m", "n", "p", "r", "s", "t", "u", "v", "x", "y", "z" _
                                , "za", "zb", "cz"}

        cmbTolChar.Items.Clear()

        For i As Integer = 0 To strHole.GetUpperBound(0)
            If My.Settings.shaft Then ' Welle
                cmbTolChar.Items.Add(strShaft(i))
            Else ' Bohrung
                cmbTolChar.Items.Add(strHole(i))
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Ticks each default menu item from My.Settings; for distributions exactly one of the six
    ''' items is ticked for codes 0 to 5.
    ''' </summary>
    Public Sub SetDef() ' Setzt die Standartwerte für die Form
        mniSetDef_FormShaft.Checked = Not CBool(My.Settings.Hole)
        mniSetDef_FormHole.Checked = My.Settings.Hole
        mniSetDef_Tol14405.Checked = My.Settings.ISO
        mniSetDef_Tol286.Checked = Not CBool(My.Settings.ISO)
        mniSetDef_DirPlus.Checked = My.Settings.Direction
        mniSetDef_DirMinus.Checked = Not CBool(My.Settings.Direction)

        If My.Settings.Distribution = 0 Then
            mniSetDef_DistRec.Checked = True
        Else
            mniSetDef_DistRec.Checked = False
        End If
        If My.Settings.Distribution = 1 Then
            mniSetDef_DistTri.Checked = True
        Else
            mniSetDef_DistTri.Checked = False
        End If
        If My.Settings.Distribution = 2 Then
            mniSetDef_DistTrap.Checked = True
        Else
            mniSetDef_DistTrap.Checked = False
        End If
        If My.Settings.Distribution = 3 Then
            mniSetDef_DistNorm.Checked = True
        Else
            mniSetDef_DistNorm.Checked = False
        End If
        If My.Settings.Distribution = 4 Then
            mniSetDef_DistBNV1.Checked = True
        Else
            mniSetDef_DistBNV1.Checked = False
        End If
        If My.Settings.Distribution = 5 Then
            mniSetDef_DistBNV2.Checked = True
        Else
            mniSetDef_DistBNV2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Sums all elements into the arithmetic and statistical closing dimension, writes them to the
    ''' result boxes and sets Ta, Ts and erw. Returns the larger of the total plus and total minus
    ''' nominal lengths, which DrawValues uses as its width.
    ''' </summary>
    Private Function CalcValues() As Double
        Dim dblNom As Double = 0 ' Nennmaß
        Dim dblGoa As Double = 0 ' oberes Abmaß
        Dim dblGua As Double = 0 ' unteres Abmaß
        Dim dblEo As Double = 0 ' größtes Maß
        Dim dblEu As Double = 0 ' kleinstest Maß
        Dim dblVari As Double = 0 ' Varianz
        Dim dblStatM As Double = 0 ' Statistische Maß M0

        For i As Integer = 0 To My.Settings.IDMax - gintIDMin
            ' Direction stored as -1 gives (−1 · −2 − 1) = +1 and 0 gives −1, so plus elements add
            ' their nominal and minus elements subtract it.
            dblNom = dblNom + adblValue(0, i) * (adblValue(6, i) * -2 - 1) ' aritmetisches Nennmaß
            ' dblGoa gains −N for plus elements and 0 for minus ones, dblGua gains N for minus
            ' elements and 0 for plus ones; after Abs they are the total plus and minus nominal
            ' lengths.
            dblGoa = dblGoa + adblValue(0, i) * adblValue(6, i)
            dblGua = dblGua + adblValue(0, i) * (adblValue(6, i) + 1)
            ' Columns 9 and 10 are already signed by SetValues, so their sums are the largest and
            ' smallest closing sizes.
            dblEo = dblEo + adblValue(9, i) 'größtes Maß
            dblEu = dblEu + adblValue(10, i) 'kleinstest Maß
            ' Column 12 is each element's standard deviation; the squares add and the root is
            ' taken below.
            dblVari = dblVari + adblValue(12, i) ^ 2 'Varianz

            ' Codes 4 and 5 add the tolerance width divided by the square root of a fixed
            ' constant, signed like the nominal; unlike the other codes the nominal itself is not
            ' included.
            If adblValue(7, i) = 4 Then 'BNV
                dblStatM = dblStatM + (Math.Abs(adblValue(2, i) - adblValue(3, i)) / Math.Sqrt(14.137166941154069)) _
                    * (adblValue(6, i) * -2 - 1) 'statistischer Maßmittelwert
            ElseIf adblValue(7, i) = 5 Then 'BNV2
                dblStatM = dblStatM + (Math.Abs(adblValue(2, i) - adblValue(3, i)) / Math.Sqrt(5.729577951308232)) _
                    * (adblValue(6, i) * -2 - 1)
            ElseIf adblValue(7, i) = 1 Then 'Dreieck
                ' Triangle elements take a third of the deviation sum and the rest take the
                ' midpoint: N = 30 with +0.1/−0.1 contributes 30 in either case.
                dblStatM = dblStatM + (adblValue(0, i) + (adblValue(2, i) + adblValue(3, i)) / 3) * (adblValue(6, i) * -2 - 1) 'statistischer Maßmittelwert
            Else
                dblStatM = dblStatM + (adblValue(0, i) + (adblValue(2, i) + adblValue(3, i)) / 2) * (adblValue(6, i) * -2 - 1) 'statistischer Maßmittelwert
            End If
        Next i

        dblGoa = Math.Abs(dblGoa) 'absolotes oberes Abmaß
        dblGua = Math.Abs(dblGua) 'absolotes unteres Abmaß
        ' Example: plus 30 ±0.1 and minus 20 +0.2/0 give Eo = 30.1 − 20 = 10.1 and Eu = 29.9 −
        ' 20.2 = 9.7, so Ta = 0.4.
        Ta = Math.Abs(dblEo - dblEu)

        ' arithmetische Toleranzanalyse
        edtAritM.Text = Format(dblNom, "#0.0####")
        ' Same example: Nom = 30 − 20 = 10, so the upper deviation is +0.1 and the lower is −0.3.
        edtAritGo.Text = Format(dblEo - dblNom, "#0.00##")
        edtAritGu.Text = Format(dblEu - dblNom, "#0.00##")
        edtAritT.Text = Format(Ta, "#0.0####")

        ' statistische Toleranzanalyse
        dblVari = Math.Sqrt(dblVari)
        ' After the square root dblVari holds the combined standard deviation rather than a
        ' variance.
        edtStats.Text = Format(dblVari, "#0.000#####")

        ' With exactly two elements that are both Rechteck (code 0), Ts is Ta minus a term built
        ' from the two tolerance widths (column 9 minus column 10 each) and 1 −
        ' NormCDF(TolWidth/2, 0, 1); every other chain uses TolWidth times the combined deviation.
        If My.Settings.IDMax = 2 Then
            If adblValue(7, 0) = 0 And adblValue(7, 1) = 0 Then
                Ts = Ta - 2 * Math.Sqrt(2 * (adblValue(9, 0) - adblValue(10, 0)) * (adblValue(9, 1) - adblValue(10, 1)) _
                    * (1 - NormCDF(My.Settings.TolWidth / 2, 0, 1)))
            Else
                ' Example: three Rechteck elements with T = 0.2 each have s = 0.2/√12 ≈ 0.0577,
                ' combine to 0.1, and TolWidth 6 gives Ts = 0.6.
                Ts = My.Settings.TolWidth * dblVari 'statistsiches Endmaß
            End If
        Else
            Ts = My.Settings.TolWidth * dblVari 'statistsiches Endmaß
        End If

        edtTs.Text = Format(Ts, "#0.0####")
        ' Double division does not throw: Ts = 0 with Ta = 0 gives NaN, and Ts = 0 with Ta > 0
        ' gives infinity.
        erw = Ta / Ts
        edtState.Text = Format(erw, "#0.00##")

        edtStatM.Text = Format(dblStatM, "#0.0####")
        edtStatG.Text = Format(Ts / 2, Chr(177) & "#0.0000")

        ' Larger nominal sum from above, used only to scale the drawing.
        Return Math.Max(dblGoa, dblGua)
    End Function

    ''' <summary>
    ''' Stores the shown element before changing ID, so edits are kept when paging.
    ''' </summary>
    Private Sub ShowValues(ByVal right As Boolean)
        SetValues()

        If right = True Then
            My.Settings.ID = Increment_ID(My.Settings.ID)
        Else
            My.Settings.ID = Decrement_ID(My.Settings.ID)
        End If

        frmCalc_Refresh(False)
    End Sub

    ''' <summary>
    ''' Sketches the chain on picPlan: plus elements as arrows left to right on an upper line, minus
    ''' elements right to left on the middle line, and the closing dimension M0 back to the left
    ''' edge.
    ''' </summary>
    Private Sub DrawValues(ByVal width As Double)
        Dim graficx As Graphics = picPlan.CreateGraphics
        Dim farbe As System.Drawing.Brush
        Dim df, df2 As Font
        Dim dp, dp2, pen3 As Pen

        graficx.Clear(Color.White)
        ClearDrawValues(graficx)

        farbe = New SolidBrush(Color.Black)
        dp = New Pen(Color.FromArgb(255, 0, 0, 0), 1)
        dp2 = New Pen(Color.Black, 1)
        pen3 = New Pen(Color.Black, 2)
        df2 = New Font("Arial", 16)
        df = New Font("Arial", 10)

        dp2.StartCap = Drawing2D.LineCap.NoAnchor
        dp2.EndCap = Drawing2D.LineCap.ArrowAnchor

        Dim y, ysave As Single
        Dim i, z, max As Single
        Dim ii As Integer
        Dim xi, xlast, xlasti As Single
        Dim yinv, yinvs, yline As Single
        Dim xg As Single

        ' 50-pixel margins on both sides; y is the middle line, yinvs the upper line and ysave the
        ' direction legend below.
        xg = 50
        y = picPlan.Height / 2
        ysave = picPlan.Height * 3 / 4 'Höhe unter y
        yinvs = picPlan.Height / 4

        graficx.DrawLine(pen3, xg, yinvs, xg, ysave)
        graficx.FillEllipse(farbe, xg - 5, y - 5, 9, 9)
        graficx.FillEllipse(farbe, xg - 5, ysave - 5, 9, 9)

        graficx.DrawLine(pen3, xg - 20, ysave, xg + 20, ysave)
        graficx.DrawLine(pen3, xg - 20, ysave, xg - 15, ysave - 5)
        graficx.DrawLine(pen3, xg - 20, ysave, xg - 15, ysave + 5)
        graficx.DrawLine(pen3, xg + 20, ysave, xg + 15, ysave - 5)
        graficx.DrawLine(pen3, xg + 20, ysave, xg + 15, ysave + 5)
        graficx.DrawString("-", df2, farbe, xg - 25, ysave + 5)
        graficx.DrawString("+", df2, farbe, xg + 10, ysave + 5)

        graficx.DrawLine(pen3, picPlan.Width - 50, yinvs, picPlan.Width - 50, y + 5)

        ' z is pixels per unit length: a 500-pixel box gives max = 400, and width 50 gives z = 8.
        max = picPlan.Width - 100
        z = max / width

        xi = 50
        i = max + 50
        xlasti = xi
        xlast = i

        yinv = yinvs + 5
        yline = y

        ' With width 0 the scale would be infinite, so only the frame and legend are drawn.
        If Not width = 0 Then
            For ii = 0 To UBound(adblValue, 2) - 1
                ' Plus elements extend from xi rightwards, minus elements from i leftwards, each
                ' by nominal × z pixels.
                If adblValue(6, ii) <> 0 Then
                    xlasti = xi + adblValue(0, ii) * z ' Linie ansetzen

                    graficx.DrawString("M" & ii + 1, df, farbe, ((xlasti + xi) / 2) - 10, yinvs - 15) 'Gleitaufhängung string
                    graficx.DrawLine(dp2, xi, yinv, xlasti, yinv) 'Gleitaufhängung horizontal
                    graficx.DrawLine(dp, xlasti, yinvs, xlasti, yinvs + 10) 'Gleitaufhängung vertikal
                    xi = xlasti
                ElseIf adblValue(6, ii) = 0 Then
                    xlast = i - adblValue(0, ii) * z ' Linie ansetzen

                    graficx.DrawString("M" & ii + 1, df, farbe, ((xlast + i) / 2) - 10, y + 5) 'Gleitaufhängung string
                    graficx.DrawLine(dp2, i, yline, xlast, yline) 'Gleitaufhängung horizontal
                    graficx.DrawLine(dp, xlast, y - 5, xlast, y + 5) 'Gleitaufhängung vertikal
                    i = xlast
                End If
            Next ii

            ' The M0 arrow runs from where the minus chain stopped back to the left edge. Example:
            ' plus 30 and 20, minus 40, z = 8: plus ends at 450, minus runs 450 to 130, and M0
            ' spans 80 pixels, i.e. 10 units.
            xlast = 50
            graficx.DrawString("M0", df, farbe, ((xlast + i) / 2) - 10, y - 15) 'Gleitaufhängung string
            graficx.DrawLine(dp2, i, yline, xlast, yline) 'Gleitaufhängung horizontal
        End If

        ' Every pen, font, brush and the Graphics object created above are released.
        df.Dispose()
        df2.Dispose()
        dp.Dispose()
        pen3.Dispose()
        dp2.Dispose()
        farbe.Dispose()
        graficx.Dispose()
    End Sub

    Private Sub ClearDrawValues(ByVal graficx As Graphics)
        graficx.Clear(Color.White)
    End Sub

    ''' <summary>
    ''' Copies the controls into the shown element's slot and derives its signed limits (9/10),
    ''' divisor k (11) and standard deviation (12).
    ''' </summary>
    Private Sub SetValues()
        ' An empty or non-numeric nominal size is stored as 0.
        If Not IsNumeric(edtNi.Text) Then
            adblValue(0, My.Settings.ID - gintIDMin) = 0
        Else
            adblValue(0, My.Settings.ID - gintIDMin) = edtNi.Text
        End If
        ' Stored as -1 when True and 0 when False, like every Boolean column.
        adblValue(1, My.Settings.ID - gintIDMin) = rbtTolFree.Checked
        ' Empty or non-numeric deviations store 0, as N does. In ISO 286 mode these boxes hold
        ' the limits G_Refresh computed from the fit.
        adblValue(2, My.Settings.ID - gintIDMin) = If(IsNumeric(edtGoi.Text), CDbl(edtGoi.Text), 0)
        adblValue(3, My.Settings.ID - gintIDMin) = If(IsNumeric(edtGui.Text), CDbl(edtGui.Text), 0)

        ' Tolerance width, independent of which box holds the larger value.
        Dim dblTol As Double = Math.Abs(adblValue(2, My.Settings.ID - gintIDMin) - adblValue(3, My.Settings.ID - gintIDMin))

        adblValue(4, My.Settings.ID - gintIDMin) = cmbTolChar.SelectedIndex
        adblValue(5, My.Settings.ID - gintIDMin) = cmbTolCharValue.SelectedIndex
        adblValue(6, My.Settings.ID - gintIDMin) = rbtDirPlus.Checked
        adblValue(7, My.Settings.ID - gintIDMin) = cmbDist.SelectedIndex
        adblValue(8, My.Settings.ID - gintIDMin) = rbtShaft.Checked

        ' Erweiterung
        '---------------------------------
        If adblValue(6, My.Settings.ID - gintIDMin) = 0 Then
            ' Minus elements are negated, which swaps the roles of the deviations: N = 20 with
            ' +0.2/0 gives largest −20 and smallest −20.2.
            adblValue(9, My.Settings.ID - gintIDMin) = -(adblValue(0, My.Settings.ID - gintIDMin) + adblValue(3, My.Settings.ID - gintIDMin))
            adblValue(10, My.Settings.ID - gintIDMin) = -(adblValue(0, My.Settings.ID - gintIDMin) + adblValue(2, My.Settings.ID - gintIDMin))
        Else
            adblValue(9, My.Settings.ID - gintIDMin) = adblValue(0, My.Settings.ID - gintIDMin) + adblValue(2, My.Settings.ID - gintIDMin)
            adblValue(10, My.Settings.ID - gintIDMin) = adblValue(0, My.Settings.ID - gintIDMin) + adblValue(3, My.Settings.ID - gintIDMin)
        End If
        ' Column 11 is the divisor k with s = T/√k; Rechteck uses k = 12.
        If adblValue(7, My.Settings.ID - gintIDMin) = 0 Then
            adblValue(11, My.Settings.ID - gintIDMin) = 12 'Rechteck
        ElseIf adblValue(7, My.Settings.ID - gintIDMin) = 1 Then 'Dreieck asym
            Dim oAbm As Double = adblValue(2, My.Settings.ID - gintIDMin)
            Dim uAbm As Double = adblValue(3, My.Settings.ID - gintIDMin)

            ' Deviations of ±0.1 give 18*0.04/0.03 = 24. If one deviation is zero the result is
            ' 18. Equal deviations give T = 0 and so s = 0 for any k; 18 stands in for 0/0.
            If oAbm = uAbm Then
                adblValue(11, My.Settings.ID - gintIDMin) = 18
            Else
                adblValue(11, My.Settings.ID - gintIDMin) = 18 * (uAbm - oAbm) ^ 2 / (oAbm ^ 2 + uAbm ^ 2 - oAbm * uAbm)
            End If
        ElseIf adblValue(7, My.Settings.ID - gintIDMin) = 2 Then 'Trapez
            If cmbDist.SelectedIndex = 2 And Not edtTrapQ.Text = "" Then
                ' Trapez uses k = (1 + q²) · 24, so q = 0.5 gives 30; an empty ratio box gives 24,
                ' the q = 0 case.
                adblValue(11, My.Settings.ID - gintIDMin) = (1 + Convert.ToDouble(edtTrapQ.Text) ^ 2) * 24
            Else
                adblValue(11, My.Settings.ID - gintIDMin) = 24
            End If
        ElseIf adblValue(7, My.Settings.ID - gintIDMin) = 3 Then 'Normal
            ' Normal gives k = TolWidth², so s = T/TolWidth: T = 0.3 with TolWidth 6 gives 0.05.
            adblValue(11, My.Settings.ID - gintIDMin) = My.Settings.TolWidth ^ 2
        ElseIf adblValue(7, My.Settings.ID - gintIDMin) = 4 Then 'BNV1 biparametrisch normalverteilt Typ1
            adblValue(11, My.Settings.ID - gintIDMin) = 24.76744554495698
        ElseIf adblValue(7, My.Settings.ID - gintIDMin) = 5 Then 'BNV2 biparametrisch normalverteilt Typ2
            adblValue(11, My.Settings.ID - gintIDMin) = 20.969065648464692
        End If

        ' Column 12 holds s, which CalcValues squares and sums.
        adblValue(12, My.Settings.ID - gintIDMin) = dblTol / Math.Sqrt(adblValue(11, My.Settings.ID - gintIDMin))

        adblValue(13, My.Settings.ID - gintIDMin) = chbNorm.Checked
        gblnSave = False
    End Sub

    ''' <summary>
    ''' ReDim without Preserve drops all values, leaving two zeroed slots with IDMax 1.
    ''' </summary>
    Private Sub ResetValues()
        ReDim adblValue(gintCol, 1)

        My.Settings.shaft = False
        My.Settings.TolFree = False
        My.Settings.ID = gintIDMin
        My.Settings.IDMax = 1
        gblnErw = False

        gblnSave = False
    End Sub

    ''' <summary>
    ''' Stores the shown element, then computes and draws; CalcValues must run before DrawValues
    ''' because it supplies the drawing width.
    ''' </summary>
    Public Sub Calc()
        SetValues()

        DrawValues(CalcValues())

        gblnSave = True
    End Sub

    ''' <summary>
    ''' Wraps from the first element to the last: with IDMax 3, ID = gintIDMin gives 3.
    ''' </summary>
    Private Function Decrement_ID(ByVal ID As Integer) As Integer
        If ID <= gintIDMin Then
            Decrement_ID = My.Settings.IDMax
        Else
            ID = ID - 1
            Decrement_ID = ID
        End If
    End Function

    ''' <summary>
    ''' Wraps from the last element back to gintIDMin.
    ''' </summary>
    Private Function Increment_ID(ByVal ID As Integer) As Integer
        If ID >= My.Settings.IDMax Then
            Increment_ID = gintIDMin
        Else
            ID = ID + 1
            Increment_ID = ID
        End If
    End Function

    ''' <summary>
    ''' Stores the shown element, appends an empty slot, makes it current and fills it with the
    ''' defaults.
    ''' </summary>
    Public Sub Calc_AddItem()
        SetValues()

        My.Settings.IDMax = My.Settings.IDMax + 1
        My.Settings.ID = My.Settings.IDMax
        ' ReDim Preserve can only grow the last dimension, which is why elements sit in the second
        ' index.
        ReDim Preserve adblValue(gintCol, My.Settings.IDMax)

        ' The new slot holds zeros, so frmCalc_Refresh(True) shows nominal 0 with the default
        ' shape, tolerance mode, direction and distribution.
        rbtHole.Checked = My.Settings.Hole
        rbtShaft.Checked = Not CBool(My.Settings.Hole)
        rbtTolFree.Checked = My.Settings.ISO
        rbtTolChar.Checked = Not CBool(My.Settings.ISO)

        cmbDist.SelectedIndex = My.Settings.Distribution
        rbtDirPlus.Checked = My.Settings.Direction

        frmCalc_Refresh(True)
    End Sub

    ''' <summary>
    ''' Deletes the shown element: a lone element is zeroed in place, the last element is dropped
    ''' and its predecessor shown, and any other is removed by shifting later slots down one.
    ''' </summary>
    Public Sub Calc_DelItem()
        Dim x, y As Integer

        SetValues()

        If My.Settings.IDMax = 1 Then
            ' Keeps the array size and IDMax at 1, clearing only the values.
            Array.Clear(adblValue, 0, adblValue.Length)
            frmCalc_Refresh(True)
        Else
            If My.Settings.IDMax = My.Settings.ID Then
                My.Settings.IDMax = My.Settings.IDMax - 1
                ReDim Preserve adblValue(gintCol, My.Settings.IDMax)

                My.Settings.ID = My.Settings.IDMax
            Else
                ' Moves each later element one slot down, then the last slot is cut off; ID is
                ' left as it was, so the element that followed is shown next.
                For x = My.Settings.ID To My.Settings.IDMax - 1
                    For y = 0 To gintCol - 1
                        adblValue(y, x - 1) = adblValue(y, x)
                    Next y
                Next x

                My.Settings.IDMax = My.Settings.IDMax - 1
                ReDim Preserve adblValue(gintCol, My.Settings.IDMax)
            End If

            frmCalc_Refresh(False)
        End If
    End Sub

    ''' <summary>
    ''' Enables the boxes for the tolerance mode, re-reads the nominal size, recomputes the
    ''' deviations and shows the absolute limits; it also marks unsaved changes.
    ''' </summary>
    Private Sub G_Refresh()
        gblnSave = True

        edtGoi.Enabled = My.Settings.TolFree
        edtGui.Enabled = My.Settings.TolFree
        cmbTolChar.Enabled = Not My.Settings.TolFree
        cmbTolCharValue.Enabled = Not My.Settings.TolFree
        rbtHole.Enabled = Not My.Settings.TolFree
        rbtShaft.Enabled = Not My.Settings.TolFree

        If Not IsNumeric(edtNi.Text) Then
            adblValue(0, My.Settings.ID - gintIDMin) = 0
        Else
            adblValue(0, My.Settings.ID - gintIDMin) = Convert.ToDouble(edtNi.Text)
        End If

        ' ISO 286 mode: letter and grade from the combos are passed to ISO286 with "IT" prefixed
        ' to the grade, and the results are divided by 1000.
        If Not My.Settings.TolFree Then  'toleranzgradnorm
            If My.Settings.shaft Then 'wave
                ' Shaft: upper deviation is ES, lower is ES minus the grade's tolerance.
                edtGoi.Text = ISO286.ES(adblValue(0, My.Settings.ID - gintIDMin), cmbTolChar.Text, "IT" & cmbTolCharValue.Text) / 1000
                edtGui.Text = (ISO286.ES(adblValue(0, My.Settings.ID - gintIDMin), cmbTolChar.Text, "IT" & _
                    cmbTolCharValue.Text) - ISO286.Tolerance(adblValue(0, My.Settings.ID - gintIDMin), "IT" & cmbTolCharValue.Text)) / 1000
            Else  'hole
                ' Hole: lower deviation is EI, upper is EI plus the grade's tolerance.
                edtGui.Text = ISO286.EI(adblValue(0, My.Settings.ID - gintIDMin), cmbTolChar.Text, "IT" & cmbTolCharValue.Text) / 1000
                edtGoi.Text = (ISO286.EI(adblValue(0, My.Settings.ID - gintIDMin), cmbTolChar.Text, "IT" & _
                    cmbTolCharValue.Text) + ISO286.Tolerance(adblValue(0, My.Settings.ID - gintIDMin), "IT" & cmbTolCharValue.Text)) / 1000
            End If
            edtTi.Text = ISO286.Tolerance(adblValue(0, My.Settings.ID - gintIDMin), "IT" & cmbTolCharValue.Text) / 1000
        ElseIf IsNumeric(edtGoi.Text) And IsNumeric(edtGui.Text) Then
            edtTi.Text = edtGoi.Text - edtGui.Text
        End If

        ' Absolute limits are deviation plus nominal: N = 30 with +0.1 shows 30.1.
        If IsNumeric(edtGoi.Text) And IsNumeric(edtGui.Text) Then
            edtGo.Text = Format(Convert.ToDouble(edtGoi.Text) + adblValue(0, My.Settings.ID - gintIDMin), "#0.0####")
            edtGu.Text = Format(Convert.ToDouble(edtGui.Text) + adblValue(0, My.Settings.ID - gintIDMin), "#0.0####")
        End If
    End Sub

    ''' <summary>
    ''' Widens each element's tolerance by erw from the last calculation and shows the resulting
    ''' statistical values.
    ''' </summary>
    Private Sub CalcErw() 'Calculation einzelmaßerweiterung
        Dim Vari As Double = 0

        For i As Integer = 0 To My.Settings.IDMax - gintIDMin
            ' Without the norm flag both limits move out by half the extra width: N = 30, ±0.1,
            ' erw = 1.5 moves each by 0.5 · 0.5 · 0.2 = 0.05, giving 30.15 and 29.85; with the
            ' flag the limits stay.
            If adblValue(13, i) = 0 Then
                adblValue(14, i) = adblValue(0, i) + adblValue(2, i) + 0.5 * (erw - 1) * Math.Abs(adblValue(2, i) - adblValue(3, i))
                adblValue(15, i) = adblValue(0, i) + adblValue(3, i) - 0.5 * (erw - 1) * Math.Abs(adblValue(2, i) - adblValue(3, i))
            Else
                adblValue(14, i) = adblValue(0, i) + adblValue(2, i)
                adblValue(15, i) = adblValue(0, i) + adblValue(3, i)
            End If

            ' The widened deviation is computed for every element, whatever the norm flag.
            adblValue(18, i) = Math.Abs(adblValue(2, i) - adblValue(3, i)) * erw / Math.Sqrt(adblValue(11, i))
            Vari = Vari + adblValue(18, i) ^ 2 'Varianz
        Next i

        Vari = Math.Sqrt(Vari)

        ' The symmetric widening leaves the mean in place, so the previous mean is copied.
        edtStatMneu.Text = edtStatM.Text
        edtStatTneu.Text = Format(Vari * My.Settings.TolWidth / 2, Chr(177) & "#0.0000")
        edtStatsneu.Text = Format(Vari, "#0.000#####")
    End Sub

    ''' <summary>
    ''' Shows the widened limits of the current element; its widened width is the stored width times
    ''' erw.
    ''' </summary>
    Private Sub ShowErw()
        edtGoneu.Text = Format(adblValue(14, My.Settings.ID - gintIDMin), "#0.0####")
        edtGuneu.Text = Format(adblValue(15, My.Settings.ID - gintIDMin), "#0.0####")
        edtTneu.Text = Format(Math.Abs(adblValue(2, My.Settings.ID - gintIDMin) - adblValue(3, My.Settings.ID - gintIDMin)) * erw, "#0.0####")
    End Sub

    ''' <summary>
    ''' Shows or hides every widened-value label and box together.
    ''' </summary>
    Private Sub ErwVis(ByVal vis As Boolean)
        lblTneu.Visible = vis
        edtTneu.Visible = vis
        lblTneuE.Visible = vis
        lblGoneu.Visible = vis
        edtGoneu.Visible = vis
        lblGoneuE.Visible = vis
        lblGuneu.Visible = vis
        edtGuneu.Visible = vis
        lblGuneuE.Visible = vis
        lblStatMneu.Visible = vis
        edtStatMneu.Visible = vis
        edtStatTneu.Visible = vis
        lblStatMneuE.Visible = vis
        lblStatsneu.Visible = vis
        edtStatsneu.Visible = vis
        lblStatsneuE.Visible = vis
    End Sub

    ''' <summary>
    ''' Asks about unsaved changes, loads a .tol file into the array, calculates and draws it, and
    ''' shows the file name in the title.
    ''' </summary>
    Private Sub Oeffnen()
        ' The prompt appears only with unsaved changes; Cancel aborts the open.
        If gblnSave = True Then 'Wenn gespeichert werden kann
            If Abfrage("Sollen die Werte vor dem Öffnen gespeichert werden?") = False Then
                Exit Sub
            End If
        End If

        Dim openFD As OpenFileDialog = New OpenFileDialog
        Dim ini As Ini.INIDatei = New Ini.INIDatei
        Dim s() As String
        Dim dblMaxh As Double = 0 ' benötigt für die Skalierung der Draw-Ebene

        openFD.InitialDirectory = CurDir()
        openFD.Filter = "stat:tol files (*.tol)|*.tol"
        openFD.FilterIndex = 1
        openFD.RestoreDirectory = True

        If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Each INI section is one element, so the section count becomes IDMax.
            My.Settings.IDMax = ini.IniSectionCount(openFD.FileName) 'Sektionen verwendet
            ReDim Preserve adblValue(gintCol, My.Settings.IDMax)

            For i As Integer = 0 To My.Settings.IDMax - gintIDMin
                For k As Integer = 0 To gintCol - 1
                    ' Section i, key k, read with default 0, so missing keys load as zero.
                    adblValue(k, i) = ini.IniRead(openFD.FileName, i, k, 0, 1024) 'Keys verwendet
                Next k
            Next i

            ' A loaded chain starts with the widened view off.
            gblnErw = False

            ' Run before frmCalc_Refresh to fill the result boxes and obtain the drawing width.
            dblMaxh = CalcValues()

            My.Settings.ID = gintIDMin
            frmCalc_Refresh(False)

            DrawValues(dblMaxh)
            gblnSave = False

            ' The title shows only the part after the last backslash.
            s = Split(openFD.FileName, "\", -1, CompareMethod.Text)

            Me.Text = title & " [" & s(UBound(s)) & "]"
        End If
    End Sub

    ''' <summary>
    ''' Asks for a file name, stores the shown element, rewrites the file with one section per
    ''' element, and clears gblnSave only after writing.
    ''' </summary>
    Private Sub Speichern()
        Dim saveFD As SaveFileDialog = New SaveFileDialog
        Dim ini As Ini.INIDatei = New Ini.INIDatei
        Dim s As String = ""

        saveFD.InitialDirectory = CurDir()
        saveFD.Filter = "stat:tol files (*.tol)|*.tol"
        saveFD.FilterIndex = 1
        saveFD.RestoreDirectory = True

        If saveFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The shown element is stored first, as Berechnen and paging do.
            SetValues()

            ' A property passed ByRef gets the changed value copied back, so FileName itself now
            ' ends in .tol for the delete and the writes below.
            s = SavePathCorrection(saveFD.FileName, "tol")
            ' A chain saved over a longer one must not keep its extra sections.
            IO.File.Delete(saveFD.FileName)

            ' Section i and key k match the layout that Oeffnen reads.
            For i As Integer = 0 To My.Settings.IDMax - gintIDMin
                For k As Integer = 0 To gintCol - 1
                    ini.IniWrite(saveFD.FileName, i, k, CStr(adblValue(k, i)))
                Next k
            Next i

            Me.Text = title & " [" & s & "]"
            gblnSave = False
        End If
    End Sub

    ''' <summary>
    ''' gblnSave True means unsaved changes. Yes saves and continues, No continues, and Cancel,
    ''' in the question or in the save dialog, returns False to abort. Without changes this
    ''' returns True without asking.
    ''' </summary>
    Private Function Abfrage(ByVal s As String) As Boolean
        If gblnSave Then
            Select Case MsgBox(s, vbYesNoCancel, title) 'Speichern
                Case vbYes
                    Speichern()
                    ' Speichern clears gblnSave only after writing, so a flag still set means the
                    ' save dialog was cancelled.
                    If gblnSave Then Return False
                Case vbCancel
                    Return False
            End Select
        End If

        Return True
    End Function

    ''' <summary>
    ''' Replaces the text after the last dot of the file name with ext and keeps the folder:
    ''' "C:\a\chain.v2.txt" becomes "C:\a\chain.v2.tol", and "chain.v2.tol" is returned.
    ''' </summary>
    Private Function SavePathCorrection(ByRef sPath As String, ByVal ext As String) As String 'Repariert das User-Eingabefeld
        Dim s() As String = Split(sPath, "\", -1, CompareMethod.Text)
        Dim sFile As String = s(UBound(s))
        Dim filn() As String = Split(sFile, ".")
        Dim sName As String = ""
        Dim sFolder As String = ""
        Dim i As Integer

        For i = 0 To UBound(s) - 1
            sFolder = sFolder & s(i) & "\"
        Next i

        For i = 0 To UBound(filn) - 1
            sName = sName & filn(i) & "."
        Next i

        ' Written back through the ByRef parameter for the caller.
        sPath = sFolder & sName & ext

        Return sName & ext
    End Function
End Class
