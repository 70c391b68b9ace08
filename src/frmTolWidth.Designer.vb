<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTolWidth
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTolWidth))
        Me.btnTolWidth = New System.Windows.Forms.Button()
        Me.lblTolWidth = New System.Windows.Forms.Label()
        Me.edtTolWidth = New System.Windows.Forms.TextBox()
        Me.lblTolArea = New System.Windows.Forms.Label()
        Me.edtTolArea = New System.Windows.Forms.TextBox()
        Me.lblTolWidth2 = New System.Windows.Forms.Label()
        Me.lblTolArea2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnTolWidth
        '
        Me.btnTolWidth.Location = New System.Drawing.Point(103, 104)
        Me.btnTolWidth.Name = "btnTolWidth"
        Me.btnTolWidth.Size = New System.Drawing.Size(113, 23)
        Me.btnTolWidth.TabIndex = 0
        Me.btnTolWidth.Text = "Übernehmen"
        Me.btnTolWidth.UseVisualStyleBackColor = True
        '
        'lblTolWidth
        '
        Me.lblTolWidth.AutoSize = True
        Me.lblTolWidth.Location = New System.Drawing.Point(33, 29)
        Me.lblTolWidth.Name = "lblTolWidth"
        Me.lblTolWidth.Size = New System.Drawing.Size(106, 13)
        Me.lblTolWidth.TabIndex = 1
        Me.lblTolWidth.Text = "Toleranzweitenfaktor"
        '
        'edtTolWidth
        '
        Me.edtTolWidth.Location = New System.Drawing.Point(161, 22)
        Me.edtTolWidth.Name = "edtTolWidth"
        Me.edtTolWidth.Size = New System.Drawing.Size(66, 20)
        Me.edtTolWidth.TabIndex = 2
        '
        'lblTolArea
        '
        Me.lblTolArea.AutoSize = True
        Me.lblTolArea.Location = New System.Drawing.Point(33, 61)
        Me.lblTolArea.Name = "lblTolArea"
        Me.lblTolArea.Size = New System.Drawing.Size(74, 13)
        Me.lblTolArea.TabIndex = 1
        Me.lblTolArea.Text = "Toleranzbreite"
        '
        'edtTolArea
        '
        Me.edtTolArea.Location = New System.Drawing.Point(161, 54)
        Me.edtTolArea.Name = "edtTolArea"
        Me.edtTolArea.Size = New System.Drawing.Size(66, 20)
        Me.edtTolArea.TabIndex = 2
        '
        'lblTolWidth2
        '
        Me.lblTolWidth2.AutoSize = True
        Me.lblTolWidth2.Location = New System.Drawing.Point(233, 25)
        Me.lblTolWidth2.Name = "lblTolWidth2"
        Me.lblTolWidth2.Size = New System.Drawing.Size(45, 13)
        Me.lblTolWidth2.TabIndex = 3
        Me.lblTolWidth2.Text = "s"
        '
        'lblTolArea2
        '
        Me.lblTolArea2.AutoSize = True
        Me.lblTolArea2.Location = New System.Drawing.Point(233, 57)
        Me.lblTolArea2.Name = "lblTolArea2"
        Me.lblTolArea2.Size = New System.Drawing.Size(15, 13)
        Me.lblTolArea2.TabIndex = 3
        Me.lblTolArea2.Text = "%"
        '
        'frmTolWidth
        '
        Me.AcceptButton = Me.btnTolWidth
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 149)
        Me.Controls.Add(Me.lblTolArea2)
        Me.Controls.Add(Me.lblTolWidth2)
        Me.Controls.Add(Me.edtTolArea)
        Me.Controls.Add(Me.edtTolWidth)
        Me.Controls.Add(Me.lblTolArea)
        Me.Controls.Add(Me.lblTolWidth)
        Me.Controls.Add(Me.btnTolWidth)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTolWidth"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Toleranzweite"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnTolWidth As System.Windows.Forms.Button
    Friend WithEvents lblTolWidth As System.Windows.Forms.Label
    Friend WithEvents edtTolWidth As System.Windows.Forms.TextBox
    Friend WithEvents lblTolArea As System.Windows.Forms.Label
    Friend WithEvents edtTolArea As System.Windows.Forms.TextBox
    Friend WithEvents lblTolWidth2 As System.Windows.Forms.Label
    Friend WithEvents lblTolArea2 As System.Windows.Forms.Label
End Class
