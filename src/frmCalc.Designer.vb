<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalc
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalc))
        Me.mnuCalc = New System.Windows.Forms.MenuStrip()
        Me.ProgrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.WerteAusgebenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalc1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc1_add = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc1_save = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc1_del = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc1_nxt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc1_bck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc1_delall = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc_Schliess = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc_EErw = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCalc_Synth = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalc2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSettDef = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSettDef_Form = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_FormHole = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_FormShaft = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSettDef_Tol = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_Tol14405 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_Tol286 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_Dir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_DirPlus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_DirMinus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_Dist = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_DistRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_DistTri = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_DistTrap = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_DistNorm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_DistBNV1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSetDef_DistBNV2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniTolWidth = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpElement = New System.Windows.Forms.GroupBox()
        Me.chbNorm = New System.Windows.Forms.CheckBox()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.edtTrapQ = New System.Windows.Forms.TextBox()
        Me.grpDir = New System.Windows.Forms.GroupBox()
        Me.rbtDirMinus = New System.Windows.Forms.RadioButton()
        Me.rbtDirPlus = New System.Windows.Forms.RadioButton()
        Me.cmbDist = New System.Windows.Forms.ComboBox()
        Me.lblGuneuE = New System.Windows.Forms.Label()
        Me.lblGuE = New System.Windows.Forms.Label()
        Me.lblGoneuE = New System.Windows.Forms.Label()
        Me.lblGoE = New System.Windows.Forms.Label()
        Me.lblTneuE = New System.Windows.Forms.Label()
        Me.lblTiE = New System.Windows.Forms.Label()
        Me.lblGuneu = New System.Windows.Forms.Label()
        Me.lblGu = New System.Windows.Forms.Label()
        Me.lblGoneu = New System.Windows.Forms.Label()
        Me.lblGo = New System.Windows.Forms.Label()
        Me.lblTneu = New System.Windows.Forms.Label()
        Me.lblTi = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbtTolFree = New System.Windows.Forms.RadioButton()
        Me.rbtTolChar = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbtHole = New System.Windows.Forms.RadioButton()
        Me.rbtShaft = New System.Windows.Forms.RadioButton()
        Me.cmbTolCharValue = New System.Windows.Forms.ComboBox()
        Me.cmbTolChar = New System.Windows.Forms.ComboBox()
        Me.edtGuneu = New System.Windows.Forms.TextBox()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.edtGu = New System.Windows.Forms.TextBox()
        Me.edtGoneu = New System.Windows.Forms.TextBox()
        Me.edtGui = New System.Windows.Forms.TextBox()
        Me.edtGo = New System.Windows.Forms.TextBox()
        Me.edtTneu = New System.Windows.Forms.TextBox()
        Me.edtGoi = New System.Windows.Forms.TextBox()
        Me.edtTi = New System.Windows.Forms.TextBox()
        Me.edtNi = New System.Windows.Forms.TextBox()
        Me.lblNiE = New System.Windows.Forms.Label()
        Me.lblDist = New System.Windows.Forms.Label()
        Me.lblNi = New System.Windows.Forms.Label()
        Me.btnRight = New System.Windows.Forms.Button()
        Me.btnLeft = New System.Windows.Forms.Button()
        Me.grpErg = New System.Windows.Forms.GroupBox()
        Me.grpPlan = New System.Windows.Forms.GroupBox()
        Me.picPlan = New System.Windows.Forms.PictureBox()
        Me.grpStat = New System.Windows.Forms.GroupBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.lblTs = New System.Windows.Forms.Label()
        Me.lblStatsneu = New System.Windows.Forms.Label()
        Me.lblStats = New System.Windows.Forms.Label()
        Me.lblStatMneu = New System.Windows.Forms.Label()
        Me.edtTs = New System.Windows.Forms.TextBox()
        Me.lblStatM = New System.Windows.Forms.Label()
        Me.edtStatsneu = New System.Windows.Forms.TextBox()
        Me.lblTsE = New System.Windows.Forms.Label()
        Me.edtState = New System.Windows.Forms.TextBox()
        Me.edtStatMneu = New System.Windows.Forms.TextBox()
        Me.edtStats = New System.Windows.Forms.TextBox()
        Me.lblStatsneuE = New System.Windows.Forms.Label()
        Me.edtStatM = New System.Windows.Forms.TextBox()
        Me.lblStatMneuE = New System.Windows.Forms.Label()
        Me.lblStatsE = New System.Windows.Forms.Label()
        Me.edtStatTneu = New System.Windows.Forms.TextBox()
        Me.lblStatME = New System.Windows.Forms.Label()
        Me.edtStatG = New System.Windows.Forms.TextBox()
        Me.grpArit = New System.Windows.Forms.GroupBox()
        Me.lblAritM = New System.Windows.Forms.Label()
        Me.lblAritT = New System.Windows.Forms.Label()
        Me.edtAritGu = New System.Windows.Forms.TextBox()
        Me.lblAritME = New System.Windows.Forms.Label()
        Me.edtAritGo = New System.Windows.Forms.TextBox()
        Me.edtAritT = New System.Windows.Forms.TextBox()
        Me.edtAritM = New System.Windows.Forms.TextBox()
        Me.lblAritTE = New System.Windows.Forms.Label()
        Me.tipBtnAdd = New System.Windows.Forms.ToolTip(Me.components)
        Me.tipBtnDel = New System.Windows.Forms.ToolTip(Me.components)
        Me.tipBtnLeft = New System.Windows.Forms.ToolTip(Me.components)
        Me.tipBtnRight = New System.Windows.Forms.ToolTip(Me.components)
        Me.tipBtnCalc = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuCalc.SuspendLayout()
        Me.grpElement.SuspendLayout()
        Me.grpDir.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grpErg.SuspendLayout()
        Me.grpPlan.SuspendLayout()
        CType(Me.picPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStat.SuspendLayout()
        Me.grpArit.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuCalc
        '
        Me.mnuCalc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgrammToolStripMenuItem, Me.mnuCalc1, Me.mniCalc, Me.mnuCalc2})
        Me.mnuCalc.Location = New System.Drawing.Point(0, 0)
        Me.mnuCalc.Name = "mnuCalc"
        Me.mnuCalc.Size = New System.Drawing.Size(706, 24)
        Me.mnuCalc.TabIndex = 0
        Me.mnuCalc.Text = "MenuStrip1"
        '
        'ProgrammToolStripMenuItem
        '
        Me.ProgrammToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniNew, Me.mniOpen, Me.mniSave, Me.ToolStripSeparator1, Me.mniClose, Me.ToolStripSeparator2, Me.WerteAusgebenToolStripMenuItem})
        Me.ProgrammToolStripMenuItem.Name = "ProgrammToolStripMenuItem"
        Me.ProgrammToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ProgrammToolStripMenuItem.Text = "Datei"
        '
        'mniNew
        '
        Me.mniNew.Name = "mniNew"
        Me.mniNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mniNew.Size = New System.Drawing.Size(168, 22)
        Me.mniNew.Text = "Neu"
        '
        'mniOpen
        '
        Me.mniOpen.Name = "mniOpen"
        Me.mniOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mniOpen.Size = New System.Drawing.Size(168, 22)
        Me.mniOpen.Text = "Öffnen"
        '
        'mniSave
        '
        Me.mniSave.Name = "mniSave"
        Me.mniSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mniSave.Size = New System.Drawing.Size(168, 22)
        Me.mniSave.Text = "Speichern"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(165, 6)
        '
        'mniClose
        '
        Me.mniClose.Name = "mniClose"
        Me.mniClose.Size = New System.Drawing.Size(168, 22)
        Me.mniClose.Text = "Beenden"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(165, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'WerteAusgebenToolStripMenuItem
        '
        Me.WerteAusgebenToolStripMenuItem.Name = "WerteAusgebenToolStripMenuItem"
        Me.WerteAusgebenToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.WerteAusgebenToolStripMenuItem.Text = "Werte ausgeben"
        Me.WerteAusgebenToolStripMenuItem.Visible = False
        '
        'mnuCalc1
        '
        Me.mnuCalc1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniCalc1_add, Me.mniCalc1_save, Me.mniCalc1_del, Me.mniCalc1_nxt, Me.mniCalc1_bck, Me.mniCalc1_delall})
        Me.mnuCalc1.Name = "mnuCalc1"
        Me.mnuCalc1.Size = New System.Drawing.Size(69, 20)
        Me.mnuCalc1.Text = "Maßkette"
        '
        'mniCalc1_add
        '
        Me.mniCalc1_add.Name = "mniCalc1_add"
        Me.mniCalc1_add.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mniCalc1_add.Size = New System.Drawing.Size(344, 22)
        Me.mniCalc1_add.Text = "&Neues Element hinzufügen"
        '
        'mniCalc1_save
        '
        Me.mniCalc1_save.Name = "mniCalc1_save"
        Me.mniCalc1_save.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mniCalc1_save.Size = New System.Drawing.Size(344, 22)
        Me.mniCalc1_save.Text = "Aktuelles Element fe&stlegen"
        '
        'mniCalc1_del
        '
        Me.mniCalc1_del.Name = "mniCalc1_del"
        Me.mniCalc1_del.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.mniCalc1_del.Size = New System.Drawing.Size(344, 22)
        Me.mniCalc1_del.Text = "Aktuelles Element löschen"
        '
        'mniCalc1_nxt
        '
        Me.mniCalc1_nxt.Name = "mniCalc1_nxt"
        Me.mniCalc1_nxt.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Right), System.Windows.Forms.Keys)
        Me.mniCalc1_nxt.Size = New System.Drawing.Size(344, 22)
        Me.mniCalc1_nxt.Text = "Nächstes Element anzeigen"
        '
        'mniCalc1_bck
        '
        Me.mniCalc1_bck.Name = "mniCalc1_bck"
        Me.mniCalc1_bck.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Left), System.Windows.Forms.Keys)
        Me.mniCalc1_bck.Size = New System.Drawing.Size(344, 22)
        Me.mniCalc1_bck.Text = "Vorheriges Element anzeigen"
        '
        'mniCalc1_delall
        '
        Me.mniCalc1_delall.Name = "mniCalc1_delall"
        Me.mniCalc1_delall.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.mniCalc1_delall.Size = New System.Drawing.Size(344, 22)
        Me.mniCalc1_delall.Text = "Alle Elemente löschen"
        '
        'mniCalc
        '
        Me.mniCalc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniCalc_Schliess, Me.mniCalc_EErw, Me.mniCalc_Synth})
        Me.mniCalc.Name = "mniCalc"
        Me.mniCalc.Size = New System.Drawing.Size(96, 20)
        Me.mniCalc.Text = "Berechnungen"
        '
        'mniCalc_Schliess
        '
        Me.mniCalc_Schliess.Name = "mniCalc_Schliess"
        Me.mniCalc_Schliess.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mniCalc_Schliess.Size = New System.Drawing.Size(221, 22)
        Me.mniCalc_Schliess.Text = "Schließmaß"
        '
        'mniCalc_EErw
        '
        Me.mniCalc_EErw.Name = "mniCalc_EErw"
        Me.mniCalc_EErw.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.mniCalc_EErw.Size = New System.Drawing.Size(221, 22)
        Me.mniCalc_EErw.Text = "Einzelmaß-Erweiterung"
        '
        'mniCalc_Synth
        '
        Me.mniCalc_Synth.Name = "mniCalc_Synth"
        Me.mniCalc_Synth.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.mniCalc_Synth.Size = New System.Drawing.Size(221, 22)
        Me.mniCalc_Synth.Text = "Toleranzsynthese"
        '
        'mnuCalc2
        '
        Me.mnuCalc2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniSettDef, Me.mniTolWidth})
        Me.mnuCalc2.Name = "mnuCalc2"
        Me.mnuCalc2.Size = New System.Drawing.Size(90, 20)
        Me.mnuCalc2.Text = "Einstellungen"
        '
        'mniSettDef
        '
        Me.mniSettDef.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniSettDef_Form, Me.mniSettDef_Tol, Me.mniSetDef_Dir, Me.mniSetDef_Dist})
        Me.mniSettDef.Name = "mniSettDef"
        Me.mniSettDef.Size = New System.Drawing.Size(252, 22)
        Me.mniSettDef.Text = "Standardwerte"
        '
        'mniSettDef_Form
        '
        Me.mniSettDef_Form.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniSetDef_FormHole, Me.mniSetDef_FormShaft})
        Me.mniSettDef_Form.Name = "mniSettDef_Form"
        Me.mniSettDef_Form.Size = New System.Drawing.Size(179, 22)
        Me.mniSettDef_Form.Text = "Maßform"
        '
        'mniSetDef_FormHole
        '
        Me.mniSetDef_FormHole.CheckOnClick = True
        Me.mniSetDef_FormHole.Name = "mniSetDef_FormHole"
        Me.mniSetDef_FormHole.Size = New System.Drawing.Size(133, 22)
        Me.mniSetDef_FormHole.Text = "Innenmaß"
        '
        'mniSetDef_FormShaft
        '
        Me.mniSetDef_FormShaft.CheckOnClick = True
        Me.mniSetDef_FormShaft.Name = "mniSetDef_FormShaft"
        Me.mniSetDef_FormShaft.Size = New System.Drawing.Size(133, 22)
        Me.mniSetDef_FormShaft.Text = "Außenmaß"
        '
        'mniSettDef_Tol
        '
        Me.mniSettDef_Tol.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniSetDef_Tol14405, Me.mniSetDef_Tol286})
        Me.mniSettDef_Tol.Name = "mniSettDef_Tol"
        Me.mniSettDef_Tol.Size = New System.Drawing.Size(179, 22)
        Me.mniSettDef_Tol.Text = "Toleranzgrad-Norm"
        '
        'mniSetDef_Tol14405
        '
        Me.mniSetDef_Tol14405.Name = "mniSetDef_Tol14405"
        Me.mniSetDef_Tol14405.Size = New System.Drawing.Size(125, 22)
        Me.mniSetDef_Tol14405.Text = "ISO 14405"
        '
        'mniSetDef_Tol286
        '
        Me.mniSetDef_Tol286.Name = "mniSetDef_Tol286"
        Me.mniSetDef_Tol286.Size = New System.Drawing.Size(125, 22)
        Me.mniSetDef_Tol286.Text = "ISO 286"
        '
        'mniSetDef_Dir
        '
        Me.mniSetDef_Dir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniSetDef_DirPlus, Me.mniSetDef_DirMinus})
        Me.mniSetDef_Dir.Name = "mniSetDef_Dir"
        Me.mniSetDef_Dir.Size = New System.Drawing.Size(179, 22)
        Me.mniSetDef_Dir.Text = "Zählrichtung"
        '
        'mniSetDef_DirPlus
        '
        Me.mniSetDef_DirPlus.Name = "mniSetDef_DirPlus"
        Me.mniSetDef_DirPlus.Size = New System.Drawing.Size(82, 22)
        Me.mniSetDef_DirPlus.Text = "+"
        '
        'mniSetDef_DirMinus
        '
        Me.mniSetDef_DirMinus.Name = "mniSetDef_DirMinus"
        Me.mniSetDef_DirMinus.Size = New System.Drawing.Size(82, 22)
        Me.mniSetDef_DirMinus.Text = "-"
        '
        'mniSetDef_Dist
        '
        Me.mniSetDef_Dist.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniSetDef_DistRec, Me.mniSetDef_DistTri, Me.mniSetDef_DistTrap, Me.mniSetDef_DistNorm, Me.mniSetDef_DistBNV1, Me.mniSetDef_DistBNV2})
        Me.mniSetDef_Dist.Name = "mniSetDef_Dist"
        Me.mniSetDef_Dist.Size = New System.Drawing.Size(179, 22)
        Me.mniSetDef_Dist.Text = "Verteilung"
        '
        'mniSetDef_DistRec
        '
        Me.mniSetDef_DistRec.Name = "mniSetDef_DistRec"
        Me.mniSetDef_DistRec.Size = New System.Drawing.Size(122, 22)
        Me.mniSetDef_DistRec.Text = "Rechteck"
        '
        'mniSetDef_DistTri
        '
        Me.mniSetDef_DistTri.Name = "mniSetDef_DistTri"
        Me.mniSetDef_DistTri.Size = New System.Drawing.Size(122, 22)
        Me.mniSetDef_DistTri.Text = "Dreieck"
        '
        'mniSetDef_DistTrap
        '
        Me.mniSetDef_DistTrap.Name = "mniSetDef_DistTrap"
        Me.mniSetDef_DistTrap.Size = New System.Drawing.Size(122, 22)
        Me.mniSetDef_DistTrap.Text = "Trapez"
        '
        'mniSetDef_DistNorm
        '
        Me.mniSetDef_DistNorm.Name = "mniSetDef_DistNorm"
        Me.mniSetDef_DistNorm.Size = New System.Drawing.Size(122, 22)
        Me.mniSetDef_DistNorm.Text = "Normal"
        '
        'mniSetDef_DistBNV1
        '
        Me.mniSetDef_DistBNV1.Name = "mniSetDef_DistBNV1"
        Me.mniSetDef_DistBNV1.Size = New System.Drawing.Size(122, 22)
        Me.mniSetDef_DistBNV1.Text = "BNV1"
        '
        'mniSetDef_DistBNV2
        '
        Me.mniSetDef_DistBNV2.Name = "mniSetDef_DistBNV2"
        Me.mniSetDef_DistBNV2.Size = New System.Drawing.Size(122, 22)
        Me.mniSetDef_DistBNV2.Text = "BNV2"
        '
        'mniTolWidth
        '
        Me.mniTolWidth.Name = "mniTolWidth"
        Me.mniTolWidth.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mniTolWidth.Size = New System.Drawing.Size(252, 22)
        Me.mniTolWidth.Text = "Toleranzweite der Normalvert."
        '
        'grpElement
        '
        Me.grpElement.Controls.Add(Me.chbNorm)
        Me.grpElement.Controls.Add(Me.btnDel)
        Me.grpElement.Controls.Add(Me.btnAdd)
        Me.grpElement.Controls.Add(Me.edtTrapQ)
        Me.grpElement.Controls.Add(Me.grpDir)
        Me.grpElement.Controls.Add(Me.cmbDist)
        Me.grpElement.Controls.Add(Me.lblGuneuE)
        Me.grpElement.Controls.Add(Me.lblGuE)
        Me.grpElement.Controls.Add(Me.lblGoneuE)
        Me.grpElement.Controls.Add(Me.lblGoE)
        Me.grpElement.Controls.Add(Me.lblTneuE)
        Me.grpElement.Controls.Add(Me.lblTiE)
        Me.grpElement.Controls.Add(Me.lblGuneu)
        Me.grpElement.Controls.Add(Me.lblGu)
        Me.grpElement.Controls.Add(Me.lblGoneu)
        Me.grpElement.Controls.Add(Me.lblGo)
        Me.grpElement.Controls.Add(Me.lblTneu)
        Me.grpElement.Controls.Add(Me.lblTi)
        Me.grpElement.Controls.Add(Me.Panel2)
        Me.grpElement.Controls.Add(Me.Panel1)
        Me.grpElement.Controls.Add(Me.cmbTolCharValue)
        Me.grpElement.Controls.Add(Me.cmbTolChar)
        Me.grpElement.Controls.Add(Me.edtGuneu)
        Me.grpElement.Controls.Add(Me.btnCalc)
        Me.grpElement.Controls.Add(Me.edtGu)
        Me.grpElement.Controls.Add(Me.edtGoneu)
        Me.grpElement.Controls.Add(Me.edtGui)
        Me.grpElement.Controls.Add(Me.edtGo)
        Me.grpElement.Controls.Add(Me.edtTneu)
        Me.grpElement.Controls.Add(Me.edtGoi)
        Me.grpElement.Controls.Add(Me.edtTi)
        Me.grpElement.Controls.Add(Me.edtNi)
        Me.grpElement.Controls.Add(Me.lblNiE)
        Me.grpElement.Controls.Add(Me.lblDist)
        Me.grpElement.Controls.Add(Me.lblNi)
        Me.grpElement.Controls.Add(Me.btnRight)
        Me.grpElement.Controls.Add(Me.btnLeft)
        Me.grpElement.Location = New System.Drawing.Point(12, 27)
        Me.grpElement.Name = "grpElement"
        Me.grpElement.Size = New System.Drawing.Size(682, 201)
        Me.grpElement.TabIndex = 1
        Me.grpElement.TabStop = False
        Me.grpElement.Text = "Maßelement"
        '
        'chbNorm
        '
        Me.chbNorm.AutoSize = True
        Me.chbNorm.Location = New System.Drawing.Point(474, 79)
        Me.chbNorm.Name = "chbNorm"
        Me.chbNorm.Size = New System.Drawing.Size(64, 17)
        Me.chbNorm.TabIndex = 6
        Me.chbNorm.Text = "Normteil"
        Me.chbNorm.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(64, 21)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(30, 23)
        Me.btnDel.TabIndex = 14
        Me.btnDel.Text = "-"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(19, 21)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(30, 23)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.Tag = ""
        Me.btnAdd.Text = "+"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'edtTrapQ
        '
        Me.edtTrapQ.Enabled = False
        Me.edtTrapQ.Location = New System.Drawing.Point(515, 51)
        Me.edtTrapQ.Name = "edtTrapQ"
        Me.edtTrapQ.Size = New System.Drawing.Size(47, 20)
        Me.edtTrapQ.TabIndex = 8
        Me.edtTrapQ.Visible = False
        '
        'grpDir
        '
        Me.grpDir.Controls.Add(Me.rbtDirMinus)
        Me.grpDir.Controls.Add(Me.rbtDirPlus)
        Me.grpDir.Location = New System.Drawing.Point(365, 64)
        Me.grpDir.Name = "grpDir"
        Me.grpDir.Size = New System.Drawing.Size(87, 45)
        Me.grpDir.TabIndex = 5
        Me.grpDir.TabStop = False
        Me.grpDir.Text = "Zählrichtung"
        '
        'rbtDirMinus
        '
        Me.rbtDirMinus.AutoSize = True
        Me.rbtDirMinus.Location = New System.Drawing.Point(44, 20)
        Me.rbtDirMinus.Name = "rbtDirMinus"
        Me.rbtDirMinus.Size = New System.Drawing.Size(28, 17)
        Me.rbtDirMinus.TabIndex = 0
        Me.rbtDirMinus.TabStop = True
        Me.rbtDirMinus.Text = "-"
        Me.rbtDirMinus.UseVisualStyleBackColor = True
        '
        'rbtDirPlus
        '
        Me.rbtDirPlus.AutoSize = True
        Me.rbtDirPlus.Location = New System.Drawing.Point(7, 20)
        Me.rbtDirPlus.Name = "rbtDirPlus"
        Me.rbtDirPlus.Size = New System.Drawing.Size(31, 17)
        Me.rbtDirPlus.TabIndex = 0
        Me.rbtDirPlus.TabStop = True
        Me.rbtDirPlus.Text = "+"
        Me.rbtDirPlus.UseVisualStyleBackColor = True
        '
        'cmbDist
        '
        Me.cmbDist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDist.FormattingEnabled = True
        Me.cmbDist.Location = New System.Drawing.Point(515, 24)
        Me.cmbDist.Name = "cmbDist"
        Me.cmbDist.Size = New System.Drawing.Size(78, 21)
        Me.cmbDist.TabIndex = 7
        '
        'lblGuneuE
        '
        Me.lblGuneuE.Location = New System.Drawing.Point(422, 162)
        Me.lblGuneuE.Name = "lblGuneuE"
        Me.lblGuneuE.Size = New System.Drawing.Size(24, 18)
        Me.lblGuneuE.TabIndex = 9
        Me.lblGuneuE.Text = "mm"
        Me.lblGuneuE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGuneuE.Visible = False
        '
        'lblGuE
        '
        Me.lblGuE.Location = New System.Drawing.Point(422, 125)
        Me.lblGuE.Name = "lblGuE"
        Me.lblGuE.Size = New System.Drawing.Size(24, 18)
        Me.lblGuE.TabIndex = 9
        Me.lblGuE.Text = "mm"
        Me.lblGuE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGoneuE
        '
        Me.lblGoneuE.Location = New System.Drawing.Point(276, 160)
        Me.lblGoneuE.Name = "lblGoneuE"
        Me.lblGoneuE.Size = New System.Drawing.Size(24, 18)
        Me.lblGoneuE.TabIndex = 9
        Me.lblGoneuE.Text = "mm"
        Me.lblGoneuE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGoneuE.Visible = False
        '
        'lblGoE
        '
        Me.lblGoE.Location = New System.Drawing.Point(276, 123)
        Me.lblGoE.Name = "lblGoE"
        Me.lblGoE.Size = New System.Drawing.Size(24, 18)
        Me.lblGoE.TabIndex = 9
        Me.lblGoE.Text = "mm"
        Me.lblGoE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTneuE
        '
        Me.lblTneuE.Location = New System.Drawing.Point(129, 160)
        Me.lblTneuE.Name = "lblTneuE"
        Me.lblTneuE.Size = New System.Drawing.Size(24, 18)
        Me.lblTneuE.TabIndex = 9
        Me.lblTneuE.Text = "mm"
        Me.lblTneuE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTneuE.Visible = False
        '
        'lblTiE
        '
        Me.lblTiE.Location = New System.Drawing.Point(129, 123)
        Me.lblTiE.Name = "lblTiE"
        Me.lblTiE.Size = New System.Drawing.Size(24, 18)
        Me.lblTiE.TabIndex = 9
        Me.lblTiE.Text = "mm"
        Me.lblTiE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGuneu
        '
        Me.lblGuneu.Location = New System.Drawing.Point(306, 162)
        Me.lblGuneu.Name = "lblGuneu"
        Me.lblGuneu.Size = New System.Drawing.Size(44, 18)
        Me.lblGuneu.TabIndex = 8
        Me.lblGuneu.Text = "Gu' = "
        Me.lblGuneu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblGuneu.Visible = False
        '
        'lblGu
        '
        Me.lblGu.Location = New System.Drawing.Point(306, 125)
        Me.lblGu.Name = "lblGu"
        Me.lblGu.Size = New System.Drawing.Size(44, 18)
        Me.lblGu.TabIndex = 8
        Me.lblGu.Text = "Gu = "
        Me.lblGu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGoneu
        '
        Me.lblGoneu.Location = New System.Drawing.Point(160, 160)
        Me.lblGoneu.Name = "lblGoneu"
        Me.lblGoneu.Size = New System.Drawing.Size(44, 18)
        Me.lblGoneu.TabIndex = 8
        Me.lblGoneu.Text = "Go' = "
        Me.lblGoneu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblGoneu.Visible = False
        '
        'lblGo
        '
        Me.lblGo.Location = New System.Drawing.Point(160, 123)
        Me.lblGo.Name = "lblGo"
        Me.lblGo.Size = New System.Drawing.Size(44, 18)
        Me.lblGo.TabIndex = 8
        Me.lblGo.Text = "Go = "
        Me.lblGo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTneu
        '
        Me.lblTneu.Location = New System.Drawing.Point(13, 160)
        Me.lblTneu.Name = "lblTneu"
        Me.lblTneu.Size = New System.Drawing.Size(44, 18)
        Me.lblTneu.TabIndex = 8
        Me.lblTneu.Text = "T' = "
        Me.lblTneu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTneu.Visible = False
        '
        'lblTi
        '
        Me.lblTi.Location = New System.Drawing.Point(13, 123)
        Me.lblTi.Name = "lblTi"
        Me.lblTi.Size = New System.Drawing.Size(44, 18)
        Me.lblTi.TabIndex = 8
        Me.lblTi.Text = "T = "
        Me.lblTi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbtTolFree)
        Me.Panel2.Controls.Add(Me.rbtTolChar)
        Me.Panel2.Location = New System.Drawing.Point(129, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(153, 23)
        Me.Panel2.TabIndex = 13
        '
        'rbtTolFree
        '
        Me.rbtTolFree.AutoSize = True
        Me.rbtTolFree.Location = New System.Drawing.Point(3, 3)
        Me.rbtTolFree.Name = "rbtTolFree"
        Me.rbtTolFree.Size = New System.Drawing.Size(76, 17)
        Me.rbtTolFree.TabIndex = 0
        Me.rbtTolFree.TabStop = True
        Me.rbtTolFree.Text = "ISO 14405"
        Me.rbtTolFree.UseVisualStyleBackColor = True
        '
        'rbtTolChar
        '
        Me.rbtTolChar.AutoSize = True
        Me.rbtTolChar.Location = New System.Drawing.Point(85, 3)
        Me.rbtTolChar.Name = "rbtTolChar"
        Me.rbtTolChar.Size = New System.Drawing.Size(64, 17)
        Me.rbtTolChar.TabIndex = 1
        Me.rbtTolChar.TabStop = True
        Me.rbtTolChar.Text = "ISO 286"
        Me.rbtTolChar.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbtHole)
        Me.Panel1.Controls.Add(Me.rbtShaft)
        Me.Panel1.Location = New System.Drawing.Point(309, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(128, 23)
        Me.Panel1.TabIndex = 14
        '
        'rbtHole
        '
        Me.rbtHole.AutoSize = True
        Me.rbtHole.Location = New System.Drawing.Point(3, 3)
        Me.rbtHole.Name = "rbtHole"
        Me.rbtHole.Size = New System.Drawing.Size(65, 17)
        Me.rbtHole.TabIndex = 0
        Me.rbtHole.TabStop = True
        Me.rbtHole.Text = "Bohrung"
        Me.rbtHole.UseVisualStyleBackColor = True
        '
        'rbtShaft
        '
        Me.rbtShaft.AutoSize = True
        Me.rbtShaft.Location = New System.Drawing.Point(74, 3)
        Me.rbtShaft.Name = "rbtShaft"
        Me.rbtShaft.Size = New System.Drawing.Size(52, 17)
        Me.rbtShaft.TabIndex = 1
        Me.rbtShaft.TabStop = True
        Me.rbtShaft.Text = "Welle"
        Me.rbtShaft.UseVisualStyleBackColor = True
        '
        'cmbTolCharValue
        '
        Me.cmbTolCharValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTolCharValue.FormattingEnabled = True
        Me.cmbTolCharValue.Location = New System.Drawing.Point(279, 75)
        Me.cmbTolCharValue.Name = "cmbTolCharValue"
        Me.cmbTolCharValue.Size = New System.Drawing.Size(47, 21)
        Me.cmbTolCharValue.TabIndex = 4
        '
        'cmbTolChar
        '
        Me.cmbTolChar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTolChar.FormattingEnabled = True
        Me.cmbTolChar.Location = New System.Drawing.Point(226, 76)
        Me.cmbTolChar.Name = "cmbTolChar"
        Me.cmbTolChar.Size = New System.Drawing.Size(47, 21)
        Me.cmbTolChar.TabIndex = 3
        '
        'edtGuneu
        '
        Me.edtGuneu.BackColor = System.Drawing.SystemColors.Window
        Me.edtGuneu.Enabled = False
        Me.edtGuneu.Location = New System.Drawing.Point(356, 162)
        Me.edtGuneu.Name = "edtGuneu"
        Me.edtGuneu.ReadOnly = True
        Me.edtGuneu.Size = New System.Drawing.Size(60, 20)
        Me.edtGuneu.TabIndex = 3
        Me.edtGuneu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.edtGuneu.Visible = False
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(587, 84)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(75, 61)
        Me.btnCalc.TabIndex = 12
        Me.btnCalc.Text = "Berechnen"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'edtGu
        '
        Me.edtGu.BackColor = System.Drawing.SystemColors.Window
        Me.edtGu.Enabled = False
        Me.edtGu.Location = New System.Drawing.Point(356, 125)
        Me.edtGu.Name = "edtGu"
        Me.edtGu.ReadOnly = True
        Me.edtGu.Size = New System.Drawing.Size(60, 20)
        Me.edtGu.TabIndex = 3
        Me.edtGu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtGoneu
        '
        Me.edtGoneu.BackColor = System.Drawing.SystemColors.Window
        Me.edtGoneu.Enabled = False
        Me.edtGoneu.Location = New System.Drawing.Point(210, 160)
        Me.edtGoneu.Name = "edtGoneu"
        Me.edtGoneu.ReadOnly = True
        Me.edtGoneu.Size = New System.Drawing.Size(60, 20)
        Me.edtGoneu.TabIndex = 3
        Me.edtGoneu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.edtGoneu.Visible = False
        '
        'edtGui
        '
        Me.edtGui.Location = New System.Drawing.Point(129, 90)
        Me.edtGui.Name = "edtGui"
        Me.edtGui.Size = New System.Drawing.Size(60, 20)
        Me.edtGui.TabIndex = 2
        Me.edtGui.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtGo
        '
        Me.edtGo.BackColor = System.Drawing.SystemColors.Window
        Me.edtGo.Enabled = False
        Me.edtGo.Location = New System.Drawing.Point(210, 123)
        Me.edtGo.Name = "edtGo"
        Me.edtGo.ReadOnly = True
        Me.edtGo.Size = New System.Drawing.Size(60, 20)
        Me.edtGo.TabIndex = 3
        Me.edtGo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtTneu
        '
        Me.edtTneu.BackColor = System.Drawing.SystemColors.Window
        Me.edtTneu.Enabled = False
        Me.edtTneu.Location = New System.Drawing.Point(63, 160)
        Me.edtTneu.Name = "edtTneu"
        Me.edtTneu.ReadOnly = True
        Me.edtTneu.Size = New System.Drawing.Size(60, 20)
        Me.edtTneu.TabIndex = 3
        Me.edtTneu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.edtTneu.Visible = False
        '
        'edtGoi
        '
        Me.edtGoi.Location = New System.Drawing.Point(129, 64)
        Me.edtGoi.Name = "edtGoi"
        Me.edtGoi.Size = New System.Drawing.Size(60, 20)
        Me.edtGoi.TabIndex = 1
        Me.edtGoi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtTi
        '
        Me.edtTi.BackColor = System.Drawing.SystemColors.Window
        Me.edtTi.Enabled = False
        Me.edtTi.Location = New System.Drawing.Point(63, 123)
        Me.edtTi.Name = "edtTi"
        Me.edtTi.ReadOnly = True
        Me.edtTi.Size = New System.Drawing.Size(60, 20)
        Me.edtTi.TabIndex = 3
        Me.edtTi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtNi
        '
        Me.edtNi.Location = New System.Drawing.Point(63, 78)
        Me.edtNi.Name = "edtNi"
        Me.edtNi.Size = New System.Drawing.Size(60, 20)
        Me.edtNi.TabIndex = 0
        Me.edtNi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNiE
        '
        Me.lblNiE.Location = New System.Drawing.Point(195, 80)
        Me.lblNiE.Name = "lblNiE"
        Me.lblNiE.Size = New System.Drawing.Size(50, 18)
        Me.lblNiE.TabIndex = 2
        Me.lblNiE.Text = "mm"
        Me.lblNiE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDist
        '
        Me.lblDist.Location = New System.Drawing.Point(441, 24)
        Me.lblDist.Name = "lblDist"
        Me.lblDist.Size = New System.Drawing.Size(62, 18)
        Me.lblDist.TabIndex = 2
        Me.lblDist.Text = "Verteilung"
        Me.lblDist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNi
        '
        Me.lblNi.Location = New System.Drawing.Point(13, 78)
        Me.lblNi.Name = "lblNi"
        Me.lblNi.Size = New System.Drawing.Size(44, 18)
        Me.lblNi.TabIndex = 2
        Me.lblNi.Text = "N = "
        Me.lblNi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRight
        '
        Me.btnRight.Location = New System.Drawing.Point(639, 21)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(30, 23)
        Me.btnRight.TabIndex = 10
        Me.btnRight.Text = ">"
        Me.btnRight.UseVisualStyleBackColor = True
        '
        'btnLeft
        '
        Me.btnLeft.Location = New System.Drawing.Point(601, 21)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(30, 23)
        Me.btnLeft.TabIndex = 11
        Me.btnLeft.Text = "<"
        Me.btnLeft.UseVisualStyleBackColor = True
        '
        'grpErg
        '
        Me.grpErg.Controls.Add(Me.grpPlan)
        Me.grpErg.Controls.Add(Me.grpStat)
        Me.grpErg.Controls.Add(Me.grpArit)
        Me.grpErg.Location = New System.Drawing.Point(12, 234)
        Me.grpErg.Name = "grpErg"
        Me.grpErg.Size = New System.Drawing.Size(682, 316)
        Me.grpErg.TabIndex = 2
        Me.grpErg.TabStop = False
        Me.grpErg.Text = "Ergebnisübersicht"
        '
        'grpPlan
        '
        Me.grpPlan.Controls.Add(Me.picPlan)
        Me.grpPlan.Location = New System.Drawing.Point(6, 131)
        Me.grpPlan.Name = "grpPlan"
        Me.grpPlan.Size = New System.Drawing.Size(670, 179)
        Me.grpPlan.TabIndex = 14
        Me.grpPlan.TabStop = False
        Me.grpPlan.Text = "Maßplan"
        '
        'picPlan
        '
        Me.picPlan.BackColor = System.Drawing.Color.White
        Me.picPlan.Location = New System.Drawing.Point(7, 20)
        Me.picPlan.Name = "picPlan"
        Me.picPlan.Size = New System.Drawing.Size(657, 153)
        Me.picPlan.TabIndex = 0
        Me.picPlan.TabStop = False
        '
        'grpStat
        '
        Me.grpStat.Controls.Add(Me.lblState)
        Me.grpStat.Controls.Add(Me.lblTs)
        Me.grpStat.Controls.Add(Me.lblStatsneu)
        Me.grpStat.Controls.Add(Me.lblStats)
        Me.grpStat.Controls.Add(Me.lblStatMneu)
        Me.grpStat.Controls.Add(Me.edtTs)
        Me.grpStat.Controls.Add(Me.lblStatM)
        Me.grpStat.Controls.Add(Me.edtStatsneu)
        Me.grpStat.Controls.Add(Me.lblTsE)
        Me.grpStat.Controls.Add(Me.edtState)
        Me.grpStat.Controls.Add(Me.edtStatMneu)
        Me.grpStat.Controls.Add(Me.edtStats)
        Me.grpStat.Controls.Add(Me.lblStatsneuE)
        Me.grpStat.Controls.Add(Me.edtStatM)
        Me.grpStat.Controls.Add(Me.lblStatMneuE)
        Me.grpStat.Controls.Add(Me.lblStatsE)
        Me.grpStat.Controls.Add(Me.edtStatTneu)
        Me.grpStat.Controls.Add(Me.lblStatME)
        Me.grpStat.Controls.Add(Me.edtStatG)
        Me.grpStat.Location = New System.Drawing.Point(268, 19)
        Me.grpStat.Name = "grpStat"
        Me.grpStat.Size = New System.Drawing.Size(408, 106)
        Me.grpStat.TabIndex = 13
        Me.grpStat.TabStop = False
        Me.grpStat.Text = "Statistische Toleranzrechnung"
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(166, 71)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(37, 18)
        Me.lblState.TabIndex = 8
        Me.lblState.Text = "e = "
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTs
        '
        Me.lblTs.Location = New System.Drawing.Point(8, 71)
        Me.lblTs.Name = "lblTs"
        Me.lblTs.Size = New System.Drawing.Size(37, 18)
        Me.lblTs.TabIndex = 8
        Me.lblTs.Text = "Ts = "
        Me.lblTs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatsneu
        '
        Me.lblStatsneu.Location = New System.Drawing.Point(203, 47)
        Me.lblStatsneu.Name = "lblStatsneu"
        Me.lblStatsneu.Size = New System.Drawing.Size(37, 18)
        Me.lblStatsneu.TabIndex = 8
        Me.lblStatsneu.Text = "s0' = "
        Me.lblStatsneu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblStatsneu.Visible = False
        '
        'lblStats
        '
        Me.lblStats.Location = New System.Drawing.Point(5, 45)
        Me.lblStats.Name = "lblStats"
        Me.lblStats.Size = New System.Drawing.Size(37, 18)
        Me.lblStats.TabIndex = 8
        Me.lblStats.Text = "s0 = "
        Me.lblStats.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatMneu
        '
        Me.lblStatMneu.Location = New System.Drawing.Point(203, 21)
        Me.lblStatMneu.Name = "lblStatMneu"
        Me.lblStatMneu.Size = New System.Drawing.Size(37, 18)
        Me.lblStatMneu.TabIndex = 8
        Me.lblStatMneu.Text = "M0' = "
        Me.lblStatMneu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblStatMneu.Visible = False
        '
        'edtTs
        '
        Me.edtTs.BackColor = System.Drawing.SystemColors.Window
        Me.edtTs.Enabled = False
        Me.edtTs.Location = New System.Drawing.Point(49, 71)
        Me.edtTs.Name = "edtTs"
        Me.edtTs.ReadOnly = True
        Me.edtTs.Size = New System.Drawing.Size(60, 20)
        Me.edtTs.TabIndex = 3
        Me.edtTs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStatM
        '
        Me.lblStatM.Location = New System.Drawing.Point(5, 19)
        Me.lblStatM.Name = "lblStatM"
        Me.lblStatM.Size = New System.Drawing.Size(37, 18)
        Me.lblStatM.TabIndex = 8
        Me.lblStatM.Text = "M0 = "
        Me.lblStatM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtStatsneu
        '
        Me.edtStatsneu.BackColor = System.Drawing.SystemColors.Window
        Me.edtStatsneu.Enabled = False
        Me.edtStatsneu.Location = New System.Drawing.Point(247, 47)
        Me.edtStatsneu.Name = "edtStatsneu"
        Me.edtStatsneu.ReadOnly = True
        Me.edtStatsneu.Size = New System.Drawing.Size(126, 20)
        Me.edtStatsneu.TabIndex = 3
        Me.edtStatsneu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.edtStatsneu.Visible = False
        '
        'lblTsE
        '
        Me.lblTsE.Location = New System.Drawing.Point(112, 73)
        Me.lblTsE.Name = "lblTsE"
        Me.lblTsE.Size = New System.Drawing.Size(50, 18)
        Me.lblTsE.TabIndex = 9
        Me.lblTsE.Text = "mm"
        Me.lblTsE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edtState
        '
        Me.edtState.BackColor = System.Drawing.SystemColors.Window
        Me.edtState.Enabled = False
        Me.edtState.Location = New System.Drawing.Point(210, 71)
        Me.edtState.Name = "edtState"
        Me.edtState.ReadOnly = True
        Me.edtState.Size = New System.Drawing.Size(60, 20)
        Me.edtState.TabIndex = 3
        Me.edtState.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtStatMneu
        '
        Me.edtStatMneu.BackColor = System.Drawing.SystemColors.Window
        Me.edtStatMneu.Enabled = False
        Me.edtStatMneu.Location = New System.Drawing.Point(247, 21)
        Me.edtStatMneu.Name = "edtStatMneu"
        Me.edtStatMneu.ReadOnly = True
        Me.edtStatMneu.Size = New System.Drawing.Size(60, 20)
        Me.edtStatMneu.TabIndex = 3
        Me.edtStatMneu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.edtStatMneu.Visible = False
        '
        'edtStats
        '
        Me.edtStats.BackColor = System.Drawing.SystemColors.Window
        Me.edtStats.Enabled = False
        Me.edtStats.Location = New System.Drawing.Point(49, 45)
        Me.edtStats.Name = "edtStats"
        Me.edtStats.ReadOnly = True
        Me.edtStats.Size = New System.Drawing.Size(126, 20)
        Me.edtStats.TabIndex = 3
        Me.edtStats.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStatsneuE
        '
        Me.lblStatsneuE.Location = New System.Drawing.Point(379, 47)
        Me.lblStatsneuE.Name = "lblStatsneuE"
        Me.lblStatsneuE.Size = New System.Drawing.Size(26, 18)
        Me.lblStatsneuE.TabIndex = 9
        Me.lblStatsneuE.Text = "mm"
        Me.lblStatsneuE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatsneuE.Visible = False
        '
        'edtStatM
        '
        Me.edtStatM.BackColor = System.Drawing.SystemColors.Window
        Me.edtStatM.Enabled = False
        Me.edtStatM.Location = New System.Drawing.Point(49, 19)
        Me.edtStatM.Name = "edtStatM"
        Me.edtStatM.ReadOnly = True
        Me.edtStatM.Size = New System.Drawing.Size(60, 20)
        Me.edtStatM.TabIndex = 3
        Me.edtStatM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStatMneuE
        '
        Me.lblStatMneuE.Location = New System.Drawing.Point(379, 23)
        Me.lblStatMneuE.Name = "lblStatMneuE"
        Me.lblStatMneuE.Size = New System.Drawing.Size(26, 18)
        Me.lblStatMneuE.TabIndex = 9
        Me.lblStatMneuE.Text = "mm"
        Me.lblStatMneuE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatMneuE.Visible = False
        '
        'lblStatsE
        '
        Me.lblStatsE.Location = New System.Drawing.Point(181, 45)
        Me.lblStatsE.Name = "lblStatsE"
        Me.lblStatsE.Size = New System.Drawing.Size(26, 18)
        Me.lblStatsE.TabIndex = 9
        Me.lblStatsE.Text = "mm"
        Me.lblStatsE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edtStatTneu
        '
        Me.edtStatTneu.BackColor = System.Drawing.SystemColors.Window
        Me.edtStatTneu.Enabled = False
        Me.edtStatTneu.Location = New System.Drawing.Point(313, 21)
        Me.edtStatTneu.Name = "edtStatTneu"
        Me.edtStatTneu.ReadOnly = True
        Me.edtStatTneu.Size = New System.Drawing.Size(60, 20)
        Me.edtStatTneu.TabIndex = 11
        Me.edtStatTneu.Visible = False
        '
        'lblStatME
        '
        Me.lblStatME.Location = New System.Drawing.Point(181, 21)
        Me.lblStatME.Name = "lblStatME"
        Me.lblStatME.Size = New System.Drawing.Size(26, 18)
        Me.lblStatME.TabIndex = 9
        Me.lblStatME.Text = "mm"
        Me.lblStatME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edtStatG
        '
        Me.edtStatG.BackColor = System.Drawing.SystemColors.Window
        Me.edtStatG.Enabled = False
        Me.edtStatG.Location = New System.Drawing.Point(115, 19)
        Me.edtStatG.Name = "edtStatG"
        Me.edtStatG.ReadOnly = True
        Me.edtStatG.Size = New System.Drawing.Size(60, 20)
        Me.edtStatG.TabIndex = 11
        '
        'grpArit
        '
        Me.grpArit.Controls.Add(Me.lblAritM)
        Me.grpArit.Controls.Add(Me.lblAritT)
        Me.grpArit.Controls.Add(Me.edtAritGu)
        Me.grpArit.Controls.Add(Me.lblAritME)
        Me.grpArit.Controls.Add(Me.edtAritGo)
        Me.grpArit.Controls.Add(Me.edtAritT)
        Me.grpArit.Controls.Add(Me.edtAritM)
        Me.grpArit.Controls.Add(Me.lblAritTE)
        Me.grpArit.Location = New System.Drawing.Point(6, 19)
        Me.grpArit.Name = "grpArit"
        Me.grpArit.Size = New System.Drawing.Size(256, 106)
        Me.grpArit.TabIndex = 12
        Me.grpArit.TabStop = False
        Me.grpArit.Text = "Arithmetische Toleranzrechnung"
        '
        'lblAritM
        '
        Me.lblAritM.Location = New System.Drawing.Point(6, 33)
        Me.lblAritM.Name = "lblAritM"
        Me.lblAritM.Size = New System.Drawing.Size(45, 18)
        Me.lblAritM.TabIndex = 8
        Me.lblAritM.Text = "M0 = "
        Me.lblAritM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAritT
        '
        Me.lblAritT.Location = New System.Drawing.Point(6, 71)
        Me.lblAritT.Name = "lblAritT"
        Me.lblAritT.Size = New System.Drawing.Size(45, 18)
        Me.lblAritT.TabIndex = 8
        Me.lblAritT.Text = "Ta = "
        Me.lblAritT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtAritGu
        '
        Me.edtAritGu.BackColor = System.Drawing.SystemColors.Window
        Me.edtAritGu.Enabled = False
        Me.edtAritGu.Location = New System.Drawing.Point(138, 45)
        Me.edtAritGu.Name = "edtAritGu"
        Me.edtAritGu.ReadOnly = True
        Me.edtAritGu.Size = New System.Drawing.Size(60, 20)
        Me.edtAritGu.TabIndex = 11
        '
        'lblAritME
        '
        Me.lblAritME.Location = New System.Drawing.Point(204, 35)
        Me.lblAritME.Name = "lblAritME"
        Me.lblAritME.Size = New System.Drawing.Size(50, 18)
        Me.lblAritME.TabIndex = 9
        Me.lblAritME.Text = "mm"
        Me.lblAritME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edtAritGo
        '
        Me.edtAritGo.BackColor = System.Drawing.SystemColors.Window
        Me.edtAritGo.Enabled = False
        Me.edtAritGo.Location = New System.Drawing.Point(138, 19)
        Me.edtAritGo.Name = "edtAritGo"
        Me.edtAritGo.ReadOnly = True
        Me.edtAritGo.Size = New System.Drawing.Size(60, 20)
        Me.edtAritGo.TabIndex = 11
        '
        'edtAritT
        '
        Me.edtAritT.BackColor = System.Drawing.SystemColors.Window
        Me.edtAritT.Enabled = False
        Me.edtAritT.Location = New System.Drawing.Point(72, 71)
        Me.edtAritT.Name = "edtAritT"
        Me.edtAritT.ReadOnly = True
        Me.edtAritT.Size = New System.Drawing.Size(60, 20)
        Me.edtAritT.TabIndex = 3
        Me.edtAritT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtAritM
        '
        Me.edtAritM.BackColor = System.Drawing.SystemColors.Window
        Me.edtAritM.Enabled = False
        Me.edtAritM.Location = New System.Drawing.Point(72, 33)
        Me.edtAritM.Name = "edtAritM"
        Me.edtAritM.ReadOnly = True
        Me.edtAritM.Size = New System.Drawing.Size(60, 20)
        Me.edtAritM.TabIndex = 3
        Me.edtAritM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAritTE
        '
        Me.lblAritTE.Location = New System.Drawing.Point(138, 71)
        Me.lblAritTE.Name = "lblAritTE"
        Me.lblAritTE.Size = New System.Drawing.Size(50, 18)
        Me.lblAritTE.TabIndex = 9
        Me.lblAritTE.Text = "mm"
        Me.lblAritTE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 562)
        Me.Controls.Add(Me.grpErg)
        Me.Controls.Add(Me.grpElement)
        Me.Controls.Add(Me.mnuCalc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnuCalc
        Me.MaximizeBox = False
        Me.Name = "frmCalc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Neu"
        Me.mnuCalc.ResumeLayout(False)
        Me.mnuCalc.PerformLayout()
        Me.grpElement.ResumeLayout(False)
        Me.grpElement.PerformLayout()
        Me.grpDir.ResumeLayout(False)
        Me.grpDir.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grpErg.ResumeLayout(False)
        Me.grpPlan.ResumeLayout(False)
        CType(Me.picPlan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStat.ResumeLayout(False)
        Me.grpStat.PerformLayout()
        Me.grpArit.ResumeLayout(False)
        Me.grpArit.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuCalc As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuCalc1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniCalc1_add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniCalc1_save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniCalc1_del As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniCalc1_delall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCalc2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpElement As System.Windows.Forms.GroupBox
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnLeft As System.Windows.Forms.Button
    Friend WithEvents edtGui As System.Windows.Forms.TextBox
    Friend WithEvents edtGoi As System.Windows.Forms.TextBox
    Friend WithEvents edtNi As System.Windows.Forms.TextBox
    Friend WithEvents lblNiE As System.Windows.Forms.Label
    Friend WithEvents lblNi As System.Windows.Forms.Label
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents cmbTolChar As System.Windows.Forms.ComboBox
    Friend WithEvents rbtTolChar As System.Windows.Forms.RadioButton
    Friend WithEvents rbtTolFree As System.Windows.Forms.RadioButton
    Friend WithEvents cmbTolCharValue As System.Windows.Forms.ComboBox
    Friend WithEvents rbtShaft As System.Windows.Forms.RadioButton
    Friend WithEvents rbtHole As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTi As System.Windows.Forms.Label
    Friend WithEvents edtTi As System.Windows.Forms.TextBox
    Friend WithEvents ProgrammToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTiE As System.Windows.Forms.Label
    Friend WithEvents cmbDist As System.Windows.Forms.ComboBox
    Friend WithEvents grpDir As System.Windows.Forms.GroupBox
    Friend WithEvents rbtDirMinus As System.Windows.Forms.RadioButton
    Friend WithEvents rbtDirPlus As System.Windows.Forms.RadioButton
    Friend WithEvents edtTrapQ As System.Windows.Forms.TextBox
    Friend WithEvents grpErg As System.Windows.Forms.GroupBox
    Friend WithEvents edtAritM As System.Windows.Forms.TextBox
    Friend WithEvents lblAritM As System.Windows.Forms.Label
    Friend WithEvents lblAritME As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents edtAritGu As System.Windows.Forms.TextBox
    Friend WithEvents edtAritGo As System.Windows.Forms.TextBox
    Friend WithEvents grpStat As System.Windows.Forms.GroupBox
    Friend WithEvents lblStatM As System.Windows.Forms.Label
    Friend WithEvents edtStatM As System.Windows.Forms.TextBox
    Friend WithEvents lblStatME As System.Windows.Forms.Label
    Friend WithEvents edtStatG As System.Windows.Forms.TextBox
    Friend WithEvents grpArit As System.Windows.Forms.GroupBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblStats As System.Windows.Forms.Label
    Friend WithEvents edtState As System.Windows.Forms.TextBox
    Friend WithEvents edtStats As System.Windows.Forms.TextBox
    Friend WithEvents lblStatsE As System.Windows.Forms.Label
    Friend WithEvents lblAritT As System.Windows.Forms.Label
    Friend WithEvents edtAritT As System.Windows.Forms.TextBox
    Friend WithEvents lblAritTE As System.Windows.Forms.Label
    Friend WithEvents grpPlan As System.Windows.Forms.GroupBox
    Friend WithEvents picPlan As System.Windows.Forms.PictureBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents mniCalc1_nxt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniCalc1_bck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSettDef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSettDef_Form As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_FormHole As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_FormShaft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSettDef_Tol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_Tol14405 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_Tol286 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_Dir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_DirPlus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblGuE As System.Windows.Forms.Label
    Friend WithEvents lblGoE As System.Windows.Forms.Label
    Friend WithEvents lblGu As System.Windows.Forms.Label
    Friend WithEvents lblGo As System.Windows.Forms.Label
    Friend WithEvents edtGu As System.Windows.Forms.TextBox
    Friend WithEvents edtGo As System.Windows.Forms.TextBox
    Friend WithEvents lblDist As System.Windows.Forms.Label
    Friend WithEvents mniSetDef_DirMinus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_Dist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_DistRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_DistTri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_DistTrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_DistNorm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_DistBNV1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSetDef_DistBNV2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniCalc_EErw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniCalc_Synth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chbNorm As System.Windows.Forms.CheckBox
    Friend WithEvents WerteAusgebenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblGuneuE As System.Windows.Forms.Label
    Friend WithEvents lblGoneuE As System.Windows.Forms.Label
    Friend WithEvents lblTneuE As System.Windows.Forms.Label
    Friend WithEvents lblGuneu As System.Windows.Forms.Label
    Friend WithEvents lblGoneu As System.Windows.Forms.Label
    Friend WithEvents lblTneu As System.Windows.Forms.Label
    Friend WithEvents edtGuneu As System.Windows.Forms.TextBox
    Friend WithEvents edtGoneu As System.Windows.Forms.TextBox
    Friend WithEvents edtTneu As System.Windows.Forms.TextBox
    Friend WithEvents mniCalc_Schliess As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tipBtnAdd As System.Windows.Forms.ToolTip
    Friend WithEvents tipBtnDel As System.Windows.Forms.ToolTip
    Friend WithEvents tipBtnLeft As System.Windows.Forms.ToolTip
    Friend WithEvents tipBtnRight As System.Windows.Forms.ToolTip
    Friend WithEvents tipBtnCalc As System.Windows.Forms.ToolTip
    Friend WithEvents mniTolWidth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatsneu As System.Windows.Forms.Label
    Friend WithEvents lblStatMneu As System.Windows.Forms.Label
    Friend WithEvents edtStatsneu As System.Windows.Forms.TextBox
    Friend WithEvents edtStatMneu As System.Windows.Forms.TextBox
    Friend WithEvents lblStatsneuE As System.Windows.Forms.Label
    Friend WithEvents lblStatMneuE As System.Windows.Forms.Label
    Friend WithEvents edtStatTneu As System.Windows.Forms.TextBox
    Friend WithEvents lblTs As System.Windows.Forms.Label
    Friend WithEvents edtTs As System.Windows.Forms.TextBox
    Friend WithEvents lblTsE As System.Windows.Forms.Label
End Class
