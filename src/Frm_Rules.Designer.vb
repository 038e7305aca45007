<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Rules
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Rules))
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.NumericUpDownEssais = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBoxSoluceAgree = New System.Windows.Forms.CheckBox()
        CType(Me.NumericUpDownEssais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonOk
        '
        Me.ButtonOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOk.Location = New System.Drawing.Point(353, 54)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 32)
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "&Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'NumericUpDownEssais
        '
        Me.NumericUpDownEssais.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "GiveUp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumericUpDownEssais.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownEssais.Location = New System.Drawing.Point(373, 16)
        Me.NumericUpDownEssais.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownEssais.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownEssais.Name = "NumericUpDownEssais"
        Me.NumericUpDownEssais.Size = New System.Drawing.Size(55, 22)
        Me.NumericUpDownEssais.TabIndex = 1
        Me.NumericUpDownEssais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownEssais.Value = My.MySettings.Default.GiveUp
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(355, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Nombre d'essais avant que le bouton solution apparaisse."
        '
        'CheckBoxSoluceAgree
        '
        Me.CheckBoxSoluceAgree.AutoSize = True
        Me.CheckBoxSoluceAgree.Checked = My.MySettings.Default.AfficheSoluce
        Me.CheckBoxSoluceAgree.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSoluceAgree.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AfficheSoluce", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxSoluceAgree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSoluceAgree.Location = New System.Drawing.Point(15, 56)
        Me.CheckBoxSoluceAgree.Name = "CheckBoxSoluceAgree"
        Me.CheckBoxSoluceAgree.Size = New System.Drawing.Size(273, 20)
        Me.CheckBoxSoluceAgree.TabIndex = 3
        Me.CheckBoxSoluceAgree.Text = "Autoriser l'apparition d'un bouton solution."
        Me.CheckBoxSoluceAgree.UseVisualStyleBackColor = True
        '
        'Frm_Rules
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.YellowGreen
        Me.ClientSize = New System.Drawing.Size(444, 98)
        Me.Controls.Add(Me.CheckBoxSoluceAgree)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDownEssais)
        Me.Controls.Add(Me.ButtonOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Rules"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Réglages"
        CType(Me.NumericUpDownEssais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonOk As Button
    Friend WithEvents NumericUpDownEssais As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBoxSoluceAgree As CheckBox
End Class
