<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTolSynthese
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTolSynthese))
        Me.lblT = New System.Windows.Forms.Label
        Me.edtT = New System.Windows.Forms.TextBox
        Me.lblu = New System.Windows.Forms.Label
        Me.edtu = New System.Windows.Forms.TextBox
        Me.lblalpha1 = New System.Windows.Forms.Label
        Me.edtk1 = New System.Windows.Forms.TextBox
        Me.lblu1 = New System.Windows.Forms.Label
        Me.edtu1 = New System.Windows.Forms.TextBox
        Me.lblalpha2 = New System.Windows.Forms.Label
        Me.edtk2 = New System.Windows.Forms.TextBox
        Me.lblu2 = New System.Windows.Forms.Label
        Me.edtu2 = New System.Windows.Forms.TextBox
        Me.lblalpha3 = New System.Windows.Forms.Label
        Me.edtk3 = New System.Windows.Forms.TextBox
        Me.lblu3 = New System.Windows.Forms.Label
        Me.edtu3 = New System.Windows.Forms.TextBox
        Me.lblalpha4 = New System.Windows.Forms.Label
        Me.edtk4 = New System.Windows.Forms.TextBox
        Me.lblu4 = New System.Windows.Forms.Label
        Me.edtu4 = New System.Windows.Forms.TextBox
        Me.lblalpha5 = New System.Windows.Forms.Label
        Me.edtk5 = New System.Windows.Forms.TextBox
        Me.lblu5 = New System.Windows.Forms.Label
        Me.edtu5 = New System.Windows.Forms.TextBox
        Me.lblalpha6 = New System.Windows.Forms.Label
        Me.edtk6 = New System.Windows.Forms.TextBox
        Me.lblu6 = New System.Windows.Forms.Label
        Me.edtu6 = New System.Windows.Forms.TextBox
        Me.btnSynth = New System.Windows.Forms.Button
        Me.lblT1 = New System.Windows.Forms.Label
        Me.edtT1 = New System.Windows.Forms.TextBox
        Me.lblT2 = New System.Windows.Forms.Label
        Me.edtT2 = New System.Windows.Forms.TextBox
        Me.lblT3 = New System.Windows.Forms.Label
        Me.edtT3 = New System.Windows.Forms.TextBox
        Me.lblT4 = New System.Windows.Forms.Label
        Me.edtT4 = New System.Windows.Forms.TextBox
        Me.lblT5 = New System.Windows.Forms.Label
        Me.edtT5 = New System.Windows.Forms.TextBox
        Me.lblT6 = New System.Windows.Forms.Label
        Me.edtT6 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblT
        '
        Me.lblT.AutoSize = True
        Me.lblT.Location = New System.Drawing.Point(30, 29)
        Me.lblT.Name = "lblT"
        Me.lblT.Size = New System.Drawing.Size(23, 13)
        Me.lblT.TabIndex = 0
        Me.lblT.Text = "T ="
        Me.lblT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtT
        '
        Me.edtT.Location = New System.Drawing.Point(59, 26)
        Me.edtT.Name = "edtT"
        Me.edtT.Size = New System.Drawing.Size(62, 20)
        Me.edtT.TabIndex = 1
        '
        'lblu
        '
        Me.lblu.AutoSize = True
        Me.lblu.Location = New System.Drawing.Point(132, 29)
        Me.lblu.Name = "lblu"
        Me.lblu.Size = New System.Drawing.Size(22, 13)
        Me.lblu.TabIndex = 0
        Me.lblu.Text = "u ="
        Me.lblu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtu
        '
        Me.edtu.Location = New System.Drawing.Point(161, 26)
        Me.edtu.Name = "edtu"
        Me.edtu.Size = New System.Drawing.Size(62, 20)
        Me.edtu.TabIndex = 1
        '
        'lblalpha1
        '
        Me.lblalpha1.AutoSize = True
        Me.lblalpha1.Location = New System.Drawing.Point(30, 61)
        Me.lblalpha1.Name = "lblalpha1"
        Me.lblalpha1.Size = New System.Drawing.Size(28, 13)
        Me.lblalpha1.TabIndex = 0
        Me.lblalpha1.Text = "k1 ="
        Me.lblalpha1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtk1
        '
        Me.edtk1.Location = New System.Drawing.Point(59, 58)
        Me.edtk1.Name = "edtk1"
        Me.edtk1.Size = New System.Drawing.Size(62, 20)
        Me.edtk1.TabIndex = 1
        '
        'lblu1
        '
        Me.lblu1.AutoSize = True
        Me.lblu1.Location = New System.Drawing.Point(132, 61)
        Me.lblu1.Name = "lblu1"
        Me.lblu1.Size = New System.Drawing.Size(28, 13)
        Me.lblu1.TabIndex = 0
        Me.lblu1.Text = "u1 ="
        Me.lblu1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtu1
        '
        Me.edtu1.Location = New System.Drawing.Point(161, 58)
        Me.edtu1.Name = "edtu1"
        Me.edtu1.Size = New System.Drawing.Size(62, 20)
        Me.edtu1.TabIndex = 1
        '
        'lblalpha2
        '
        Me.lblalpha2.AutoSize = True
        Me.lblalpha2.Location = New System.Drawing.Point(30, 87)
        Me.lblalpha2.Name = "lblalpha2"
        Me.lblalpha2.Size = New System.Drawing.Size(28, 13)
        Me.lblalpha2.TabIndex = 0
        Me.lblalpha2.Text = "k2 ="
        Me.lblalpha2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtk2
        '
        Me.edtk2.Location = New System.Drawing.Point(59, 84)
        Me.edtk2.Name = "edtk2"
        Me.edtk2.Size = New System.Drawing.Size(62, 20)
        Me.edtk2.TabIndex = 1
        '
        'lblu2
        '
        Me.lblu2.AutoSize = True
        Me.lblu2.Location = New System.Drawing.Point(132, 87)
        Me.lblu2.Name = "lblu2"
        Me.lblu2.Size = New System.Drawing.Size(28, 13)
        Me.lblu2.TabIndex = 0
        Me.lblu2.Text = "u2 ="
        Me.lblu2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtu2
        '
        Me.edtu2.Location = New System.Drawing.Point(161, 84)
        Me.edtu2.Name = "edtu2"
        Me.edtu2.Size = New System.Drawing.Size(62, 20)
        Me.edtu2.TabIndex = 1
        '
        'lblalpha3
        '
        Me.lblalpha3.AutoSize = True
        Me.lblalpha3.Location = New System.Drawing.Point(30, 113)
        Me.lblalpha3.Name = "lblalpha3"
        Me.lblalpha3.Size = New System.Drawing.Size(28, 13)
        Me.lblalpha3.TabIndex = 0
        Me.lblalpha3.Text = "k3 ="
        Me.lblalpha3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtk3
        '
        Me.edtk3.Location = New System.Drawing.Point(59, 110)
        Me.edtk3.Name = "edtk3"
        Me.edtk3.Size = New System.Drawing.Size(62, 20)
        Me.edtk3.TabIndex = 1
        '
        'lblu3
        '
        Me.lblu3.AutoSize = True
        Me.lblu3.Location = New System.Drawing.Point(132, 113)
        Me.lblu3.Name = "lblu3"
        Me.lblu3.Size = New System.Drawing.Size(28, 13)
        Me.lblu3.TabIndex = 0
        Me.lblu3.Text = "u3 ="
        Me.lblu3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtu3
        '
        Me.edtu3.Location = New System.Drawing.Point(161, 110)
        Me.edtu3.Name = "edtu3"
        Me.edtu3.Size = New System.Drawing.Size(62, 20)
        Me.edtu3.TabIndex = 1
        '
        'lblalpha4
        '
        Me.lblalpha4.AutoSize = True
        Me.lblalpha4.Location = New System.Drawing.Point(30, 139)
        Me.lblalpha4.Name = "lblalpha4"
        Me.lblalpha4.Size = New System.Drawing.Size(28, 13)
        Me.lblalpha4.TabIndex = 0
        Me.lblalpha4.Text = "k4 ="
        Me.lblalpha4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtk4
        '
        Me.edtk4.Location = New System.Drawing.Point(59, 136)
        Me.edtk4.Name = "edtk4"
        Me.edtk4.Size = New System.Drawing.Size(62, 20)
        Me.edtk4.TabIndex = 1
        '
        'lblu4
        '
        Me.lblu4.AutoSize = True
        Me.lblu4.Location = New System.Drawing.Point(132, 139)
        Me.lblu4.Name = "lblu4"
        Me.lblu4.Size = New System.Drawing.Size(28, 13)
        Me.lblu4.TabIndex = 0
        Me.lblu4.Text = "u4 ="
        Me.lblu4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtu4
        '
        Me.edtu4.Location = New System.Drawing.Point(161, 136)
        Me.edtu4.Name = "edtu4"
        Me.edtu4.Size = New System.Drawing.Size(62, 20)
        Me.edtu4.TabIndex = 1
        '
        'lblalpha5
        '
        Me.lblalpha5.AutoSize = True
        Me.lblalpha5.Location = New System.Drawing.Point(30, 165)
        Me.lblalpha5.Name = "lblalpha5"
        Me.lblalpha5.Size = New System.Drawing.Size(28, 13)
        Me.lblalpha5.TabIndex = 0
        Me.lblalpha5.Text = "k5 ="
        Me.lblalpha5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtk5
        '
        Me.edtk5.Location = New System.Drawing.Point(59, 162)
        Me.edtk5.Name = "edtk5"
        Me.edtk5.Size = New System.Drawing.Size(62, 20)
        Me.edtk5.TabIndex = 1
        '
        'lblu5
        '
        Me.lblu5.AutoSize = True
        Me.lblu5.Location = New System.Drawing.Point(132, 165)
        Me.lblu5.Name = "lblu5"
        Me.lblu5.Size = New System.Drawing.Size(28, 13)
        Me.lblu5.TabIndex = 0
        Me.lblu5.Text = "u5 ="
        Me.lblu5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtu5
        '
        Me.edtu5.Location = New System.Drawing.Point(161, 162)
        Me.edtu5.Name = "edtu5"
        Me.edtu5.Size = New System.Drawing.Size(62, 20)
        Me.edtu5.TabIndex = 1
        '
        'lblalpha6
        '
        Me.lblalpha6.AutoSize = True
        Me.lblalpha6.Location = New System.Drawing.Point(30, 191)
        Me.lblalpha6.Name = "lblalpha6"
        Me.lblalpha6.Size = New System.Drawing.Size(28, 13)
        Me.lblalpha6.TabIndex = 0
        Me.lblalpha6.Text = "k6 ="
        Me.lblalpha6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtk6
        '
        Me.edtk6.Location = New System.Drawing.Point(59, 188)
        Me.edtk6.Name = "edtk6"
        Me.edtk6.Size = New System.Drawing.Size(62, 20)
        Me.edtk6.TabIndex = 1
        '
        'lblu6
        '
        Me.lblu6.AutoSize = True
        Me.lblu6.Location = New System.Drawing.Point(132, 191)
        Me.lblu6.Name = "lblu6"
        Me.lblu6.Size = New System.Drawing.Size(28, 13)
        Me.lblu6.TabIndex = 0
        Me.lblu6.Text = "u6 ="
        Me.lblu6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtu6
        '
        Me.edtu6.Location = New System.Drawing.Point(161, 188)
        Me.edtu6.Name = "edtu6"
        Me.edtu6.Size = New System.Drawing.Size(62, 20)
        Me.edtu6.TabIndex = 1
        '
        'btnSynth
        '
        Me.btnSynth.Location = New System.Drawing.Point(147, 224)
        Me.btnSynth.Name = "btnSynth"
        Me.btnSynth.Size = New System.Drawing.Size(75, 23)
        Me.btnSynth.TabIndex = 2
        Me.btnSynth.Text = "Berechnen"
        Me.btnSynth.UseVisualStyleBackColor = True
        '
        'lblT1
        '
        Me.lblT1.AutoSize = True
        Me.lblT1.Location = New System.Drawing.Point(239, 61)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(29, 13)
        Me.lblT1.TabIndex = 0
        Me.lblT1.Text = "T1 ="
        Me.lblT1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtT1
        '
        Me.edtT1.Location = New System.Drawing.Point(268, 58)
        Me.edtT1.Name = "edtT1"
        Me.edtT1.Size = New System.Drawing.Size(62, 20)
        Me.edtT1.TabIndex = 1
        '
        'lblT2
        '
        Me.lblT2.AutoSize = True
        Me.lblT2.Location = New System.Drawing.Point(239, 87)
        Me.lblT2.Name = "lblT2"
        Me.lblT2.Size = New System.Drawing.Size(29, 13)
        Me.lblT2.TabIndex = 0
        Me.lblT2.Text = "T2 ="
        Me.lblT2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtT2
        '
        Me.edtT2.Location = New System.Drawing.Point(268, 84)
        Me.edtT2.Name = "edtT2"
        Me.edtT2.Size = New System.Drawing.Size(62, 20)
        Me.edtT2.TabIndex = 1
        '
        'lblT3
        '
        Me.lblT3.AutoSize = True
        Me.lblT3.Location = New System.Drawing.Point(239, 113)
        Me.lblT3.Name = "lblT3"
        Me.lblT3.Size = New System.Drawing.Size(29, 13)
        Me.lblT3.TabIndex = 0
        Me.lblT3.Text = "T3 ="
        Me.lblT3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtT3
        '
        Me.edtT3.Location = New System.Drawing.Point(268, 110)
        Me.edtT3.Name = "edtT3"
        Me.edtT3.Size = New System.Drawing.Size(62, 20)
        Me.edtT3.TabIndex = 1
        '
        'lblT4
        '
        Me.lblT4.AutoSize = True
        Me.lblT4.Location = New System.Drawing.Point(239, 139)
        Me.lblT4.Name = "lblT4"
        Me.lblT4.Size = New System.Drawing.Size(29, 13)
        Me.lblT4.TabIndex = 0
        Me.lblT4.Text = "T4 ="
        Me.lblT4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtT4
        '
        Me.edtT4.Location = New System.Drawing.Point(268, 136)
        Me.edtT4.Name = "edtT4"
        Me.edtT4.Size = New System.Drawing.Size(62, 20)
        Me.edtT4.TabIndex = 1
        '
        'lblT5
        '
        Me.lblT5.AutoSize = True
        Me.lblT5.Location = New System.Drawing.Point(239, 165)
        Me.lblT5.Name = "lblT5"
        Me.lblT5.Size = New System.Drawing.Size(29, 13)
        Me.lblT5.TabIndex = 0
        Me.lblT5.Text = "T5 ="
        Me.lblT5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtT5
        '
        Me.edtT5.Location = New System.Drawing.Point(268, 162)
        Me.edtT5.Name = "edtT5"
        Me.edtT5.Size = New System.Drawing.Size(62, 20)
        Me.edtT5.TabIndex = 1
        '
        'lblT6
        '
        Me.lblT6.AutoSize = True
        Me.lblT6.Location = New System.Drawing.Point(239, 191)
        Me.lblT6.Name = "lblT6"
        Me.lblT6.Size = New System.Drawing.Size(29, 13)
        Me.lblT6.TabIndex = 0
        Me.lblT6.Text = "T6 ="
        Me.lblT6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'edtT6
        '
        Me.edtT6.Location = New System.Drawing.Point(268, 188)
        Me.edtT6.Name = "edtT6"
        Me.edtT6.Size = New System.Drawing.Size(62, 20)
        Me.edtT6.TabIndex = 1
        '
        'frmTolSynthese
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 262)
        Me.Controls.Add(Me.btnSynth)
        Me.Controls.Add(Me.edtu6)
        Me.Controls.Add(Me.edtu5)
        Me.Controls.Add(Me.edtu4)
        Me.Controls.Add(Me.edtu3)
        Me.Controls.Add(Me.edtu2)
        Me.Controls.Add(Me.edtu1)
        Me.Controls.Add(Me.edtu)
        Me.Controls.Add(Me.lblu6)
        Me.Controls.Add(Me.lblu5)
        Me.Controls.Add(Me.lblu4)
        Me.Controls.Add(Me.lblu3)
        Me.Controls.Add(Me.lblu2)
        Me.Controls.Add(Me.lblu1)
        Me.Controls.Add(Me.lblu)
        Me.Controls.Add(Me.edtk6)
        Me.Controls.Add(Me.lblalpha6)
        Me.Controls.Add(Me.edtk5)
        Me.Controls.Add(Me.lblalpha5)
        Me.Controls.Add(Me.edtk4)
        Me.Controls.Add(Me.lblalpha4)
        Me.Controls.Add(Me.edtk3)
        Me.Controls.Add(Me.lblalpha3)
        Me.Controls.Add(Me.edtk2)
        Me.Controls.Add(Me.lblalpha2)
        Me.Controls.Add(Me.edtT6)
        Me.Controls.Add(Me.lblT6)
        Me.Controls.Add(Me.edtT5)
        Me.Controls.Add(Me.lblT5)
        Me.Controls.Add(Me.edtT4)
        Me.Controls.Add(Me.lblT4)
        Me.Controls.Add(Me.edtT3)
        Me.Controls.Add(Me.lblT3)
        Me.Controls.Add(Me.edtT2)
        Me.Controls.Add(Me.lblT2)
        Me.Controls.Add(Me.edtT1)
        Me.Controls.Add(Me.lblT1)
        Me.Controls.Add(Me.edtk1)
        Me.Controls.Add(Me.lblalpha1)
        Me.Controls.Add(Me.edtT)
        Me.Controls.Add(Me.lblT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTolSynthese"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Toleranzsynthese"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblT As System.Windows.Forms.Label
    Friend WithEvents edtT As System.Windows.Forms.TextBox
    Friend WithEvents lblu As System.Windows.Forms.Label
    Friend WithEvents edtu As System.Windows.Forms.TextBox
    Friend WithEvents lblalpha1 As System.Windows.Forms.Label
    Friend WithEvents edtk1 As System.Windows.Forms.TextBox
    Friend WithEvents lblu1 As System.Windows.Forms.Label
    Friend WithEvents edtu1 As System.Windows.Forms.TextBox
    Friend WithEvents lblalpha2 As System.Windows.Forms.Label
    Friend WithEvents edtk2 As System.Windows.Forms.TextBox
    Friend WithEvents lblu2 As System.Windows.Forms.Label
    Friend WithEvents edtu2 As System.Windows.Forms.TextBox
    Friend WithEvents lblalpha3 As System.Windows.Forms.Label
    Friend WithEvents edtk3 As System.Windows.Forms.TextBox
    Friend WithEvents lblu3 As System.Windows.Forms.Label
    Friend WithEvents edtu3 As System.Windows.Forms.TextBox
    Friend WithEvents lblalpha4 As System.Windows.Forms.Label
    Friend WithEvents edtk4 As System.Windows.Forms.TextBox
    Friend WithEvents lblu4 As System.Windows.Forms.Label
    Friend WithEvents edtu4 As System.Windows.Forms.TextBox
    Friend WithEvents lblalpha5 As System.Windows.Forms.Label
    Friend WithEvents edtk5 As System.Windows.Forms.TextBox
    Friend WithEvents lblu5 As System.Windows.Forms.Label
    Friend WithEvents edtu5 As System.Windows.Forms.TextBox
    Friend WithEvents lblalpha6 As System.Windows.Forms.Label
    Friend WithEvents edtk6 As System.Windows.Forms.TextBox
    Friend WithEvents lblu6 As System.Windows.Forms.Label
    Friend WithEvents edtu6 As System.Windows.Forms.TextBox
    Friend WithEvents btnSynth As System.Windows.Forms.Button
    Friend WithEvents lblT1 As System.Windows.Forms.Label
    Friend WithEvents edtT1 As System.Windows.Forms.TextBox
    Friend WithEvents lblT2 As System.Windows.Forms.Label
    Friend WithEvents edtT2 As System.Windows.Forms.TextBox
    Friend WithEvents lblT3 As System.Windows.Forms.Label
    Friend WithEvents edtT3 As System.Windows.Forms.TextBox
    Friend WithEvents lblT4 As System.Windows.Forms.Label
    Friend WithEvents edtT4 As System.Windows.Forms.TextBox
    Friend WithEvents lblT5 As System.Windows.Forms.Label
    Friend WithEvents edtT5 As System.Windows.Forms.TextBox
    Friend WithEvents lblT6 As System.Windows.Forms.Label
    Friend WithEvents edtT6 As System.Windows.Forms.TextBox
End Class
